' Prescriptions: choosing the grower, adding products, writing, saving and printing them, and the
' prescription history with its grower list and detail form.
Imports System.Data.SqlServerCe
Imports CalvaTia

Public Class PrescriptionTests

    ''' <summary>
    ''' Each test starts from a reset database and registry with a fresh trial, and a user whose
    ''' province 33 and district 3301 appear as Mersin and Tarsus in the grower and prescription
    ''' forms; the KurumAdi, YetkiliAdi and BelgeNo values come back as report parameters in the F9
    ''' test.
    ''' </summary>
    Public Sub New()
        ResetDatabase()
        ResetRegistry()
        ' A fresh trial, as on a first start.
        CalvaTia.mdlMain.CheckLicence()
        CalvaTia.mdlMain.UserInfo = New CalvaTia.mdlMain._UserInfo With {.IlID = 33, .IlceID = 3301,
            .KurumAdi = "Tarsus Zirai Danışmanlık", .YetkiliAdi = "Zeynep Kaya", .BelgeNo = "RB-3301-042"}
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' The program's default form instances (one set per thread).
    ''' </summary>
    Private Shared ReadOnly Property Forms As CalvaTia.My.MyProject.MyForms
        Get
            ' Every test reaches the forms only inside OnUiThread, so all of them share the UI
            ' thread's set.
            Return CalvaTia.My.MyProject.Forms
        End Get
    End Property


    ''' <summary>
    ''' Raises a grid's cell event (OnCellClick, OnCellContentClick, OnCellDoubleClick) on a row
    ''' made current first, as a click there does.
    ''' </summary>
    Private Shared Sub CellEvent(ByVal grid As DataGridView, ByVal method As String, ByVal column As DataGridViewColumn, ByVal row As Integer)
        ' The column's index both makes the cell current and builds the event arguments, so the
        ' column must belong to this grid.
        grid.CurrentCell = grid(column.Index, row)
        Raise(grid, method, New DataGridViewCellEventArgs(column.Index, row))
    End Sub

    ''' <summary>
    ''' Clicks the toolbar button with this Tag (Mono's PerformClick does not raise the bar's
    ''' ItemClicked, a real click does).
    ''' </summary>
    Private Shared Sub ToolButton(ByVal bar As ToolStrip, ByVal tag As String)
        ' First throws when no item carries this tag; CStr turns a missing Tag into "", so
        ' untagged items never match.
        Dim item As ToolStripItem = bar.Items.Cast(Of ToolStripItem).First(Function(i) CStr(i.Tag) = tag)
        Raise(bar, "OnItemClicked", New ToolStripItemClickedEventArgs(item))
    End Sub

    ''' <summary>
    ''' Types into a grid cell as a user does, then leaves the cell for the toolbar (the row stays
    ''' current).
    ''' </summary>
    Private Shared Sub TypeIntoCell(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer, ByVal text As String)
        grid.CurrentCell = grid(column, row)
        ' BeginEdit(True) selects the cell's content, so the text replaces it; on a read-only cell
        ' no editor opens and EditingControl is Nothing.
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        ' EndEdit commits the typed text to the cell's value, where the toolbar's save then finds
        ' it.
        grid.EndEdit()
    End Sub

    Private Shared Sub PressKey(ByVal f As Form, ByVal key As Keys)
        ' The key goes to the form's own OnKeyDown, not to a focused control, so it only works
        ' where the form itself handles the key.
        Raise(f, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Private Shared Function Run(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        ' Runs on the program's own connection, so rows written here are the ones the forms read.
        Dim cmd As New SqlCeCommand(sql, CalvaTia.mdlMain.sConBag)
        For i As Integer = 0 To values.Length - 1
            ' Parameters are named @p0, @p1 and so on by position, so the SQL must use those names
            ' in the order of the values.
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
        ' An insert gives no row, so ExecuteScalar returns Nothing and callers ignore the result.
        Return cmd.ExecuteScalar()
    End Function

    ''' <summary>
    ''' A saved prescription: its header and one line per active substance (with amount and
    ''' formulation ID).
    ''' </summary>
    Private Shared Sub SavePrescription(ByVal id As Integer, ByVal tarih As Date, ByVal ureticiNo As Integer, ByVal ilceID As Integer, ByVal mahalle As String,
                                        ByVal bitki As String, ByVal hastalik As String, ByVal ParamArray lines() As Object)
        ' Each header gets a fixed area and an empty note; only the values passed vary.
        Run("Insert into tblReceteUst (ReceteUstID,Tarih,UreticiNo,IlceID,MahalleKoy,Bitki,Hastalik,AraziMiktari,Aciklama) Values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,'5 da','')",
            id, tarih, ureticiNo, ilceID, mahalle, bitki, hastalik)
        ' Lines come in threes: substance ID, amount, formulation ID; a count that is not a
        ' multiple of three makes lines(i + 1) or lines(i + 2) run past the end.
        For i As Integer = 0 To lines.Length - 1 Step 3
            ' Line IDs are id * 10 plus the line's position, so prescription 1's second line is
            ' 11, which the detail test reads back; IDs stay distinct only while a prescription
            ' has fewer than ten lines.
            Run("Insert into tblReceteAlt (ReceteAltID,ReceteUstID,EtkiliMaddeID,MaddeMiktari,FormulasyonID,KullanimDozu,Hasat) Values (@p0,@p1,@p2,@p3,@p4,'30 ml/100 l su','7 gün')",
                id * 10 + i \ 3, id, lines(i), lines(i + 1), lines(i + 2))
        Next
    End Sub

    ''' <summary>
    ''' The header row that frmUretici writes for a prescription under way.
    ''' </summary>
    Private Shared Sub StartPrescription(ByVal ureticiNo As Object, ByVal adiSoyadi As String, ByVal bitki As String, ByVal hastalik As String)
        ' The values follow the table's column order. The grower number is an Object so
        ' DBNull.Value can mark a grower not yet registered, and the fixed district and village
        ' match the saved prescriptions of the harvest test.
        Forms.frmMain.tblReceteUst.Rows.Add(Now, "34567890123", adiSoyadi, "Tarsus", "Atalar", bitki, hastalik, "Mersin", Nothing, ureticiNo, "12 da")
    End Sub

    Private Shared Sub AddLine(ByVal etkiliMadde As String, ByVal miktar As String, ByVal form As String, ByVal hasat As String)
        ' Writes a line straight into the table, skipping the duplicate, crop, limit and harvest
        ' checks that AddProduct goes through; the tests use it to fill lines quickly.
        Forms.frmMain.tblReceteAlt.Rows.Add(etkiliMadde, miktar, form, "30 ml/100 l su", Nothing, Nothing, hasat)
    End Sub

    ''' <summary>
    ''' Clicks the add link of the product with this active substance among the products for the
    ''' crop and pest.
    ''' </summary>
    Private Shared Sub AddProduct(ByVal bitki As String, ByVal hastalik As String, ByVal etkiliMadde As String)
        ' The search form is shown once and then reused; FindZararli takes the pest before the
        ' crop.
        If Not Forms.frmZararliAra.Visible Then Forms.frmZararliAra.Show()
        Forms.frmZararliAra.FindZararli(hastalik, bitki)
        Dim grid As DataGridView = Find(Of DataGridView)(Forms.frmZararliAra, "dgMuadil")
        ' First throws when no listed product has this substance, so a wrong name fails here
        ' rather than at the click.
        Dim row As Integer = Enumerable.Range(0, grid.Rows.Count).First(Function(i) CStr(grid("cEtkiliMadde", i).Value) = etkiliMadde)
        ' The add link must show its text before it is clicked.
        Assert.Equal("Reçete", grid("cEkle", row).FormattedValue)
        CellEvent(grid, "OnCellContentClick", Forms.frmZararliAra.cEkle, row)
    End Sub

    Private Shared Function Lines() As String()
        ' Substances in row order, which is the order they were added.
        Return (From r As DataRow In Forms.frmMain.tblReceteAlt.Rows Select CStr(r("EtkiliMadde"))).ToArray()
    End Function

    ''' <summary>
    ''' What the report viewer of the preview shows.
    ''' </summary>
    Private Shared Function Shown(ByVal preview As Form) As String
        ' The F9 and history tests expect this text to start with the report's resource name and
        ' to hold the values handed to the report.
        Return Find(Of Control)(preview, "rvReport").Text
    End Function

#End Region

#Region "Choosing the grower"

    <Fact>
    Public Sub First_product_opens_the_grower_form_and_a_registered_grower_makes_the_header()
        OnUiThread(
            Sub()
                ' Two Yes answers are used before the grower form opens and the third answer fills
                ' it, so the first product on an empty prescription asks twice and then opens
                ' frmUretici.
                Using answers As New DialogAnswers(DialogResult.Yes, DialogResult.Yes,
                    New Action(Of Form)(Sub(f)
                                            Dim u As frmUretici = CType(f, frmUretici)
                                            ' Opened from the product search, the crop is fixed to
                                            ' the product's crop and the province and district
                                            ' come from the user's 33 and 3301.
                                            Assert.Equal("Elma", u.cbBitki.Text)
                                            Assert.False(u.cbBitki.Enabled)
                                            Assert.Equal("Mersin", u.cbIl.Text)
                                            Assert.Equal("Tarsus", u.cbIlce.Text)
                                            ' The search text is the start of grower 1's number,
                                            ' so the first row clicked is that grower.
                                            u.txtAra.Text = "1234567"
                                            CellEvent(u.dgUretici, "OnCellClick", u.dgUretici.Columns(0), 0)
                                            u.txtMahalle.Text = "Atalar"
                                            u.txtAraziMiktari.Text = "12 da"
                                            u.btnTamam.PerformClick()
                                        End Sub))
                    AddProduct("Elma", "Yaprak biti", "Deltamethrin")
                    Assert.DoesNotContain("(unexpected)", answers.Seen)
                    ' Left at zero shows all three answers were used.
                    Assert.Equal(0, answers.Left)
                End Using
                Dim header As DataRow = Forms.frmMain.tblReceteUst.Rows.Cast(Of DataRow).Single()
                ' The header takes grower 1's number, name and number from the database, and the
                ' village and area typed in the form.
                Assert.Equal(1, header("UreticiNo"))
                Assert.Equal("Mehmet Yılmaz", header("AdiSoyadi"))
                Assert.Equal("12345678901", header("KimlikNo"))
                Assert.Equal({"Mersin", "Tarsus", "Atalar", "Elma", "Yaprak biti", "12 da"},
                             {header("Il"), header("Ilce"), header("Mahalle"), header("Bitki"), header("Hastalik"), header("AraziMiktari")})
                Assert.Equal({"Deltamethrin"}, Lines())
            End Sub)
    End Sub

    <Fact>
    Public Sub Grower_button_asks_while_a_prescription_is_under_way_then_takes_a_new_grower()
        OnUiThread(
            Sub()
                StartPrescription(1, "Mehmet Yılmaz", "Elma", "Yaprak biti")
                AddLine("Deltamethrin", "25 g/l", "EC", "7 gün")
                ' The button is looked up by name in the main toolbar rather than through a field.
                Dim button As ToolStripItem = Find(Of ToolStrip)(Forms.frmMain, "tsMain").Items("tsbUreticiSec")
                ' The first click is answered No and leaves both rows; the second, answered Yes,
                ' empties both tables; the first question names the grower already chosen.
                Using answers As New DialogAnswers(DialogResult.No, DialogResult.Yes)
                    button.PerformClick()
                    Assert.Equal(1, Forms.frmMain.tblReceteUst.Rows.Count)
                    Assert.Equal(1, Forms.frmMain.tblReceteAlt.Rows.Count)
                    button.PerformClick()
                    Assert.Contains("Mehmet Yılmaz üreticisi seçili", answers.Seen(0))
                End Using
                Assert.Equal(0, Forms.frmMain.tblReceteAlt.Rows.Count)
                Assert.Equal(0, Forms.frmMain.tblReceteUst.Rows.Count)

                ' Opened from the toolbar the form is modeless and the crop is picked from the list.
                Assert.True(Forms.frmUretici.Visible)
                Assert.True(Forms.frmUretici.cbBitki.Enabled)
                Forms.frmUretici.txtAdiSoyadi.Text = "Hasan Kurt"
                Forms.frmUretici.txtKimlikNo.Text = "34567890123"
                Forms.frmUretici.cbIl.Text = "Antalya"
                Forms.frmUretici.cbIlce.Text = "Serik"
                Forms.frmUretici.txtMahalle.Text = "Belek"
                Forms.frmUretici.cbBitki.Text = "Bağ"
                Forms.frmUretici.txtHastalik.Text = "Mildiyö"
                Forms.frmUretici.btnTamam.PerformClick()
                Dim header As DataRow = Forms.frmMain.tblReceteUst.Rows.Cast(Of DataRow).Single()
                ' A grower typed in by hand has no number yet, so the header's UreticiNo is
                ' DBNull; the F5 test shows such a grower getting a number at save.
                Assert.True(IsDBNull(header("UreticiNo")))
                Assert.Equal({"Hasan Kurt", "Antalya", "Serik", "Belek", "Bağ", "Mildiyö"},
                             {header("AdiSoyadi"), header("Il"), header("Ilce"), header("Mahalle"), header("Bitki"), header("Hastalik")})
            End Sub)
    End Sub

#End Region

#Region "Adding products"

    <Fact>
    Public Sub Adding_refuses_a_twin_another_crop_and_a_ninth_line_and_lists_each_pest_once()
        OnUiThread(
            Sub()
                StartPrescription(1, "Mehmet Yılmaz", "Elma", "Yaprak biti")
                Using answers As New DialogAnswers()
                    ' Answers are queued just before each step, so each AddProduct uses only its
                    ' own: a plain Yes when the product is taken, Yes then OK when a warning
                    ' refuses it.
                    answers.Add(DialogResult.Yes)
                    AddProduct("Elma", "Yaprak biti", "Deltamethrin")
                    answers.Add(DialogResult.Yes, DialogResult.OK)
                    AddProduct("Elma", "Yaprak biti", "Deltamethrin")
                    ' The same substance a second time is refused.
                    Assert.Contains("zaten reçeteye eklediniz", answers.Seen.Last())
                    answers.Add(DialogResult.Yes, DialogResult.OK)
                    AddProduct("Bağ", "Mildiyö", "Mancozeb")
                    ' A product for another crop is refused because the header's crop is Elma.
                    Assert.Contains("Bağ bitkisi için yazılmamış", answers.Seen.Last())
                    Assert.Equal({"Deltamethrin"}, Lines())

                    ' A new pest of the crop joins the header's list once.
                    answers.Add(DialogResult.Yes)
                    AddProduct("Elma", "Karaleke", "Mancozeb")
                    answers.Add(DialogResult.Yes)
                    AddProduct("Elma", "Yaprak biti", "Imidacloprid")
                    ' A new pest is appended to Hastalik after ", "; a second product for an
                    ' already listed pest does not repeat it.
                    Assert.Equal("Yaprak biti, Karaleke", Forms.frmMain.tblReceteUst.Rows(0)("Hastalik"))

                    ' The eighth line is taken, a ninth is not.
                    For Each madde As String In {"Abamectin", "Kükürt", "Glyphosate", "Bakır oksiklorür"}
                        ' With Deltamethrin, Mancozeb and Imidacloprid already in, these four make
                        ' seven lines, so the next product is the eighth.
                        AddLine(madde, "%80", "WP", "7 gün")
                    Next
                    answers.Add(DialogResult.Yes)
                    AddProduct("Elma", "Elma iç kurdu", "Chlorpyrifos-ethyl")
                    Assert.Equal(8, Forms.frmMain.tblReceteAlt.Rows.Count)
                    answers.Add(DialogResult.Yes, DialogResult.OK)
                    AddProduct("Elma", "Elma iç kurdu", "Deltamethrin")
                    ' The ninth try is Deltamethrin, already on the prescription, yet the message
                    ' seen is the eight-line limit's, so the limit is checked before the
                    ' duplicate.
                    Assert.Contains("en fazla 8 etkili madde", answers.Seen.Last())
                    Assert.Equal(8, Forms.frmMain.tblReceteAlt.Rows.Count)
                    Assert.DoesNotContain("(unexpected)", answers.Seen)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Harvest_interval_warns_for_the_same_village_within_the_interval()
        ' Substance IDs 1, 2 and 3 are the ones the other tests pair with Deltamethrin,
        ' Imidacloprid and Mancozeb. Prescription 1 is two days old in the same district and
        ' village, 2 is twenty days old there, 3 is two days old in another village; all belong to
        ' grower 2, not the grower under way, so the check goes by place.
        SavePrescription(1, Now.AddDays(-2), 2, 3301, "Atalar", "Elma", "Yaprak biti", 1, "25 g/l", 1)
        SavePrescription(2, Now.AddDays(-20), 2, 3301, "Atalar", "Elma", "Yaprak biti", 2, "350 g/l", 2)
        SavePrescription(3, Now.AddDays(-2), 2, 3301, "Kuyucu", "Elma", "Karaleke", 3, "%80", 3)
        OnUiThread(
            Sub()
                StartPrescription(1, "Mehmet Yılmaz", "Elma", "Yaprak biti")
                ' Yes takes the product, and the harvest warning that follows is answered No, so
                ' no line is added.
                Using answers As New DialogAnswers(DialogResult.Yes, DialogResult.No)
                    AddProduct("Elma", "Yaprak biti", "Deltamethrin")
                    ' Deltamethrin was used two days ago, inside its 7 days.
                    Assert.Contains("Deltamethrin ürününü 7 gün içinde kullanmıştır", answers.Seen.Last())
                    Assert.Empty(Lines())
                    answers.Add(DialogResult.Yes, DialogResult.Yes)
                    ' Answering the same warning Yes adds the product anyway.
                    AddProduct("Elma", "Yaprak biti", "Deltamethrin")
                    ' Past its 14 days, and another village: no warning.
                    answers.Add(DialogResult.Yes, DialogResult.Yes)
                    ' Each of these two adds without a warning and uses one Yes, which is why two
                    ' are queued for two products.
                    AddProduct("Elma", "Yaprak biti", "Imidacloprid")
                    AddProduct("Elma", "Karaleke", "Mancozeb")
                    ' Two warnings in all, both from the Deltamethrin tries.
                    Assert.Equal(2, answers.Seen.Where(Function(t) t.Contains("gün içinde kullanmıştır")).Count())
                    Assert.DoesNotContain("(unexpected)", answers.Seen)
                End Using
                Assert.Equal({"Deltamethrin", "Imidacloprid", "Mancozeb"}, Lines())
            End Sub)
    End Sub

#End Region

#Region "Writing, saving and printing"

    <Fact>
    Public Sub F5_saves_a_new_grower_with_the_next_number_and_the_header_and_lines()
        OnUiThread(
            Sub()
                ' DBNull.Value as the grower number makes this a grower not yet in tblUretici.
                StartPrescription(DBNull.Value, "Hasan Kurt", "Elma", "Yaprak biti, Karaleke")
                AddLine("Deltamethrin", "25 g/l", "EC", "7 gün")
                AddLine("Mancozeb", "%80", "WP", "30 gün")
                ' The menu item opens frmRecete with the district shown by name.
                Forms.frmMain.tsmReceteYazdir.PerformClick()
                Assert.True(Forms.frmRecete.Visible)
                Assert.Equal("Tarsus", Find(Of ComboBox)(Forms.frmRecete, "cbIlce").Text)
                ' The save asks, confirms and asks once more; the third question is answered No.
                Using answers As New DialogAnswers(DialogResult.Yes, DialogResult.OK, DialogResult.No)
                    ToolButton(Forms.frmRecete.tsBar, "{F5}")
                    Assert.DoesNotContain("(unexpected)", answers.Seen)
                End Using
                ' The reset database holds two growers, so the new one gets number 3.
                Assert.Equal("Hasan Kurt", Scalar("Select AdiSoyadi from tblUretici Where UreticiNo=3"))
                ' The district name is saved as its ID 3301, with the village, crop, pests and
                ' area of the header.
                Assert.Equal("3|3301|Atalar|Elma|Yaprak biti, Karaleke|12 da",
                             Scalar("Select UreticiNo || '|' || IlceID || '|' || MahalleKoy || '|' || Bitki || '|' || Hastalik || '|' || AraziMiktari from tblReceteUst Where ReceteUstID=1"))
                ' Names are saved as IDs: Deltamethrin with EC as 1 and 1, Mancozeb with WP as 3
                ' and 3, each with its amount and harvest text, in line order.
                Assert.Equal("1:1:25 g/l:7 gün,3:3:%80:30 gün",
                             Scalar("Select group_concat(EtkiliMaddeID || ':' || FormulasyonID || ':' || MaddeMiktari || ':' || Hasat) from (Select * from tblReceteAlt Where ReceteUstID=1 Order by ReceteAltID)"))
                ' A successful save empties both tables for the next prescription.
                Assert.Equal(0, Forms.frmMain.tblReceteUst.Rows.Count + Forms.frmMain.tblReceteAlt.Rows.Count)

                ' A registered grower keeps his number and gets no second row.
                StartPrescription(1, "Mehmet Yılmaz", "Elma", "Yaprak biti")
                AddLine("Imidacloprid", "350 g/l", "SC", "14 gün")
                ' Escape closes frmRecete so the menu item opens it afresh for the second
                ' prescription.
                PressKey(Forms.frmRecete, Keys.Escape)
                Forms.frmMain.tsmReceteYazdir.PerformClick()
                Using answers As New DialogAnswers(DialogResult.Yes, DialogResult.OK, DialogResult.No)
                    ' The F5 key saves as the F5 button does.
                    PressKey(Forms.frmRecete, Keys.F5)
                End Using
                ' Still three growers: a numbered grower is not inserted again, and the second
                ' header, ID 2, keeps number 1.
                Assert.Equal(3L, Scalar("Select count(*) from tblUretici"))
                Assert.Equal(1L, Scalar("Select UreticiNo from tblReceteUst Where ReceteUstID=2"))
            End Sub)
    End Sub

    <Fact>
    Public Sub F6_deletes_the_current_line_F4_cancels_and_escape_closes()
        OnUiThread(
            Sub()
                StartPrescription(1, "Mehmet Yılmaz", "Elma", "Yaprak biti")
                AddLine("Deltamethrin", "25 g/l", "EC", "7 gün")
                AddLine("Imidacloprid", "350 g/l", "SC", "14 gün")
                Forms.frmMain.tsmReceteYazdir.PerformClick()
                Dim grid As DataGridView = Find(Of DataGridView)(Forms.frmRecete, "dgRecete")
                ' Row 0 is current, so F6 acts on Deltamethrin.
                grid.CurrentCell = grid(0, 0)
                ' F6 asks first; No keeps both rows, Yes deletes the current one and Imidacloprid
                ' moves up to row 0.
                Using answers As New DialogAnswers(DialogResult.No, DialogResult.Yes)
                    ToolButton(Forms.frmRecete.tsBar, "{F6}")
                    Assert.Equal(2, grid.Rows.Count)
                    ToolButton(Forms.frmRecete.tsBar, "{F6}")
                End Using
                Assert.Equal("Imidacloprid", CStr(grid(0, 0).Value))
                Assert.Equal(1, grid.Rows.Count)
                ' The saved prescription holds only what is left.
                Using answers As New DialogAnswers(DialogResult.Yes, DialogResult.OK, DialogResult.No)
                    ToolButton(Forms.frmRecete.tsBar, "{F5}")
                End Using
                ' Only substance 2 is left on the saved prescription.
                Assert.Equal(2L, Scalar("Select EtkiliMaddeID from tblReceteAlt"))

                StartPrescription(1, "Mehmet Yılmaz", "Elma", "Yaprak biti")
                AddLine("Deltamethrin", "25 g/l", "EC", "7 gün")
                Dim recete As frmRecete = Forms.frmRecete
                Using answers As New DialogAnswers(DialogResult.Yes, DialogResult.OK)
                    ' F4 takes a Yes and shows an OK message, then empties both tables and hides
                    ' the form.
                    ToolButton(recete.tsBar, "{F4}")
                    Assert.Contains("iptal edilmiştir", answers.Seen.Last())
                End Using
                Assert.Equal(0, Forms.frmMain.tblReceteUst.Rows.Count + Forms.frmMain.tblReceteAlt.Rows.Count)
                Assert.False(recete.Visible)

                StartPrescription(1, "Mehmet Yılmaz", "Elma", "Yaprak biti")
                Forms.frmMain.tsmReceteYazdir.PerformClick()
                recete = Forms.frmRecete
                Assert.True(recete.Visible)
                ' The toolbar's ESC hides the form but keeps the header row.
                ToolButton(recete.tsBar, "{ESC}")
                Assert.False(recete.Visible)
                Assert.Equal(1, Forms.frmMain.tblReceteUst.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub F9_prints_the_last_saved_prescription_into_the_preview()
        OnUiThread(
            Sub()
                StartPrescription(1, "Mehmet Yılmaz", "Elma", "Yaprak biti")
                AddLine("Deltamethrin", "25 g/l", "EC", "7 gün")
                Forms.frmMain.tsmReceteYazdir.PerformClick()
                Dim report As String = ""
                Dim preview As frmRecetePreview = Nothing
                Using answers As New DialogAnswers(DialogResult.OK)
                    ' Printing before a save gives one OK message and nothing else.
                    ToolButton(Forms.frmRecete.tsBar, "{F9}")
                    Assert.Contains("Önce reçeteyi kaydetmeniz", answers.Seen.Single())
                    ' The queue covers the save's three answers, a Yes for the print, and last the
                    ' preview form, whose report text is kept before it is closed.
                    answers.Add(DialogResult.Yes, DialogResult.OK, DialogResult.No, DialogResult.Yes,
                                New Action(Of Form)(Sub(f)
                                                        preview = CType(f, frmRecetePreview)
                                                        report = Shown(f)
                                                        f.Close()
                                                    End Sub))
                    ToolButton(Forms.frmRecete.tsBar, "{F5}")
                    ToolButton(Forms.frmRecete.tsBar, "{F9}")
                    Assert.DoesNotContain("(unexpected)", answers.Seen)
                End Using
                ' The report text starts with the resource name and holds the constructor's user
                ' values, the grower's data and the line's substance, amount and formulation.
                Assert.StartsWith("CalvaTia.Recete.rdlc", report)
                For Each part As String In {"KurumAdi = Tarsus Zirai Danışmanlık", "YetkiliAdi = Zeynep Kaya", "BelgeNo = RB-3301-042",
                                            "Mehmet Yılmaz", "12345678901", "Ali", "Mersin", "Tarsus", "Atalar", "Deltamethrin", "25 g/l", "EC"}
                    Assert.Contains(part, report)
                Next

                ' The report definition reads just what ReceteYazdir hands it.
                Dim definition As XElement
                ' The preview's Report names a resource in the program's assembly;
                ' GetManifestResourceStream gives Nothing for an unknown name and the load then
                ' fails.
                Using s As Stream = GetType(frmRecetePreview).Assembly.GetManifestResourceStream(preview.Report)
                    definition = XElement.Load(s)
                End Using
                Dim ns As XNamespace = definition.Name.Namespace
                ' Maps the preview's two data set names to their tables; a data set in the
                ' definition under any other name makes the lookup throw.
                Dim tables As New Dictionary(Of String, DataTable) From {{preview.DataSource, preview.sourceTable}, {preview.DataSource2, preview.sourceTable2}}
                For Each ds As XElement In definition.Descendants(ns + "DataSet")
                    Dim table As DataTable = tables(ds.@Name)
                    For Each field As XElement In ds.Descendants(ns + "DataField")
                        ' Every field a data set reads must be a column of its table; the field
                        ' name is the failure message.
                        Assert.True(table.Columns.Contains(field.Value), field.Value)
                    Next
                Next
                ' The preview hands exactly as many parameters as the definition declares.
                Assert.Equal(preview.reportParams.Length, definition.Descendants(ns + "ReportParameter").Count())
            End Sub)
    End Sub

#End Region

#Region "The history"

    Private Shared Sub SaveHistory()
        ' Three prescriptions on three days in date order: 1 for grower 1 in district 3301 with
        ' two lines, 2 for grower 2 in district 701 with one line, 3 for grower 1 in district 3302
        ' with one line; four lines in all, IDs 10, 11, 20 and 30.
        SavePrescription(1, #3/10/2014 9:00:00 AM#, 1, 3301, "Atalar", "Elma", "Yaprak biti", 1, "25 g/l", 1, 2, "350 g/l", 2)
        SavePrescription(2, #3/12/2014 4:30:00 PM#, 2, 701, "Belek", "Bağ", "Mildiyö", 3, "%80", 3)
        SavePrescription(3, #3/14/2014 11:00:00 AM#, 1, 3302, "Kuyucu", "Elma", "Karaleke", 3, "%80", 3)
    End Sub

    Private Shared Function Listed() As Integer()
        ' Rows deleted in the grid stay in the table marked Deleted until accepted, and reading
        ' their fields throws, so they are left out.
        Return (From r As DataRow In Forms.frmReceteRaporu.tblGecmis.Rows Where r.RowState <> DataRowState.Deleted Select CInt(r("ReceteUstID"))).ToArray()
    End Function

    <Fact>
    Public Sub Each_history_filter_narrows_the_list()
        SaveHistory()
        OnUiThread(
            Sub()
                ' Each filter is tried alone on a freshly opened history, so filters never add up.
                Dim filters As New List(Of Action) From {
                    Sub() Forms.frmReceteRaporu.txtUreticiNo.Text = "2",
                    Sub() Find(Of ComboBox)(Forms.frmReceteRaporu, "cbBitki").Text = "Elma",
                    Sub() Find(Of ComboBox)(Forms.frmReceteRaporu, "cbHastalik").Text = "Karaleke",
                    Sub() Find(Of ComboBox)(Forms.frmReceteRaporu, "cbMevki").Text = "Atalar",
                    Sub() Find(Of ComboBox)(Forms.frmReceteRaporu, "cbIlce").Text = "Serik",
                    Sub()
                        ' A date is picked, then its check box is clicked.
                        Dim d As DateTimePicker = Find(Of DateTimePicker)(Forms.frmReceteRaporu, "dtTarih1")
                        ' The start date is the second prescription's day at a later hour than its
                        ' own, yet that prescription stays listed, so the start bound counts whole
                        ' days.
                        d.Value = #3/12/2014 6:00:00 PM#
                        d.Checked = True
                        Raise(d, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                    End Sub,
                    Sub()
                        Dim d As DateTimePicker = Find(Of DateTimePicker)(Forms.frmReceteRaporu, "dtTarih2")
                        d.Checked = True
                        ' No mouse event is raised here: checking the box and then setting the
                        ' value is enough. The end date is the morning of the second
                        ' prescription's day, before its hour, and it still stays listed, so the
                        ' end bound counts whole days too.
                        d.Value = #3/12/2014 8:00:00 AM#
                    End Sub}
                ' Expected per filter: grower 2 gives {2}, the crop {1, 3}, the pest {3}, the
                ' village {1}, district Serik {2} since prescription 2 is in 701, the start date
                ' {2, 3} and the end date {1, 2}.
                Dim expected()() As Integer = {New Integer() {2}, New Integer() {1, 3}, New Integer() {3}, New Integer() {1},
                                               New Integer() {2}, New Integer() {2, 3}, New Integer() {1, 2}}
                For i As Integer = 0 To filters.Count - 1
                    Forms.frmMain.tsmReceteRaporu.PerformClick()
                    ' Each opening lists all three before its filter is applied.
                    Assert.Equal({1, 2, 3}, Listed())
                    filters(i)()
                    Assert.Equal(expected(i), Listed())
                    ' Escape closes the history so the next round opens it anew.
                    PressKey(Forms.frmReceteRaporu, Keys.Escape)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Grower_list_hands_the_chosen_grower_to_the_history()
        SaveHistory()
        OnUiThread(
            Sub()
                Forms.frmMain.tsmReceteRaporu.PerformClick()
                Dim pick As New Action(Of Form)(Sub(f)
                                                     Dim l As frmUreticiListesi = CType(f, frmUreticiListesi)
                                                     l.txtAra.Text = "Ayş"
                                                     Assert.Equal(1, l.dgUretici.Rows.Count)
                                                     ' The search narrows the list to one row, and a
                                                     ' double-click on it picks grower 2.
                                                     CellEvent(l.dgUretici, "OnCellDoubleClick", l.dgUretici.Columns(1), 0)
                                                 End Sub)
                Using answers As New DialogAnswers(pick)
                    ToolButton(Forms.frmReceteRaporu.tsBar, "{F2}")
                    Assert.Equal("Üretici Listesi", answers.Seen.Single())
                End Using
                ' The chosen grower's number and labels land on the history, and the list narrows
                ' to prescription 2.
                Assert.Equal("2", Forms.frmReceteRaporu.txtUreticiNo.Text)
                Assert.Equal("Ayşe Demir", Forms.frmReceteRaporu.lblAdiSoyadi.Text)
                Assert.Equal("Hasan", Forms.frmReceteRaporu.lblBabaAdi.Text)
                Assert.Equal({2}, Listed())

                ' The search button opens the same list.
                Using answers As New DialogAnswers(DialogResult.Cancel)
                    ' The search button opens the same list; Cancel leaves it without a choice.
                    Forms.frmReceteRaporu.btnAra.PerformClick()
                    Assert.Equal("Üretici Listesi", answers.Seen.Single())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub History_deletes_with_lines_saves_edits_and_prints_again()
        SaveHistory()
        OnUiThread(
            Sub()
                Forms.frmMain.tsmReceteRaporu.PerformClick()
                Dim grid As DataGridView = Forms.frmReceteRaporu.dgGecmis
                Assert.Equal("Ayşe Demir", grid(Forms.frmReceteRaporu.cUretici.Index, 1).FormattedValue)
                ' District 701 shows by name in the grid.
                Assert.Equal("Serik", grid(Forms.frmReceteRaporu.IlceDataGridViewTextBoxColumn.Index, 1).FormattedValue)
                Assert.Equal("Detay", grid(Forms.frmReceteRaporu.cDetay.Index, 1).FormattedValue)

                ' The note is typed into row 0 and saved with F5 after one Yes.
                TypeIntoCell(grid, Forms.frmReceteRaporu.AciklamaDataGridViewTextBoxColumn.Index, 0, "Kontrol edildi")
                Using answers As New DialogAnswers(DialogResult.Yes)
                    ToolButton(Forms.frmReceteRaporu.tsBar, "{F5}")
                End Using
                Assert.Equal("Kontrol edildi", Scalar("Select Aciklama from tblReceteUst Where ReceteUstID=1"))

                ' Row 1 is prescription 2; F8 asks once and then opens the preview, whose text is
                ' kept before closing.
                grid.CurrentCell = grid(1, 1)
                Dim report As String = ""
                Using answers As New DialogAnswers(DialogResult.Yes, New Action(Of Form)(Sub(f)
                                                                                            report = Shown(f)
                                                                                            f.Close()
                                                                                        End Sub))
                    ToolButton(Forms.frmReceteRaporu.tsBar, "{F8}")
                End Using
                Assert.Contains("Ayşe Demir", report)
                Assert.Contains("Bağ", report)

                grid.CurrentCell = grid(1, 0)
                ' F4 on row 0 asks first: No keeps it, Yes deletes prescription 1.
                Using answers As New DialogAnswers(DialogResult.No, DialogResult.Yes)
                    ToolButton(Forms.frmReceteRaporu.tsBar, "{F4}")
                    ToolButton(Forms.frmReceteRaporu.tsBar, "{F4}")
                End Using
                Assert.Equal({2, 3}, Listed())
                Assert.Equal(0L, Scalar("Select count(*) from tblReceteUst Where ReceteUstID=1"))
                Assert.Equal(0L, Scalar("Select count(*) from tblReceteAlt Where ReceteUstID=1"))
                ' Deleting prescription 1 takes its two lines too, leaving two of the four.
                Assert.Equal(2L, Scalar("Select count(*) from tblReceteAlt"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Detail_link_opens_the_lines_to_edit_delete_and_save()
        SaveHistory()
        OnUiThread(
            Sub()
                Forms.frmMain.tsmReceteRaporu.PerformClick()
                Dim work As New Action(Of Form)(
                    Sub(f)
                        Dim d As frmReceteDetay = CType(f, frmReceteDetay)
                        Assert.Equal("Mehmet Yılmaz", d.lblAdiSoyadi.Text)
                        Assert.Equal("Tarsus", d.lblIlce.Text)
                        Assert.Equal("Deltamethrin", d.dgReceteAlt(d.EtkiliMaddeIDDataGridViewTextBoxColumn.Index, 0).FormattedValue)
                        Assert.Equal("SC", d.dgReceteAlt(d.FormulasyonIDDataGridViewTextBoxColumn.Index, 1).FormattedValue)
                        ' The keys open message boxes, so they run once this answer is done.
                        d.BeginInvoke(New Action(Sub()
                                                     TypeIntoCell(d.dgReceteAlt, d.UygulamaDataGridViewTextBoxColumn.Index, 1, "2 uygulama")
                                                     ToolButton(d.tsBar, "{F5}")
                                                     Assert.Equal("2 uygulama", Scalar("Select Uygulama from tblReceteAlt Where ReceteAltID=11"))
                                                     d.dgReceteAlt.CurrentCell = d.dgReceteAlt(0, 0)
                                                     ToolButton(d.tsBar, "{F4}")
                                                     ' F4 deletes the current line, row 0, leaving the
                                                     ' one line with substance 2.
                                                     Assert.Equal(1, d.dgReceteAlt.Rows.Count)
                                                     ToolButton(d.tsBar, "{F5}")
                                                     Assert.Equal("2:2 uygulama", Scalar("Select group_concat(EtkiliMaddeID || ':' || Uygulama) from tblReceteAlt Where ReceteUstID=1"))
                                                     ' With every line deleted, F4 has nothing to delete.
                                                     ToolButton(d.tsBar, "{F4}")
                                                     ' The first F4 deletes the last line; the second
                                                     ' finds nothing and asks nothing.
                                                     ToolButton(d.tsBar, "{F4}")
                                                     ToolButton(d.tsBar, "{F5}")
                                                     ToolButton(d.tsBar, "{ESC}")
                                                 End Sub))
                    End Sub)
                ' The five Yes answers go to F5, F4, F5, the first of the last two F4s and the
                ' last F5; the empty-grid F4 and ESC take none, so Left ends at zero.
                Using answers As New DialogAnswers(work, DialogResult.Yes, DialogResult.Yes, DialogResult.Yes, DialogResult.Yes, DialogResult.Yes)
                    ' The checks that follow need the whole queued work, ending in ESC, to have
                    ' run before this click returns.
                    CellEvent(Forms.frmReceteRaporu.dgGecmis, "OnCellContentClick", Forms.frmReceteRaporu.cDetay, 0)
                    Assert.Equal(0, answers.Left)
                    Assert.DoesNotContain("(unexpected)", answers.Seen)
                End Using
                ' The last save leaves prescription 1 with no lines.
                Assert.Equal(0L, Scalar("Select count(*) from tblReceteAlt Where ReceteUstID=1"))
            End Sub)
    End Sub

#End Region

End Class
