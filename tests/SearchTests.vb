''' <summary>
''' Product and pest search, their detail forms, the pickers and the dialogs that the grid links
''' open, through frmMain as the program shows it.
''' </summary>
Public Class SearchTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for every Fact, so each test starts from a freshly
    ''' reset registry and database. The two values are written after the resets, which would
    ''' otherwise clear them.
    ''' </summary>
    Public Sub New()
        ResetRegistry()
        ResetDatabase()
        ' The daily update question and the membership invitation have their own tests.
        My.Computer.Registry.SetValue(ProgramKey, "LastUpdate", Now)
        My.Computer.Registry.SetValue(ProgramKey, "WebRegisterOK", True)
    End Sub

    ''' <summary>
    ''' Shows the main form, closes the trial notice and waits until the start-up work is done.
    ''' </summary>
    Private Shared Function StartMainPastTheNotice() As CalvaTia.frmMain
        ' The Return inside Using still disposes the answers before the caller gets the form. The
        ' Cancel answer therefore covers only dialogs raised while StartMain runs, not those
        ' opened later by the test.
        Using answers As New DialogAnswers(DialogResult.Cancel)
            Return Support.StartMain()
        End Using
    End Function


    ''' <summary>
    ''' Simulates a double click without a real mouse. The current cell is moved first, so handlers
    ''' that read the current row rather than the event's row index see the same row. Then the
    ''' grid's protected double-click handler is raised with the index of the named column and a
    ''' two-click left-button mouse event.
    ''' </summary>
    Private Shared Sub DoubleClick(ByVal grid As DataGridView, ByVal column As String, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        Raise(grid, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(grid.Columns(column).Index, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)))
    End Sub

    ''' <summary>
    ''' Works like DoubleClick but raises the content-click handler, which link and button cells
    ''' answer. The current cell is set first for the same reason.
    ''' </summary>
    Private Shared Sub ClickLink(ByVal grid As DataGridView, ByVal column As String, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        Raise(grid, "OnCellContentClick", New DataGridViewCellEventArgs(grid.Columns(column).Index, row))
    End Sub

    ''' <summary>
    ''' Reads the named cell of every row in the grid's current display order. A sort or a filter
    ''' therefore changes the result, and each assert sees the grid as it is at that moment.
    ''' </summary>
    Private Shared Function Column(ByVal grid As DataGridView, ByVal name As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(name).Value)).ToArray()
    End Function

    ''' <summary>
    ''' The counter text has the form "current / total". For example, "1 / 2" is the first of two
    ''' listed products, and an empty list gives "0 / 0".
    ''' </summary>
    Private Shared Function Counter(ByVal main As CalvaTia.frmMain) As String
        Return Find(Of Label)(main, "lblIlacSayac").Text
    End Function

    <Fact>
    Public Sub Product_filters_narrow_the_list_and_the_counter_follows()
        ' All form work runs inside OnUiThread. Controls are created and used there, and each
        ' assert runs right after the change it checks.
        OnUiThread(Sub()
                       Dim main As CalvaTia.frmMain = StartMainPastTheNotice()
                       ' The function re-reads the grid on every call. That way each assert sees
                       ' the list as the preceding filter change left it.
                       Dim names As Func(Of String()) = Function() Column(main.dgListe, "AdiDataGridViewTextBoxColumn")

                       ' The first entry of a list, picked after the start, filters too.
                       Find(Of ComboBox)(main, "cbFirma").SelectedIndex = 0
                       ' Picking index 0 from the firm list narrows the list to the two products
                       ' of that firm.
                       Assert.Equal({"Abamix 18 EC", "Kükürtsan 80 WG"}, names())
                       ' Clearing the firm text removes that filter, so the name filter below
                       ' starts from the full list.
                       Find(Of ComboBox)(main, "cbFirma").Text = ""

                       ' "del" matches the start of both names, which begin "Delta". The match
                       ' ignores case, and with two rows the counter reads "1 / 2".
                       main.txtIlacAdi.Text = "del"
                       Assert.Equal({"Delta-Star 2.5 EC", "Deltaguard 25 EC"}, names())
                       Assert.Equal("1 / 2", Counter(main))
                       ' Moving the current cell to the second row changes the counter to "2 / 2".
                       ' So the counter follows the selected row, not only the filter.
                       main.dgListe.CurrentCell = main.dgListe.Rows(1).Cells(1)
                       Assert.Equal("2 / 2", Counter(main))
                       main.txtIlacAdi.Text = ""

                       ' Leaving the active substance box lists its amounts.
                       main.txtAktifMadde.Text = "Mancozeb"
                       ' The LostFocus handler is called directly because no real focus change
                       ' happens in the test. It fills the amount list from the substance typed.
                       main.txtAktifMadde_LostFocus(main.txtAktifMadde, EventArgs.Empty)
                       ' The items are compared through GetItemText, so data-bound items compare
                       ' by their display text. The only amount listed for this substance is
                       ' "%80".
                       Assert.Equal({"%80"}, main.cbMaddeMiktari.Items.Cast(Of Object).Select(Function(i) main.cbMaddeMiktari.GetItemText(i)).ToArray())
                       Assert.Equal({"Mankoks 80 WP", "Tekmilt 80 WP"}, names())
                       ' Clearing the substance text restores all 12 rows of tblIlac. The filters
                       ' are applied to the whole table each time, not to the previous result.
                       main.txtAktifMadde.Text = ""
                       Assert.Equal(12, main.tblIlac.Rows.Count)

                       ' The amount filter alone leaves three products. Each further box narrows
                       ' the list: first the crop, then the firm, then the group.
                       main.cbMaddeMiktari.Text = "%80"
                       Assert.Equal({"Kükürtsan 80 WG", "Mankoks 80 WP", "Tekmilt 80 WP"}, names())
                       Find(Of ComboBox)(main, "cbBitkiTuru").Text = "Domates"
                       Assert.Equal({"Mankoks 80 WP", "Tekmilt 80 WP"}, names())
                       Find(Of ComboBox)(main, "cbFirma").Text = "Başkent Agro Ltd. Şti."
                       Assert.Equal({"Tekmilt 80 WP"}, names())
                       ' A group that none of the remaining products has empties the list, and the
                       ' counter shows "0 / 0" for an empty grid.
                       Find(Of ComboBox)(main, "cbGrubu").Text = "Herbisit"
                       Assert.Empty(names())
                       Assert.Equal("0 / 0", Counter(main))
                       ' Changing the group back brings the row back with "1 / 1". This shows the
                       ' filters are recomputed from the full table rather than from the emptied
                       ' list.
                       Find(Of ComboBox)(main, "cbGrubu").Text = "Fungisit"
                       Assert.Equal({"Tekmilt 80 WP"}, names())
                       Assert.Equal("1 / 1", Counter(main))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Product_details_show_equivalents_labels_the_crop_tree_and_a_pest_picture()
        OnUiThread(Sub()
                       Dim main As CalvaTia.frmMain = StartMainPastTheNotice()
                       ' The details form is read through its default instance, which the start-up
                       ' has already filled with the product it shows first.
                       Dim details As CalvaTia.frmIlarcAra = CalvaTia.My.MyProject.Forms.frmIlarcAra
                       Dim equivalents As DataGridView = Find(Of DataGridView)(details, "dgMuadil")
                       ' The start shows the eighth product, whose active substance is banned.
                       Assert.Equal({"Yasak"}, Column(equivalents, "cYasak"))

                       ' Double-clicking the fourth row loads that product into the details form.
                       DoubleClick(main.dgListe, "AdiDataGridViewTextBoxColumn", 3)
                       ' The seven labels are compared as one array, so a mismatch shows every
                       ' field at once.
                       Assert.Equal({"Deltaguard 25 EC", "Deltamethrin 25 g/l", "İnsektisit", "Kontakt ve mide zehiri", "EC", "Sentetik piretroit", "ZR-01-2009"},
                                    {details.lblIlacAdi.Text, details.lblAktifMadde.Text, details.lblGrubu.Text, Find(Of Label)(details, "lblTipi").Text, details.lblFormulasyonu.Text, details.lblKimya.Text, details.lblRuhsat.Text})
                       ' The equivalents list includes the shown product itself, and it comes
                       ' first here.
                       Assert.Equal({"Deltaguard 25 EC", "Delta-Star 2.5 EC", "Kalkan 25 EC"}, Column(equivalents, "cAdi"))
                       ' Only the shown product's name is painted red; the other rows keep the
                       ' default colour.
                       Assert.Equal({Color.Red, Color.Empty, Color.Empty}, equivalents.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("cAdi").Style.ForeColor))
                       ' The third equivalent gets a red row background and an ErrorText message.
                       ' The name colour and the row background are separate marks.
                       Assert.Equal({Color.Empty, Color.Empty, Color.Red}, equivalents.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.DefaultCellStyle.BackColor))
                       Assert.Equal("Ruhsatı 2013 yılında iptal edilmiştir.", equivalents.Rows(2).ErrorText)
                       ' Sorted by name, the marks stay with their products when a product is shown again.
                       equivalents.Sort(equivalents.Columns("cAdi"), System.ComponentModel.ListSortDirection.Descending)
                       ' After the descending sort, showing the same product again keeps the sort
                       ' order. The red name moves to the last row and the red background to the
                       ' first, so the marks are set per product rather than per position.
                       DoubleClick(main.dgListe, "AdiDataGridViewTextBoxColumn", 3)
                       Assert.Equal({"Kalkan 25 EC", "Delta-Star 2.5 EC", "Deltaguard 25 EC"}, Column(equivalents, "cAdi"))
                       Assert.Equal({Color.Empty, Color.Empty, Color.Red}, equivalents.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("cAdi").Style.ForeColor))
                       Assert.Equal({Color.Red, Color.Empty, Color.Empty}, equivalents.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.DefaultCellStyle.BackColor))

                       ' The tree has crops at the top level and pests beneath them. Each pest
                       ' node has three children: the Latin name, the dose and the harvest
                       ' interval.
                       Dim tree As TreeView = Find(Of TreeView)(details, "tvBilgi")
                       Assert.Equal({"Domates", "Elma"}, tree.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                       Dim pest As TreeNode = tree.Nodes(1).Nodes(0)
                       Assert.Equal({"Elma iç kurdu", "Cydia pomonella", "Dozu : 40 ml/100 l su", "Hasat : 7 gün"},
                                    {pest.Text, pest.Nodes(0).Text, pest.Nodes(1).Text, pest.Nodes(2).Text})

                       ' The pest's Resim holds two pictures; the preview shows the first. A pest
                       ' without pictures opens no preview.
                       Dim shown As String = Nothing, picture As Image = Nothing
                       ' The answer receives the preview form, records its caption text and
                       ' picture, and closes it so the modal call returns.
                       Using answers As New DialogAnswers(New Action(Of Form)(Sub(f)
                                                                                   Dim preview As CalvaTia.frmPreview = CType(f, CalvaTia.frmPreview)
                                                                                   shown = preview.lblBilgi.Text
                                                                                   picture = preview.pbResim.Image
                                                                                   f.Close()
                                                                               End Sub))
                           ' A double click on a pest node opens the preview for that crop and
                           ' pest.
                           Raise(tree, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(pest, MouseButtons.Left, 2, 0, 0))
                           Assert.Equal("Elma - Elma iç kurdu", shown)
                           Assert.NotNull(picture)
                           ' The row is found by product name rather than by position, and then
                           ' the product is loaded into the details form.
                           DoubleClick(main.dgListe, "AdiDataGridViewTextBoxColumn", main.dgListe.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("AdiDataGridViewTextBoxColumn").Value) = "Nikotek 350 SC").Index)
                           ' The pest under this crop has no pictures. The Seen count of 1 below
                           ' shows that only the first double click opened a preview.
                           pest = tree.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Patates").Nodes(0)
                           Raise(tree, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(pest, MouseButtons.Left, 2, 0, 0))
                           Assert.Equal(1, answers.Seen.Count)
                       End Using

                       ' Coming back to the tab shows the chosen product again.
                       main.tcMain.SelectTab(1)
                       main.tcMain.SelectTab(0)
                       Assert.True(details.IsDisposed)
                       Assert.Equal("Nikotek 350 SC", CalvaTia.My.MyProject.Forms.frmIlarcAra.lblIlacAdi.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Pest_filters_narrow_the_crop_and_pest_list()
        OnUiThread(Sub()
                       Dim main As CalvaTia.frmMain = StartMainPastTheNotice()
                       ' Tab 1 holds the pest search; its grid column joins the crop and pest
                       ' names with a space.
                       main.tcMain.SelectTab(1)
                       Dim pests As Func(Of String()) = Function() Column(Find(Of DataGridView)(main, "dgZararli"), "HastalikBilgiDataGridViewTextBoxColumn")
                       ' With no filter the grid lists 14 crop and pest rows.
                       Assert.Equal(14, pests().Length)

                       ' "kurdu" matches only one pest, so its own counter reads "1 / 1".
                       main.txtZararli.Text = "kurdu"
                       Assert.Equal({"Elma Elma iç kurdu"}, pests())
                       Assert.Equal("1 / 1", main.lblZararliSayac.Text)
                       main.txtZararli.Text = ""
                       ' The substance filter keeps the crop and pest rows that a product with a
                       ' matching substance treats; "Delta" gives three.
                       main.txtAktifMadde2.Text = "Delta"
                       Assert.Equal({"Domates Domates güvesi", "Elma Elma iç kurdu", "Elma Yaprak biti"}, pests())
                       main.txtAktifMadde2.Text = "Kükürt"
                       ' As on the product tab, the LostFocus handler is called directly to fill
                       ' the second amount list.
                       main.txtAktifMadde2_LostFocus(main.txtAktifMadde2, EventArgs.Empty)
                       Assert.Equal({"%80"}, main.cbMaddeMiktari2.Items.Cast(Of Object).Select(Function(i) main.cbMaddeMiktari2.GetItemText(i)).ToArray())
                       main.txtAktifMadde2.Text = ""

                       ' The firm filter leaves 6 rows. The amount, the crop, the Latin name and
                       ' the group then narrow the list step by step.
                       Find(Of ComboBox)(main, "cbFirma2").Text = "Toros Bitki Koruma San. Tic. A.Ş."
                       Assert.Equal(6, pests().Length)
                       main.cbMaddeMiktari2.Text = "%80"
                       Assert.Equal({"Bağ Mildiyö", "Domates Mildiyö", "Elma Karaleke"}, pests())
                       Find(Of ComboBox)(main, "cbBitkiTuru2").Text = "Domates"
                       Assert.Equal({"Domates Mildiyö"}, pests())
                       ' "necator" matches no Latin name among the remaining rows, so the list is
                       ' empty. Changing it to "infestans" brings the row back.
                       main.txtLatince.Text = "necator"
                       Assert.Empty(pests())
                       main.txtLatince.Text = "infestans"
                       Find(Of ComboBox)(main, "cbGrubu2").Text = "Fungisit"
                       Assert.Equal({"Domates Mildiyö"}, pests())
                       Find(Of ComboBox)(main, "cbGrubu2").Text = "Herbisit"
                       Assert.Empty(pests())
                   End Sub)
    End Sub

    <Fact>
    Public Sub Pest_details_show_products_pictures_the_document_and_the_other_crops()
        OnUiThread(Sub()
                       Dim main As CalvaTia.frmMain = StartMainPastTheNotice()
                       main.tcMain.SelectTab(1)
                       Dim details As CalvaTia.frmZararliAra = CalvaTia.My.MyProject.Forms.frmZararliAra
                       Dim products As DataGridView = Find(Of DataGridView)(details, "dgMuadil")
                       ' The picture list is read from the file names in tblResim's ImagePath
                       ' column. This is the table that the picture navigator walks.
                       Dim pictures As Func(Of String()) = Function() details.tblResim.Rows.Cast(Of DataRow).Select(Function(r) Path.GetFileName(CStr(r("ImagePath")))).ToArray()

                       main.txtZararli.Text = "Mildiyö"
                       ' Filtering on the pest name and double-clicking the first row opens the
                       ' details for the first crop that has that pest.
                       DoubleClick(Find(Of DataGridView)(main, "dgZararli"), "HastalikBilgiDataGridViewTextBoxColumn", 0)
                       Assert.Equal("Bağ - Mildiyö", details.lblZararli.Text)
                       Assert.Equal({"Bakırsan 50 WP", "Mankoks 80 WP", "Tekmilt 80 WP"}, Column(products, "cAdi"))
                       ' Two of the three products have red names, and the product counter starts
                       ' at "1 / 3".
                       Assert.Equal({Color.Red, Color.Red, Color.Empty}, products.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("cAdi").Style.ForeColor))
                       Assert.Equal("1 / 3", details.lblIlacSayac.Text)
                       Assert.Equal({"plasmopara.jpg"}, pictures())
                       ' The picture path is built from the program folder's Images directory and
                       ' the file name from tblResim.
                       Assert.Equal(Path.Combine(Folder, "Images", "plasmopara.jpg"), details.pbZararli.ImageLocation)
                       Assert.NotNull(details.pbZararli.Image)
                       ' The document icon is visible only when the pest has a document, and its
                       ' Tag holds the full path under Documents.
                       Assert.True(details.pbDokuman.Visible)
                       Assert.Equal(Path.Combine(Folder, "Documents", "mildiyo.pdf"), details.pbDokuman.Tag)
                       ' The crop grid lists every crop that has the same pest, including the one
                       ' shown.
                       Assert.Equal({"Bağ", "Domates"}, Column(details.dgBitki, "cBitki"))

                       ' Another crop of the pest reloads the form; it has no document.
                       DoubleClick(details.dgBitki, "cBitki", 1)
                       Assert.Equal("Domates - Mildiyö", details.lblZararli.Text)
                       Assert.Equal({"Mankoks 80 WP", "Tekmilt 80 WP"}, Column(products, "cAdi"))
                       Assert.Equal({"phytophthora.jpg"}, pictures())
                       Assert.False(details.pbDokuman.Visible)

                       ' A crop whose products are all withdrawn shows its pictures and no document.
                       Execute("Delete from tblIlac Where RuhsatAnaID=3")
                       DoubleClick(details.dgBitki, "cBitki", 0)
                       Assert.True(details.pbDokuman.Visible)
                       DoubleClick(details.dgBitki, "cBitki", 1)
                       ' The second crop now lists no products, but its picture stays, and it
                       ' still has no document.
                       Assert.Empty(Column(products, "cAdi"))
                       Assert.Equal({"phytophthora.jpg"}, pictures())
                       Assert.False(details.pbDokuman.Visible)

                       ' An empty part of the Resim list is NoImage.jpg; the navigator walks the pictures.
                       main.txtZararli.Text = "güvesi"
                       DoubleClick(Find(Of DataGridView)(main, "dgZararli"), "HastalikBilgiDataGridViewTextBoxColumn", 0)
                       ' The three-part picture list gives three rows. The empty middle part
                       ' becomes NoImage.jpg, so the rows keep their positions.
                       Assert.Equal({"tuta_absoluta.jpg", "NoImage.jpg", "tuta_absoluta2.jpg"}, pictures())
                       Assert.Equal(Path.Combine(Folder, "Documents", "domates_guvesi.pdf"), details.pbDokuman.Tag)
                       ' Moving the navigator to the second row changes the picture box's location
                       ' to that row's file.
                       Find(Of BindingNavigator)(details, "bnResim").MoveNextItem.PerformClick()
                       Assert.Equal(Path.Combine(Folder, "Images", "NoImage.jpg"), details.pbZararli.ImageLocation)

                       ' Clicking the picture enlarges it.
                       Dim picture As Image = Nothing
                       ' The answer captures the enlarged picture and closes the preview. Seen
                       ' records the caption of the dialog that was answered.
                       Using answers As New DialogAnswers(New Action(Of Form)(Sub(f)
                                                                                   picture = CType(f, CalvaTia.frmPreview).pbResim.Image
                                                                                   f.Close()
                                                                               End Sub))
                           Raise(details.pbZararli, "OnClick", EventArgs.Empty)
                           Assert.Equal({"Zararlı Önizleme"}, answers.Seen)
                       End Using
                       Assert.NotNull(picture)
                   End Sub)
    End Sub

    <Fact>
    Public Sub A_double_click_on_a_product_name_takes_it_to_the_product_tab()
        OnUiThread(Sub()
                       Dim main As CalvaTia.frmMain = StartMainPastTheNotice()
                       main.tcMain.SelectTab(1)
                       Dim details As CalvaTia.frmZararliAra = CalvaTia.My.MyProject.Forms.frmZararliAra
                       ' FindZararli loads a pest and crop into the details form directly, without
                       ' going through the grid.
                       details.FindZararli("Karaleke", "Elma")

                       ' Double-clicking the second product name switches to the product tab and
                       ' sets the name filter to that product. This leaves one row and disposes
                       ' the pest details form.
                       DoubleClick(Find(Of DataGridView)(details, "dgMuadil"), "cAdi", 1)
                       Assert.Equal(0, main.tcMain.SelectedIndex)
                       Assert.Equal("Tekmilt 80 WP", main.txtIlacAdi.Text)
                       Assert.Equal(1, main.tblIlac.Rows.Count)
                       Assert.True(details.IsDisposed)
                       Assert.Equal("Tekmilt 80 WP", CalvaTia.My.MyProject.Forms.frmIlarcAra.lblIlacAdi.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub The_pickers_fill_the_tab_that_opened_them()
        OnUiThread(Sub()
                       Dim main As CalvaTia.frmMain = StartMainPastTheNotice()
                       Dim rows As New List(Of Integer)
                       ' The picker action records the row count three times: with no filter,
                       ' after typing "ozeb" with the default starts-with match, and after
                       ' choosing the contains-match radio button. It then double-clicks the first
                       ' substance.
                       Dim pick As Action(Of Form) = Sub(f)
                                                         Dim picker As CalvaTia.frmEtkiliMaddeler = CType(f, CalvaTia.frmEtkiliMaddeler)
                                                         Dim list As DataGridView = Find(Of DataGridView)(f, "dgListe")
                                                         rows.Add(list.Rows.Count)
                                                         picker.txtAktifMadde.Text = "ozeb"
                                                         rows.Add(list.Rows.Count)
                                                         Find(Of RadioButton)(f, "rbIcinde").Checked = True
                                                         rows.Add(list.Rows.Count)
                                                         DoubleClick(list, "cMadde", 0)
                                                     End Sub
                       ' The same button opens the substance picker. The pick fills the substance
                       ' box and also sets the amount to "%80", which narrows the list to two
                       ' products.
                       Using answers As New DialogAnswers(pick)
                           Find(Of Button)(main, "btnAktifMadde").PerformClick()
                       End Using
                       ' "ozeb" starts no substance name but is inside one.
                       Assert.Equal({8, 0, 1}, rows)
                       Assert.Equal("Mancozeb", main.txtAktifMadde.Text)
                       Assert.Equal("%80", main.cbMaddeMiktari.Text)
                       Assert.Equal(2, main.tblIlac.Rows.Count)

                       main.tcMain.SelectTab(1)
                       rows.Clear()
                       ' The same picker action is reused from the pest tab's button, and the pick
                       ' fills that tab's own substance and amount boxes.
                       Using answers As New DialogAnswers(pick)
                           Find(Of Button)(main, "btnAktifMadde2").PerformClick()
                       End Using
                       Assert.Equal("Mancozeb", main.txtAktifMadde2.Text)
                       Assert.Equal("%80", main.cbMaddeMiktari2.Text)
                       Assert.Equal(3, main.tblZararli.Rows.Count)

                       ' The Latin picker is filtered with "viti" and its first row is picked. The
                       ' earlier substance filter still applies, so the single row is the combined
                       ' result.
                       Using answers As New DialogAnswers(New Action(Of Form)(Sub(f)
                                                                                   Dim list As DataGridView = Find(Of DataGridView)(f, "dgListe")
                                                                                   rows.Add(list.Rows.Count)
                                                                                   CType(f, CalvaTia.frmLatince).txtLatince.Text = "viti"
                                                                                   DoubleClick(list, "cLatince", 0)
                                                                               End Sub))
                           Find(Of Button)(main, "btnLatince").PerformClick()
                       End Using
                       Assert.Equal("PLASMOPARA VITICOLA", main.txtLatince.Text)
                       Assert.Equal(1, main.tblZararli.Rows.Count)
                   End Sub)
    End Sub

    ''' <summary>
    ''' Works a modal dialog: reads it, then presses Escape on it (or closes it when Escape does not).
    ''' </summary>
    Private Shared Function ReadAndEscape(ByVal read As Action(Of Form), ByVal escaped As List(Of Boolean)) As Action(Of Form)
        ' The closing flag is set only if the form starts to close. It records whether Escape
        ' alone began the close. Setting DialogResult afterwards ends the modal dialog either way,
        ' so a form that ignores Escape does not hang the test.
        Return Sub(f)
                   Dim closing As Boolean = False
                   AddHandler f.FormClosing, Sub() closing = True
                   read(f)
                   Raise(f, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                   escaped.Add(closing)
                   f.DialogResult = DialogResult.Cancel
               End Sub
    End Function

    <Fact>
    Public Sub The_pest_grid_links_open_the_ban_the_note_the_formulation_the_firm_and_the_label()
        OnUiThread(Sub()
                       Dim main As CalvaTia.frmMain = StartMainPastTheNotice()
                       main.tcMain.SelectTab(1)
                       Dim details As CalvaTia.frmZararliAra = CalvaTia.My.MyProject.Forms.frmZararliAra
                       Dim products As DataGridView = Find(Of DataGridView)(details, "dgMuadil")
                       Dim escaped As New List(Of Boolean), seen As New List(Of String)

                       ' Of the four products for this pest, only the first has a banned
                       ' substance.
                       details.FindZararli("Elma iç kurdu", "Elma")
                       Assert.Equal({"Klorfos 48 EC", "Delta-Star 2.5 EC", "Deltaguard 25 EC", "Kalkan 25 EC"}, Column(products, "cAdi"))
                       Assert.Equal({"Yasak", "", "", ""}, Column(products, "cYasak"))
                       ' The answers are used in the order the dialogs open: the ban form, the
                       ' formulation message box (answered OK, with its text recorded), then the
                       ' firm form.
                       Using answers As New DialogAnswers(ReadAndEscape(Sub(f)
                                                                            Dim ban As CalvaTia.frmYasak = CType(f, CalvaTia.frmYasak)
                                                                            seen.Add(ban.lblEtkiliMadde.Text)
                                                                            seen.AddRange(ban.dgYasak.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) {CStr(r.Cells("cKapsam").Value), CStr(r.Cells("cNotu").Value)}))
                                                                        End Sub, escaped),
                                                           New Action(Of Form)(Sub(f)
                                                                                   seen.Add(DialogAnswers.TextOf(f))
                                                                                   f.DialogResult = DialogResult.OK
                                                                               End Sub),
                                                           ReadAndEscape(Sub(f)
                                                                             Dim firm As CalvaTia.frmCompanyInfo = CType(f, CalvaTia.frmCompanyInfo)
                                                                             seen.AddRange({firm.lblFirma.Text, firm.lblAdres.Text, firm.lblTelefon.Text, firm.lblFaks.Text, firm.lblEmail.Text, firm.lblWeb.Text})
                                                                         End Sub, escaped))
                           ClickLink(products, "cYasak", 0)
                           ' The second row's ban cell is empty and opens no dialog. Three answers
                           ' therefore cover four clicks, and a Left of 0 shows each answer was
                           ' used.
                           ClickLink(products, "cYasak", 1)
                           ClickLink(products, "cFormulasyon", 0)
                           ClickLink(products, "cFirma", 0)
                           Assert.Equal(0, answers.Left)
                       End Using
                       Assert.Equal({"Chlorpyrifos-ethyl", "Tüm bitkiler ve zararlılar", "Bu etkili maddeyi içeren ürünlerin ruhsatları iptal edilmiş, kullanımı yasaklanmıştır.",
                                     CalvaTia.mdlMain.GetFormData("EC"),
                                     "Başkent Agro Ltd. Şti.", "İvedik OSB 1453. Sokak No:7 Yenimahalle/Ankara", "0312 555 40 40", "0312 555 40 41", "bilgi@baskentagro.example", "www.baskentagro.example"}, seen)
                       ' Both the ban form and the firm form started closing on Escape.
                       Assert.Equal({True, True}, escaped)

                       ' The firm dialog shows the firm of each row it is opened from.
                       seen.Clear()
                       ' Clicking the second row's firm link opens the firm of that row, not the
                       ' first one.
                       Using answers As New DialogAnswers(ReadAndEscape(Sub(f) seen.Add(CType(f, CalvaTia.frmCompanyInfo).lblAdres.Text), escaped))
                           ClickLink(products, "cFirma", 1)
                       End Using
                       Assert.Equal({"Atatürk Caddesi No:145 Bornova/İzmir"}, seen)

                       ' The label stays open and shows each licence it is opened for.
                       Dim label As CalvaTia.frmEtiketInfo = CalvaTia.My.MyProject.Forms.frmEtiketInfo
                       ' Each row of the label grid is joined into one string with "|", so a whole
                       ' licence row compares at once.
                       Dim rows As Func(Of String()) = Function() label.dgEtiket.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))).ToArray()
                       ' The label form is not modal. It stays visible, and each substance link
                       ' reloads the same form for that row's licence.
                       ClickLink(products, "cEtkiliMadde", 0)
                       Assert.True(label.Visible)
                       Assert.Equal({"Chlorpyrifos-ethyl", "480 g/l", "EC"}, {label.lblEtkiliMadde.Text, label.lblMaddeMiktari.Text, label.lblFormulasyon.Text})
                       Assert.Equal({"Elma|Elma iç kurdu|Cydia pomonella|150 ml/100 l su|21 gün"}, rows())
                       ClickLink(products, "cEtkiliMadde", 1)
                       Assert.Equal({"Deltamethrin", "25 g/l", "EC"}, {label.lblEtkiliMadde.Text, label.lblMaddeMiktari.Text, label.lblFormulasyon.Text})
                       Assert.Equal({"Domates|Domates güvesi|Tuta absoluta|50 ml/100 l su|3 gün", "Elma|Elma iç kurdu|Cydia pomonella|40 ml/100 l su|7 gün", "Elma|Yaprak biti|Aphis pomi|30 ml/100 l su|7 gün"}, rows())

                       ' A licence row with a note shows it under the 'Uyarı' flag.
                       details.FindZararli("Domates güvesi", "Domates")
                       Assert.Equal({"Uyarı", "Uyarı", "Uyarı"}, Column(products, "cYasak"))
                       Using answers As New DialogAnswers(DialogResult.OK)
                           ' The warning message is a fixed lead sentence, two line breaks, and
                           ' the note from the licence row.
                           ClickLink(products, "cYasak", 2)
                           Assert.Equal({"Bu etkili madde veya ilaç için aşağıdaki gibi bir uyarı bulunmaktadır." & vbCrLf & vbCrLf & "Arılara zehirlidir; çiçeklenme döneminde uygulanmamalıdır."}, answers.Seen)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub The_product_links_open_the_ban_the_firm_and_the_label_of_the_shown_product()
        OnUiThread(Sub()
                       Dim main As CalvaTia.frmMain = StartMainPastTheNotice()
                       Dim details As CalvaTia.frmIlarcAra = CalvaTia.My.MyProject.Forms.frmIlarcAra
                       Dim equivalents As DataGridView = Find(Of DataGridView)(details, "dgMuadil")
                       Dim escaped As New List(Of Boolean), seen As New List(Of String)
                       ' Here the ban answer records the number of ban rows, the formulation box
                       ' is answered OK, and the firm answer records the phone number.
                       Using answers As New DialogAnswers(ReadAndEscape(Sub(f) seen.Add(CType(f, CalvaTia.frmYasak).dgYasak.Rows.Count.ToString), escaped),
                                                           DialogResult.OK,
                                                           ReadAndEscape(Sub(f) seen.Add(CType(f, CalvaTia.frmCompanyInfo).lblTelefon.Text), escaped))
                           ClickLink(equivalents, "cYasak", 0)
                           ClickLink(equivalents, "cFormulasyon", 0)
                           ClickLink(equivalents, "cFirma", 0)
                           ' Seen holds one text per dialog: the captions of the two forms, with
                           ' the message box's text between them.
                           Assert.Equal({"Yasaklı Etkili Madde", CalvaTia.mdlMain.GetFormData("EC"), "Firma Bilgileri"}, answers.Seen)
                       End Using
                       Assert.Equal({"1", "0312 555 40 40"}, seen)

                       ' The label link and the substance link show the licence of the shown product.
                       details.FindMedicine(6)
                       Raise(Find(Of LinkLabel)(details, "llEtiket"), "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Find(Of LinkLabel)(details, "llEtiket").Links(0)))
                       Dim label As CalvaTia.frmEtiketInfo = CalvaTia.My.MyProject.Forms.frmEtiketInfo
                       Assert.True(label.Visible)
                       Assert.Equal("Mancozeb", label.lblEtkiliMadde.Text)
                       Assert.Equal(3, label.dgEtiket.Rows.Count)
                       ' After loading another product, the substance link of the second
                       ' equivalent row switches the open label form to that substance.
                       details.FindMedicine(4)
                       ClickLink(equivalents, "cEtkiliMadde", 1)
                       Assert.Equal("Imidacloprid", label.lblEtkiliMadde.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub After_the_trial_the_pest_details_mask_names_cut_the_products_to_seven_and_keep_the_document()
        ' The stored start date lies one day beyond the demo period, so the program starts with
        ' the trial over. It is written before StartMain reads it.
        My.Computer.Registry.SetValue(ProgramKey, "SD", CalvaTia.mdlMain.CreateDateFormat(Now.AddDays(-(CalvaTia.mdlMain.DemoTime + 1))))
        ' Five extra products on licence 3 with substance 3 raise this crop and pest above seven
        ' products, so the cut to seven can be seen.
        For id As Integer = 20 To 24
            Execute("INSERT INTO tblIlac (IlacID, Adi, RuhsatAnaID, EtkiliMaddeID, MaddeMiktari, FormulasyonID, FirmaID, TipiID) VALUES (" & id & ", 'Mankozan " & id & " WP', 3, 3, '%80', 3, 1, 2)")
        Next
        OnUiThread(Sub()
                       Dim main As CalvaTia.frmMain = StartMainPastTheNotice()
                       main.tcMain.SelectTab(1)
                       Dim details As CalvaTia.frmZararliAra = CalvaTia.My.MyProject.Forms.frmZararliAra
                       Dim products As DataGridView = Find(Of DataGridView)(details, "dgMuadil")
                       details.FindZararli("Mildiyö", "Bağ")

                       Assert.Equal(7, products.Rows.Count)
                       ' After the trial, the product name and the substance are shown partly
                       ' masked with "*".
                       Assert.Equal("B**ı**** 50 WP", products.Rows(0).Cells("cAdi").Value)
                       Assert.Equal("*akır oksiklorür", products.Rows(0).Cells("cEtkiliMadde").Value)
                       Assert.True(Find(Of Label)(details, "lblExpired").Visible)
                       ' After the trial, the document icon shows a message instead of opening the
                       ' document.
                       Using answers As New DialogAnswers(DialogResult.OK)
                           Raise(details.pbDokuman, "OnClick", EventArgs.Empty)
                           Assert.Equal({"Programınızın Demo süresi dolduğu için bu dökümanı göremezsiniz. Satın almak için 500 000 0000 numaradan bilgi alabilirsiniz."}, answers.Seen)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub The_documents_menu_the_help_button_and_the_document_icon_hand_their_address_to_the_desktop()
        ' In place of the desktop's handler (xdg-open), a script that writes down what it is given.
        Dim desktop As String = Path.Combine(Folder, "desktop")
        ' File.Delete does not fail when the file is missing. Clearing it first keeps lines from
        ' an earlier run out of the count.
        Dim opened As String = Path.Combine(desktop, "opened.txt")
        Directory.CreateDirectory(desktop)
        File.Delete(opened)
        ' The script appends its first argument to opened.txt. It is made executable and put first
        ' on PATH, so xdg-open finds it before the desktop's own handler.
        File.WriteAllText(Path.Combine(desktop, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & opened & """" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(desktop, "xdg-open")).WaitForExit()
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", desktop & ":" & searchPath)
        Try
            OnUiThread(Sub()
                           Dim main As CalvaTia.frmMain = StartMainPastTheNotice()
                           ' Three launches follow: the documents menu item, the help button, and
                           ' the pest document icon for the first crop's mildew entry.
                           main.tsmElma.PerformClick()
                           main.tsbYardim.PerformClick()
                           main.tcMain.SelectTab(1)
                           CalvaTia.My.MyProject.Forms.frmZararliAra.FindZararli("Mildiyö", "Bağ")
                           Raise(CalvaTia.My.MyProject.Forms.frmZararliAra.pbDokuman, "OnClick", EventArgs.Empty)
                       End Sub)
            ' The launched handlers finish after OnUiThread returns, so the test polls every 50
            ' ms, for up to 10 seconds, until three lines are written.
            Dim limit As Date = Now.AddSeconds(10)
            While (Not File.Exists(opened) OrElse File.ReadAllLines(opened).Length < 3) AndAlso Now < limit
                Threading.Thread.Sleep(50)
            End While
            ' The handlers run side by side, so their lines come in any order.
            Assert.Equal({Path.Combine(Folder, "Documents", "mildiyo.pdf"), "http://www.docs.example/downloads/CalvaTia/documents/elma_hastaliklari.pdf", "http://www.farmhelp.example/windows/demo.htm"}, File.ReadAllLines(opened).OrderBy(Function(l) l, StringComparer.Ordinal))
        Finally
            ' PATH is restored in Finally so that later tests do not run the recording script.
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
    End Sub

End Class
