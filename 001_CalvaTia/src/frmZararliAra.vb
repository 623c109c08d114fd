' Shows, for one plant and pest pair, the licensed plant-protection products, the pest's images,
' an optional technical document and the other plants whose pest names contain that pest, and lets
' the user add a product's active ingredient to the prescription held by the main form.
' FindZararli is the entry point; it stores the pair in form fields and then fills tblIlac,
' tblBitki and tblResim in that order, which the grids and picture box show through their binding
' sources. One shared data adapter runs both product and plant queries, and each query resets its
' text and parameters before filling. Grid clicks open related forms or call AddReceipe, which
' checks the prescription header and line tables of the main form, and then
' KullanimSuresiKontrolu, before adding a line.
Imports System.Data.SqlServerCe
Imports System.Text.RegularExpressions
Imports System.IO

Public Class frmZararliAra

    ''' <summary>
    ''' Shared by FindIlac and FindZararliBilgi; each overwrites the command text and clears the
    ''' parameters before filling, so the stored-procedure name given here is replaced before any
    ''' Fill.
    ''' </summary>
    Private myAdapter As New SqlCeDataAdapter("spIlacMuadil", sConBag)

    ''' <summary>
    ''' The pest of the last search, kept so a double-click on another plant can rerun the search
    ''' for the same pest.
    ''' </summary>
    Dim GlobalZararli As String
    ''' <summary>
    ''' The plant and pest of the current search; FindZararliBilgi, the image query and AddReceipe
    ''' read these fields rather than their own parameters.
    ''' </summary>
    Dim strBitki As String
    Dim strHastalik As String
    ''' <summary>
    ''' Fills every part of the form for one plant and pest; other forms call it and so does the
    ''' plant grid's double-click. Any exception resets the cursor and shows its message, leaving
    ''' whatever tables were already filled.
    ''' </summary>
    Friend Sub FindZararli(ByVal Hastalik As String, ByVal Bitki As String)
        Dim strImage As String
        Dim myCommand As SqlCeCommand
        Dim myReader As SqlCeDataReader
        Try
            'Zararlı resmini bul ve zararlı bilgisini yaz
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' The products go first so that bsIlac.Current exists when the document path is built
            ' below.
            FindIlac(Hastalik, Bitki)
            strBitki = Bitki
            strHastalik = Hastalik
            lblZararli.Text = strBitki & " - " & strHastalik
            lblIlacBaslik.Text = lblZararli.Text & " Zararlısına Karşı İlaçlar"

            GlobalZararli = Hastalik
            ' Must follow the assignment of strHastalik above, because the plant query filters on
            ' that field and not on its parameter.
            FindZararliBilgi(Hastalik, Bitki)

            ' The current product's document; with no matching products there is none, and the
            ' icon is hidden.
            strImage = IO.Path.Combine(My.Application.Info.DirectoryPath, "Documents", If(bsIlac.Current Is Nothing, "", CType(bsIlac.Current, DataRowView)("Dokuman").ToString))
            ' Path.Combine always returns a non-empty path here, so this test always passes; when
            ' Dokuman is empty the path is only the Documents folder, and File.Exists is false for
            ' it.
            If strImage.Length > 0 Then
                If File.Exists(strImage) Then
                    pbDokuman.Visible = True
                    pbDokuman.Tag = strImage
                    ttDokuman.SetToolTip(pbDokuman, "Bu zararlı için teknik döküman bulunmaktadır.Dökümanı görmek için tıklayınız.")
                    ttDokuman.Show("Bu zararlı için teknik döküman bulunmaktadır.Dökümanı görmek için tıklayınız.", pbDokuman, 5000)
                    ' With the icon shown, the labels move right from x = 10 to x = 54 to clear
                    ' it; the Else branch moves them back.
                    lblZararli.Location = New Point(54, 7)
                    lblIlacAdi.Location = New Point(54, 36)
                Else
                    pbDokuman.Visible = False
                    ttDokuman.Hide(pbDokuman)
                    ' Handles pending window messages after the tooltip is hidden and before the
                    ' labels move.
                    My.Application.DoEvents()
                    lblZararli.Location = New Point(10, 7)
                    lblIlacAdi.Location = New Point(10, 36)
                End If
            End If

            tblResim.Clear()
            ' Grouping by Resim gives each distinct image list once, and the longest lists come
            ' first, so their images lead in tblResim.
            myCommand = New SqlCeCommand("Select Resim from tblRuhsat Where Bitki=@Bitki And Hastalik=@Hastalik Group by Resim Order by LEN(Resim) Desc", sConBag)
            myCommand.Parameters.AddWithValue("@Bitki", strBitki)
            myCommand.Parameters.AddWithValue("@Hastalik", strHastalik)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                ' Each Resim value may hold several file names, and InsertImageTOData splits them
                ' into separate rows.
                InsertImageTOData(myReader("Resim").ToString)
            End While
            myReader.Close()
            ' Runs after the grid has been refilled. Grid row i shows bsIlac's row i, in the order
            ' of a sorted column.
            FindOrjinal()
            System.Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the product grid from the bound rows: the name cell of an original product turns red
    ''' with a note, and a row with a cancellation text in RuhsatIptal turns red with that text as
    ''' its error and tooltip.
    ''' </summary>
    Private Sub FindOrjinal()
        Dim i As Int16

        If tblIlac.Rows.Count = 0 Then Exit Sub
        For i = 0 To tblIlac.Rows.Count - 1
            Dim myRow As DataRow = CType(bsIlac(i), DataRowView).Row
            ' Compared with True loosely, so a DBNull here would raise an exception that
            ' FindZararli catches.
            If myRow("Orjinal") = True Then
                dgMuadil.Rows(i).Cells("cAdi").Style.ForeColor = Color.Red
                dgMuadil.Rows(i).Cells("cAdi").ErrorText = "Orjinal İlaç. Emsal değildir."
                dgMuadil.Rows(i).Cells("cAdi").ToolTipText = "Orjinal İlaç. Emsal değildir."
            End If
            ' Only a non-null RuhsatIptal marks the row; its text becomes the message the user
            ' sees.
            If Not IsDBNull(myRow("RuhsatIptal")) Then
                dgMuadil.Rows(i).DefaultCellStyle.BackColor = Color.Red
                dgMuadil.Rows(i).ErrorText = CStr(myRow("RuhsatIptal"))
                dgMuadil.Rows(i).Cells("cAdi").ErrorText = CStr(myRow("RuhsatIptal"))
                dgMuadil.Rows(i).Cells("cAdi").ToolTipText = CStr(myRow("RuhsatIptal"))
            End If

        Next
    End Sub

    ''' <summary>
    ''' Adds one tblResim row for each existing image file named in a "|"-separated list. Example:
    ''' "a.jpg||b.jpg" gives a.jpg, NoImage.jpg and b.jpg under the Images folder, and each one is
    ''' kept only if the file exists.
    ''' </summary>
    Private Sub InsertImageTOData(ByVal Data As String)
        Dim strResimDizisi() As String
        Dim strImagePath As String
        Dim i As Byte
        Dim myRow As DataRow
        strResimDizisi = Data.Split(CChar("|"))

        For i = 0 To strResimDizisi.GetUpperBound(0)
            ' An empty piece, including the whole of an empty Data string, stands for the
            ' placeholder NoImage.jpg.
            strImagePath = IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", IIf(strResimDizisi(i) = "", "NoImage.jpg", strResimDizisi(i)))
            If File.Exists(strImagePath) Then
                myRow = tblResim.NewRow()
                myRow("ImagePath") = strImagePath
                tblResim.Rows.Add(myRow)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lists in tblBitki every plant with a registration whose pest name contains the current pest,
    ''' so "biti" also matches "Yaprak biti".
    ''' </summary>
    Private Sub FindZararliBilgi(ByVal Hastalik As String, ByVal Bitki As String)
        lblSolZararli.Text = lblZararli.Text
        myAdapter.SelectCommand.CommandText = "Select Bitki FROM tblRuhsat Where  Hastalik like @Hastalik  Group by Bitki Order by Bitki"
        myAdapter.SelectCommand.CommandType = CommandType.Text
        myAdapter.SelectCommand.Parameters.Clear()
        myAdapter.SelectCommand.Parameters.AddWithValue("@Hastalik", "%" & strHastalik & "%")
        tblBitki.Clear()
        myAdapter.Fill(tblBitki)
    End Sub

    ''' <summary>
    ''' Fills tblIlac with the registrations for the exact plant and pest, ordered by active
    ''' ingredient, amount, formulation and name.
    ''' </summary>
    Private Sub FindIlac(ByVal Hastalik As String, ByVal Bitki As String)

        tblIlac.Clear()
        ' An expired licence limits the list to seven rows. COUNT over the LEFT JOIN gives the
        ' number of ban rows for the ingredient; any ban yields 'Yasak', otherwise an Aciklama of
        ' length 0 yields '' and any other value, NULL included, falls to ELSE and yields 'Uyarı'.
        ' The grid's cYasak cell offers these three values.
        myAdapter.SelectCommand.CommandText = "SELECT " & IIf(LicenceStatus.Expired, " Top (7) ", "") & _
        "tblIlac.RuhsatAnaID, tblIlac.IlacID,tblRuhsat.RuhsatID, tblIlac.Adi,tblFirma.Firma, tblEtkiliMadde.EtkiliMadde, tblIlac.MaddeMiktari, tblFormulasyon.Formulasyon, tblIlac.Ruhsat, " & _
        "CASE COUNT(tblYasaklilar.YasaklilarID) WHEN 0 THEN Case len(Aciklama) When 0 then '' Else 'Uyarı' End ELSE 'Yasak' END AS Yasak,tblRuhsat.KullanimDozu,tblRuhsat.HasatSuresi,Resim,Latince,Dokuman,tblRuhsat.Aciklama,tblIlac.EtkiSekli,tblIlac.Orjinal,tblIlac.RuhsatIptal " & _
        "FROM tblIlac " & _
        "INNER JOIN tblRuhsat ON tblIlac.RuhsatAnaID = tblRuhsat.RuhsatAnaID " & _
        "INNER JOIN tblEtkiliMadde ON tblIlac.EtkiliMaddeID = tblEtkiliMadde.EtkiliMaddeID " & _
        "INNER JOIN tblFormulasyon ON tblIlac.FormulasyonID = tblFormulasyon.FormulasyonID " & _
        "INNER JOIN tblFirma ON tblIlac.FirmaID = tblFirma.FirmaID " & _
        "LEFT OUTER JOIN tblYasaklilar ON tblEtkiliMadde.EtkiliMaddeID = tblYasaklilar.EtkiliMaddeID " & _
        "Where tblRuhsat.Bitki=@Bitki and tblRuhsat.Hastalik=@Hastalik " & _
        "GROUP BY tblIlac.RuhsatAnaID,tblRuhsat.RuhsatID,tblIlac.IlacID, tblIlac.Adi, tblEtkiliMadde.EtkiliMadde, tblIlac.MaddeMiktari, tblFormulasyon.Formulasyon, tblIlac.Ruhsat,tblFirma.Firma,tblRuhsat.KullanimDozu,tblRuhsat.HasatSuresi,Resim,Latince,Dokuman,tblRuhsat.Aciklama,tblIlac.EtkiSekli,tblIlac.Orjinal,tblIlac.RuhsatIptal " & _
        "ORDER BY tblEtkiliMadde.EtkiliMadde,tblIlac.MaddeMiktari,tblFormulasyon.Formulasyon,Adi"

        myAdapter.SelectCommand.Parameters.Clear()
        myAdapter.SelectCommand.Parameters.AddWithValue("@Hastalik", Hastalik)
        myAdapter.SelectCommand.Parameters.AddWithValue("@Bitki", Bitki)
        myAdapter.Fill(tblIlac)
        ' Mono makes the new rows' link cells without the column's "Reçete" text, so they show
        ' nothing to click; setting the column's flag again hands it to them.
        cEkle.UseColumnTextForLinkValue = False
        cEkle.UseColumnTextForLinkValue = True

        ' Starts the counter at the first row; bsIlac_PositionChanged updates it as the user
        ' moves.
        lblIlacSayac.Text = "1 / " & tblIlac.Rows.Count.ToString
        ' The names are masked after the Fill, so the grid and later clicks see only the masked
        ' text.
        If LicenceStatus.Expired Then HideCharacters()

    End Sub

    ''' <summary>
    ''' Masks names for an expired licence: the ASCII lowercase letters of the product name and the
    ''' ASCII uppercase letters of the active ingredient become "*". Example: "Abc 25 EC" becomes
    ''' "A** 25 EC"; letters outside those ranges, such as Turkish ones, stay.
    ''' </summary>
    Private Sub HideCharacters()
        Dim i As Int32
        Dim strCharacter As String

        If tblIlac.Rows.Count = 0 Then Exit Sub
        For i = 0 To tblIlac.Rows.Count - 1
            strCharacter = tblIlac.Rows(i)("Adi").ToString
            tblIlac.Rows(i)("Adi") = (Regex.Replace(strCharacter, "[a-z]", "*"))
            strCharacter = tblIlac.Rows(i)("EtkiliMadde").ToString
            tblIlac.Rows(i)("EtkiliMadde") = (Regex.Replace(strCharacter, "[A-Z]", "*"))
        Next

    End Sub
 
    Private Sub bsIlac_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsIlac.PositionChanged
        ' Position is zero-based, so the first row shows as "1 / n".
        lblIlacSayac.Text = (bsIlac.Position + 1).ToString & " / " & tblIlac.Rows.Count.ToString
    End Sub

    Private Sub dgBitki_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgBitki.CellMouseDoubleClick
        If tblBitki.Rows.Count = 0 Then Exit Sub
        ' Keeps the pest and swaps the plant, which reloads products, images and the plant list.
        Call FindZararli(GlobalZararli, CStr(dgBitki("cBitki", dgBitki.CurrentRow.Index).Value))
    End Sub

    ''' <summary>
    ''' Acts on the name of the clicked column; each branch reads its values from the current row,
    ''' not from e.RowIndex.
    ''' </summary>
    Private Sub dgMuadil_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMuadil.CellContentClick
        Dim strField As String
        Dim myCommand As SqlCeCommand
        Dim strAciklama As String

        strField = dgMuadil.Columns(e.ColumnIndex).Name
        Select Case strField
            ' The cell holds one of the three values made by the CASE in FindIlac's query.
            Case "cYasak"
                If dgMuadil("cYasak", dgMuadil.CurrentRow.Index).Value = "" Then
                    Exit Sub
                ElseIf dgMuadil("cYasak", dgMuadil.CurrentRow.Index).Value = "Yasak" Then
                    frmYasak.strEtkiliMadde = CStr(dgMuadil("cEtkiliMadde", dgMuadil.CurrentRow.Index).Value)
                    frmYasak.FindZararli()
                    frmYasak.ShowDialog()
                ElseIf dgMuadil("cYasak", dgMuadil.CurrentRow.Index).Value = "Uyarı" Then
                    ' The warning text is read again by registration id, not from the hidden grid
                    ' column.
                    myCommand = New SqlCeCommand("Select Aciklama from tblRuhsat Where RuhsatID=@RuhsatID", sConBag)
                    myCommand.Parameters.AddWithValue("@RuhsatID", dgMuadil("cRuhsatID", dgMuadil.CurrentRow.Index).Value)
                    strAciklama = myCommand.ExecuteScalar().ToString
                    MsgBox("Bu etkili madde veya ilaç için aşağıdaki gibi bir uyarı bulunmaktadır." & vbCrLf & vbCrLf & strAciklama, MsgBoxStyle.Information, "Uyarı")
                End If

            Case "cFormulasyon"
                MsgBox(GetFormData(CStr(dgMuadil("cFormulasyon", dgMuadil.CurrentRow.Index).Value)), MsgBoxStyle.Information, "Formulasyon Bilgisi")
            Case "cEkle"
                ' Answering No stops here; otherwise the current plant and pest go with the row's
                ' values to AddReceipe.
                If MsgBox(dgMuadil("cEtkiliMadde", dgMuadil.CurrentRow.Index).Value.ToString & " etkili maddesini reçeteye eklemek istediğinize emin misiniz?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Reçete") = MsgBoxResult.No Then Exit Sub
                AddReceipe(CStr(dgMuadil("cEtkiliMadde", dgMuadil.CurrentRow.Index).Value), CStr(dgMuadil("cMaddeMiktari", dgMuadil.CurrentRow.Index).Value), CStr(dgMuadil("cFormulasyon", dgMuadil.CurrentRow.Index).Value), CStr(dgMuadil("cKullanimDozu", dgMuadil.CurrentRow.Index).Value), strBitki, strHastalik, CStr(dgMuadil("cHasatSuresi", dgMuadil.CurrentRow.Index).Value))
            Case "cFirma"
                frmCompanyInfo.myFirma = CStr(dgMuadil("cFirma", dgMuadil.CurrentRow.Index).Value)
                frmCompanyInfo.ShowDialog()
            Case "cEtkiliMadde"
                ' Shown modeless with the main form as owner, unlike the dialogs above.
                frmEtiketInfo.RuhsatAnaID = CInt(dgMuadil("cRuhsatAnaID", dgMuadil.CurrentRow.Index).Value)
                frmEtiketInfo.Show(frmMain)
        End Select
    End Sub

    Private Sub dgMuadil_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMuadil.CellEnter
        ' Keeps the header label in step with the product under the cursor.
        lblIlacAdi.Text = CStr(dgMuadil("cAdi", dgMuadil.CurrentRow.Index).Value)
    End Sub


    ''' <summary>
    ''' A double-click on a product name puts that name into the main form's search box, selects its
    ''' first tab and closes this form.
    ''' </summary>
    Private Sub dgMuadil_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgMuadil.CellMouseDoubleClick
        Dim strField As String
        strField = dgMuadil.Columns(e.ColumnIndex).Name

        Select Case strField
            Case "cAdi"
                frmMain.txtIlacAdi.Focus()
                frmMain.txtIlacAdi.Text = CStr(dgMuadil("cAdi", dgMuadil.CurrentRow.Index).Value)
                frmMain.tcMain.SelectTab(0)
                Me.Close()
        End Select

    End Sub


    Private Sub pbDokuman_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbDokuman.Click
        Dim myProcess As Process
        Try
            ' An expired licence blocks opening the document even though the icon is shown.
            If LicenceStatus.Expired Then
                MsgBox("Programınızın Demo süresi dolduğu için bu dökümanı göremezsiniz. Satın almak için 500 000 0000 numaradan bilgi alabilirsiniz.", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' The path comes from the Tag set in FindZararli; the file is checked again because it
            ' may have gone since.
            If IO.File.Exists(CStr(pbDokuman.Tag)) Then
                myProcess = New Process
                myProcess.StartInfo.FileName = CStr(pbDokuman.Tag)
                myProcess.StartInfo.CreateNoWindow = True
                StartWithDesktop(myProcess)
            End If
        Catch ex As Exception
            MsgBox("Bu dökümanı açarken bir hata oluştu ve açılamadı. Bilgisayarınızda Acrobat Reader programının yüklü olduğundan emin olun." & vbCrLf & "Hata Tanımı : " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

 
    Private Sub frmZararliAra_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any error in the binding is skipped, so the expired label is still set.
        On Error Resume Next
        ' The picture follows the current tblResim row, so moving through bsResim changes the
        ' image shown.
        pbZararli.DataBindings.Add("ImageLocation", bsResim, "ImagePath")
        lblExpired.Visible = LicenceStatus.Expired
    End Sub
    ''' <summary>
    ''' Adds one active ingredient as a line of the main form's prescription after its checks. With
    ''' an empty header, the user must pick a producer first; the line is added only if the header
    ''' then has a row, and in that case the limit, duplicate, plant and pest checks are skipped.
    ''' </summary>
    Private Sub AddReceipe(ByVal strEtkiliMadde As String, ByVal strMaddeMiktari As String, ByVal strForm As String, ByVal strKullanimDozu As String, ByVal strBitki As String, ByVal strHastalik As String, ByVal strHasatSuresi As String)
        Dim myReceteUstTable As DataTable
        Dim myRow As DataRow  'Reçete Alt datarow
        Dim foundRows As DataRow() 'Filter
        Dim FilterPara1(6), FilterPara2 As String

        'Kullanıcı yeni reçeteye yeni bir ilaç ekliyor.
        myReceteUstTable = frmMain.tblReceteUst
        If myReceteUstTable.Rows.Count = 0 Then
            If MsgBox("Reçeteyi yazabilmek için üreticiyi seçmek zorundasınız. Üreticiyi şimdi seçmek istermisiniz?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            frmUretici.strBitki = strBitki
            frmUretici.strHastalik = strHastalik
            frmUretici.ShowDialog()
            ' The header is read again from the main form, because the producer dialog is what may
            ' add its row.
            If frmMain.tblReceteUst.Rows.Count = 0 Then Exit Sub
        Else
            'Reçetede 8 etkili madde varsa mesaj ver.
            If frmMain.tblReceteAlt.Rows.Count >= 8 Then
                MsgBox("Reçeteye en fazla 8 etkili madde yazabilirsiniz. Maximum sayıya ulaştınız", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            'Aynı ilaç reçeteye zaten eklenmişse tekrardan eklenmesini engelle.
            FilterPara1(0) = "EtkiliMadde='"
            ' The filter matches a line with the same ingredient, amount and formulation; the same
            ' ingredient in another amount or formulation is allowed.
            FilterPara1(1) = strEtkiliMadde
            FilterPara1(2) = "' and MaddeMiktari='"
            FilterPara1(3) = strMaddeMiktari
            FilterPara1(4) = "' and Formulasyon='"
            FilterPara1(5) = strForm
            FilterPara1(6) = "'"
            foundRows = frmMain.tblReceteAlt.Select(Join(FilterPara1, ""))
            If foundRows.GetUpperBound(0) <> -1 Then
                MsgBox(strEtkiliMadde & " etkili maddesini zaten reçeteye eklediniz. Tekrar ekleyemezsiniz.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            'Bitki Kontrolu
            FilterPara2 = "Bitki='" & strBitki & "'"
            ' A header row must have the same plant, so one prescription serves only its plant.
            foundRows = myReceteUstTable.Select(FilterPara2)
            If foundRows.GetUpperBound(0) = -1 Then
                MsgBox("Bu reçete " & strBitki & " bitkisi için yazılmamış. Bu bitkiyi bu reçeteye ekleyemezsiniz.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            'Zararlı Kontrolu - varsa ekleme yoksa ekle.
            ' The header's pests are a list such as "A, B", so the pest is looked for among them.
            FilterPara2 = "', ' + Hastalik + ',' LIKE '%, " & strHastalik & ",%'"
            ' Example: header "Yaprak biti", new pest "Kırmızı örümcek": ", Yaprak biti," does not
            ' match "%, Kırmızı örümcek,%", so the header becomes "Yaprak biti, Kırmızı örümcek".
            foundRows = myReceteUstTable.Select(FilterPara2)
            If foundRows.GetUpperBound(0) = -1 Then
                ' The new pest is appended to the first header row only.
                myRow = frmMain.tblReceteUst.Rows(0)
                myRow.Item("Hastalik") &= (", " & strHastalik)
            End If
        End If
        myReceteUstTable = Nothing

        'Hasat süresi kontrolu
        If Not KullanimSuresiKontrolu(strEtkiliMadde, strMaddeMiktari, CStr(dgMuadil("cHasatSuresi", dgMuadil.CurrentRow.Index).Value)) Then Exit Sub

        ' Reached only when every check passed and, where asked, the user accepted the harvest
        ' warning.
        myRow = frmMain.tblReceteAlt.NewRow()
        myRow("EtkiliMadde") = strEtkiliMadde
        myRow("MaddeMiktari") = strMaddeMiktari
        myRow("Formulasyon") = strForm
        myRow("KullanimDozu") = strKullanimDozu
        myRow("Hasat") = strHasatSuresi
        frmMain.tblReceteAlt.Rows.Add(myRow)

    End Sub

    Private Sub pbZararli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbZararli.Click
        frmPreview.PrintPreview(lblZararli.Text, "", pbZararli.ImageLocation)
        frmPreview.ShowDialog()
    End Sub


    'Hasat süresi muadil ilacın yasak veya uyarı kısımlarında çıkan uyarılarda denetlenir. Burada günün tarihi ile ilaçın kullanım tarihi+hasat süresi karşılaştırılır. Eğer reçete bilgisinden eklenen ilaç alt ilaçlar listesinde varsa hasat uyarısı gelmez.
    Private Function KullanimSuresiKontrolu(ByVal strEtkiliMadde As String, ByVal strMaddeMiktari As String, ByVal strHasatSuresi As String) As Boolean
        Dim myCommand As SqlCeCommand
        Dim strTarih As String
        Dim strGunSayisi As String
        Dim dataParams(4) As String

        Try
            ' Returns True unless the user refuses the warning. The check is skipped with no
            ' header row or with no number in the harvest text, and any exception also keeps True.
            ' It reads the harvest text from the grid's current row, so it must run while that row
            ' is current.
            KullanimSuresiKontrolu = True
            'Alt ilaç ekleniyor.Oluyor bir etkili madde zaten ekliyorsun.O yüzden denetlemen yeterli.Öncelikle öncegi etkili maddeyi ekle
            If frmMain.tblReceteUst.Rows.Count = 0 Then Exit Try
            strGunSayisi = FindHasatSuresi(strHasatSuresi)
            If strGunSayisi = "" Then Exit Try

            ' Finds earlier prescriptions for the same district and village with the same
            ' ingredient and amount whose date plus N days is still at or after now. Example: N =
            ' 14 and a prescription 10 days old gives a date 4 days ahead, so it matches and the
            ' warning appears.
            myCommand = New SqlCeCommand("Select Tarih from  tblReceteUst INNER JOIN tblReceteAlt ON tblReceteUst.ReceteUstID = tblReceteAlt.ReceteUstID INNER JOIN tblEtkiliMadde ON tblReceteAlt.EtkiliMaddeID = tblEtkiliMadde.EtkiliMaddeID INNER JOIN tblIlce ON tblReceteUst.IlceID = tblIlce.IlceID Where tblEtkiliMadde.EtkiliMadde=@EtkiliMadde And MaddeMiktari=@MaddeMiktari And Ilce=@Ilce And MahalleKoy=@MahalleKoy And DateAdd(d,@Gun,Tarih)>=GetDate()", sConBag)
            myCommand.Parameters.AddWithValue("@EtkiliMadde", strEtkiliMadde)
            myCommand.Parameters.AddWithValue("@MaddeMiktari", strMaddeMiktari)
            myCommand.Parameters.AddWithValue("@MahalleKoy", frmMain.tblReceteUst.Rows(0).Item("Mahalle").ToString)
            myCommand.Parameters.AddWithValue("@Ilce", frmMain.tblReceteUst.Rows(0).Item("Ilce").ToString)
            myCommand.Parameters.Add("@Gun", SqlDbType.Int)
            myCommand.Parameters("@Gun").Value = strGunSayisi

            ' With no match ExecuteScalar gives Nothing, which CStr turns into "", so no warning
            ' is shown.
            strTarih = CStr(myCommand.ExecuteScalar())
            If strTarih <> "" Then
                dataParams(0) = "Bu üretici "
                dataParams(1) = strEtkiliMadde
                dataParams(2) = " ürününü "
                dataParams(3) = strGunSayisi
                dataParams(4) = " gün içinde kullanmıştır. Hasat süresi geçmeden bu ürünü tekrar reçeteye yazmamanız tavsiye edilir. Bu bitki koruma ürününü reçeteye yazmak istiyor musunuz ?"
                ' Only a No answer makes the result False; Yes keeps True and the line is added.
                If MsgBox(Join(dataParams, ""), MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Uyarı") = MsgBoxResult.No Then KullanimSuresiKontrolu = False
            End If
            Exit Try
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns the first run of digits in the harvest text, or "" when it has none or on error.
    ''' Example: "14 gün" gives "14", and "Hasat 7-10 gün" gives "7", because the loop stops at the
    ''' first non-digit after a digit.
    ''' </summary>
    Private Function FindHasatSuresi(ByVal strHasatSuresi As String) As String
        Dim foundNumber As Boolean
        Dim strMerge As String
        Dim i As Byte

        Try
            strMerge = ""
            If strHasatSuresi = "" Then Return ""
            For i = 0 To strHasatSuresi.Length - 1
                If IsNumeric(strHasatSuresi.Substring(i, 1)) Then
                    ' A digit is taken while the run has not begun or is still going; foundNumber
                    ' marks that the run has begun.
                    If strMerge = "" Or foundNumber = True Then
                        foundNumber = True
                        strMerge += strHasatSuresi.Substring(i, 1)
                    Else
                        foundNumber = False
                    End If
                Else
                    ' The first non-digit after the run ends the scan, so later numbers are
                    ' ignored.
                    If foundNumber Then Exit For
                    foundNumber = False
                End If
            Next
            Return strMerge
        Catch ex As Exception
            Return ""
        End Try

    End Function

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Builds the form's controls through InitializeComponent before any other code can use them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

End Class
