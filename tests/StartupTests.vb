''' <summary>
''' The main program's start-up and closing, through frmMain as the program shows it.
''' </summary>
Public Class StartupTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test starts from an emptied CalvaTia
    ''' registry key and a fresh copy of the sample database, and Support turns off parallel runs so
    ''' tests never share them.
    ''' </summary>
    Public Sub New()
        ResetRegistry()
        ' ResetDatabase closes the shared connection before copying over the database file and
        ' opens it again afterwards, so the helpers Execute and Scalar work from here on.
        ResetDatabase()
        ' The daily update question and the membership invitation have their own tests.
        My.Computer.Registry.SetValue(ProgramKey, "LastUpdate", Now)
        ' SetValue recreates the key that ResetRegistry deleted, so these two values are the only
        ' program state a test starts with besides what it writes itself.
        My.Computer.Registry.SetValue(ProgramKey, "WebRegisterOK", True)
    End Sub

    ''' <summary>
    ''' The status strip's string indexer looks the item up by name; an unknown name gives Nothing,
    ''' and reading Text then throws.
    ''' </summary>
    Private Shared Function StatusText(ByVal main As CalvaTia.frmMain, ByVal name As String) As String
        Return main.ssMain.Items(name).Text
    End Function

    <Fact>
    Public Sub Opens_the_main_window_with_the_lists_the_eighth_product_and_the_status_bar()
        ' Without the pictures the start asks for an update.
        Directory.Move(Path.Combine(Folder, "Images"), Path.Combine(Folder, "Images.away"))
        ' The Finally moves the folder back even when an assertion fails, so the later tests find
        ' the pictures in place.
        Try
            OnUiThread(Sub()
                           ' Dialogs are answered in the order they open: the first, the one
                           ' titled Lisans Durumu in the next test, is cancelled, and the second,
                           ' the missing-pictures notice read as Seen(1), gets OK.
                           Using answers As New DialogAnswers(DialogResult.Cancel, DialogResult.OK)
                               ' StartMain returns only once tmrWebUyelik is enabled, so every
                               ' check below sees the finished start-up work.
                               Dim main As CalvaTia.frmMain = StartMain()

                               ' The registry reset makes this a first run, so the trial notice
                               ' and the update notice are checked in one array comparison, and a
                               ' failure shows both texts.
                               Assert.Equal({"Programın deneme sürümünü kullanıyorsunuz. Deneme sürenizin bitmesine 20 gün kalmıştır.", "Hastalık ve zararlı resimleri yüklenmemiş. CalvaTia'nın güncelleme yapması gerekmektedir. Güvenlik duvarı uyarılarına 'izin ver' demelisiniz."},
                                            {CalvaTia.My.MyProject.Forms.frmDemoStatus.lblDurum.Text, answers.Seen(1)})
                               Assert.True(main.Enabled)
                               Assert.Equal(12, main.tblIlac.Rows.Count)
                               Assert.Equal(14, main.tblZararli.Rows.Count)
                               Assert.Equal("Klorfos 48 EC", CalvaTia.My.MyProject.Forms.frmIlarcAra.lblIlacAdi.Text)
                               Assert.Equal("Chlorpyrifos-ethyl 480 g/l", CalvaTia.My.MyProject.Forms.frmIlarcAra.lblAktifMadde.Text)
                               Assert.Equal("D.1", main.tssDatabase.Text)
                               Assert.Equal("Versiyon " & GetType(CalvaTia.frmMain).Assembly.GetName.Version.ToString, StatusText(main, "tssVersion"))
                               Assert.Equal("99 deneme kullanımınız kalmıştır.", StatusText(main, "tssLisans"))
                               ' A single start after an emptied registry leaves the counter at 1;
                               ' GetValue returns it as a string, with "" if it is missing.
                               Assert.Equal("1", My.Computer.Registry.GetValue(ProgramKey, "Counter", ""))
                               ' The start-up adds the executable to the firewall's authorised
                               ' list, with its path followed by ":*:Enabled:".
                               Assert.StartsWith(Application.ExecutablePath & ":*:Enabled:", My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SharedAccess\Parameters\FirewallPolicy\StandardProfile\AuthorizedApplications\List", Application.ExecutablePath, ""))
                           End Using
                       End Sub)
        Finally
            Directory.Move(Path.Combine(Folder, "Images.away"), Path.Combine(Folder, "Images"))
        End Try
    End Sub

    <Fact>
    Public Sub Shows_the_institution_and_no_notice_when_the_pictures_are_there()
        ' The institution is written before the start, so the status bar reads it while starting.
        My.Computer.Registry.SetValue(ProgramKey, "FirmaAdi", "Kozan Ziraat Odası")
        OnUiThread(Sub()
                       ' Only one answer is queued: if a second dialog opened, Seen would also
                       ' hold its text and "(unexpected)", and the check below would fail.
                       Using answers As New DialogAnswers(DialogResult.Cancel)
                           Dim main As CalvaTia.frmMain = StartMain()
                           ' The pause lets the 50 ms dialog timer notice any later dialog before
                           ' Seen is checked.
                           Pump(200)
                           Assert.Equal({"Lisans Durumu"}, answers.Seen)
                           Assert.Equal("Kozan Ziraat Odası", StatusText(main, "tssKurum"))
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub After_the_trial_names_are_masked_and_equivalents_cut_to_seven()
        ' A start date one day past DemoTime, in the program's own date format, puts the trial in
        ' its expired state.
        My.Computer.Registry.SetValue(ProgramKey, "SD", CalvaTia.mdlMain.CreateDateFormat(Now.AddDays(-(CalvaTia.mdlMain.DemoTime + 1))))
        ' Eight added products share licence 6 and active ingredient 6, giving more equivalents
        ' than the seven that the expired view keeps.
        For id As Integer = 20 To 27
            Execute("INSERT INTO tblIlac (IlacID, Adi, RuhsatAnaID, EtkiliMaddeID, MaddeMiktari, FormulasyonID, FirmaID, TipiID) VALUES (" & id & ", 'Klorsan " & id & " EC', 6, 6, '480 g/l', 1, 1, 1)")
        Next
        OnUiThread(Sub()
                       Using answers As New DialogAnswers(DialogResult.Cancel)
                           Dim main As CalvaTia.frmMain = StartMain()
                           Dim details As CalvaTia.frmIlarcAra = CalvaTia.My.MyProject.Forms.frmIlarcAra
                           Dim equivalents As DataGridView = CType(details.Controls.Find("dgMuadil", True)(0), DataGridView)

                           Assert.StartsWith("Deneme süreniz dolmuştur.", CalvaTia.My.MyProject.Forms.frmDemoStatus.lblDurum.Text)
                           Assert.Equal("*hlorpyrifos-ethyl 480 g/l", details.lblAktifMadde.Text)
                           Assert.Equal(7, equivalents.Rows.Count)
                           ' Everything after the first letter of the first word is masked:
                           ' Klorfos has seven letters, so it becomes K plus six stars, and the
                           ' rest of the name stays.
                           Assert.Equal("K****** 48 EC", equivalents.Rows(0).Cells("cAdi").Value)
                           Assert.True(details.Controls.Find("lblExpired", True)(0).Visible)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub The_toolbar_and_menu_items_open_their_forms()
        OnUiThread(Sub()
                       Using answers As New DialogAnswers(DialogResult.Cancel, DialogResult.Cancel)
                           Dim main As CalvaTia.frmMain = StartMain()
                           ' Each entry holds the item's name, the form it opens and, optionally,
                           ' how to close it; for a two-element entry Last is the form name, so
                           ' Case Else closes that form directly.
                           For Each item As String() In {({"tsbGorusler", "frmSendMail"}), ({"GörüşVeÖnerilerinizToolStripMenuItem", "frmSendMail"}),
                                                        ({"tsbBilgiGonder", "frmBilgiGonder"}), ({"tsmResimveBilgi", "frmBilgiGonder"}),
                                                        ({"tsbHakkinda", "frmHakkinda", "Kapat"}), ({"CalvaTia2009HakkındaToolStripMenuItem", "frmHakkinda", "Escape"}),
                                                        ({"ToolStripButton1", "frmSurumGecmisi", "Escape"}), ({"tssVersion", "frmSurumGecmisi", "Kapat"}),
                                                        ({"LisansSatınAlToolStripMenuItem", "frmMailOrder"})}
                               ClickItem(main, item(0))
                               ' Single throws if no form or more than one form with that name is
                               ' open.
                               Dim opened As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = item(1))
                               Assert.True(opened.Visible, item(0))
                               ' About and the version history close as their user closes them.
                               Select Case item.Last
                                   Case "Kapat" : Find(Of Button)(opened, "btnKapat").PerformClick()
                                   ' Raise calls the form's protected ProcessDialogKey through
                                   ' reflection, as a pressed Escape key would.
                                   Case "Escape" : Raise(opened, "ProcessDialogKey", Keys.Escape)
                                   Case Else : opened.Close()
                               End Select
                               ' The pause lets the close take effect before its visibility is
                               ' checked.
                               Pump(100)
                               Assert.False(opened.Visible, item(0))
                           Next
                           ' This item opens a modal dialog; its title is recorded and it takes
                           ' the second Cancel queued above.
                           ClickItem(main, "FirmaVeYetkiBilgilerimToolStripMenuItem")
                           Assert.Equal("İletişim Bilgileriniz", answers.Seen.Last)

                           ClickItem(main, "ZararlıBilgisindenAraToolStripMenuItem")
                           Assert.True(CalvaTia.My.MyProject.Forms.frmZararliAra.Visible)
                           ClickItem(main, "İlaçBilgisindenAraToolStripMenuItem")
                           Assert.True(CalvaTia.My.MyProject.Forms.frmIlarcAra.Visible)

                           ClickItem(main, "tsbHakkinda")
                           With CalvaTia.My.MyProject.Forms.frmHakkinda
                               Assert.Equal({"CalvaTia", "Versiyon 1.0.0.5", "CalvaTia © 2014"}, {.lblBaslik.Text, .lblVersion.Text, .lblCopyright.Text})
                               Assert.StartsWith("İnteraktif Zirai İlaç Bilgi Kaynağı", .lblAciklama.Text)
                           End With
                           ' The database version changes only now, after the main form showed
                           ' D.1, so the version history must read it when it opens.
                           Execute("Update tblSystem Set DatabaseVersion=2")
                           ClickItem(main, "ToolStripButton1")
                           With CalvaTia.My.MyProject.Forms.frmSurumGecmisi
                               Assert.Equal({"Program versiyonu : 1.0.0.5", "Veritabanı versiyonu : D.2"}, {.lblVersion.Text, .lblDatabase.Text})
                           End With
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub Closing_asks_and_after_yes_compacts_the_database()
        Dim database As String = Path.Combine(Folder, "Data/Database.dat")
        ' Two hundred rows of 4000 characters, about 1.6 MB as nvarchar, are dropped again,
        ' leaving free space in the file that only compaction gives back.
        Execute("CREATE TABLE tblBos (Veri nvarchar(4000))")
        For i As Integer = 1 To 200
            Execute("INSERT INTO tblBos VALUES ('" & New String("x"c, 4000) & "')")
        Next
        Execute("DROP TABLE tblBos")
        ' The size is measured while the file still holds that free space, before the program
        ' starts.
        Dim before As Long = New FileInfo(database).Length
        OnUiThread(Sub()
                       Using answers As New DialogAnswers(DialogResult.Cancel)
                           Dim main As CalvaTia.frmMain = StartMain()
                           ' The answer is queued after the start, so the licence dialog takes the
                           ' constructor's Cancel and the closing question takes this No.
                           answers.Add(DialogResult.No)
                           main.Close()
                           ' Answering No cancels the close, so the window stays open.
                           Assert.True(main.Visible)
                           answers.Add(DialogResult.Yes)
                           ' The exit menu item asks the same question; Yes lets the program close
                           ' and compact the database.
                           ClickItem(main, "ProgramdanÇıkışToolStripMenuItem")
                           Assert.Equal("Programdan çıkmak istediğinize emin misiniz?", answers.Seen.Last)
                           Assert.True(CalvaTia.My.MyProject.Forms.frmWait.Visible)
                       End Using
                   End Sub)
        ' OnUiThread has returned and disposed all forms here, and the shared connection must be
        ' closed by then.
        Assert.Equal(ConnectionState.Closed, CalvaTia.mdlMain.sConBag.State)
        ' The compacted file must be less than half of its earlier size.
        Assert.True(New FileInfo(database).Length < before / 2)
    End Sub

End Class
