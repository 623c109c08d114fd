' Searches registered plant and pest pairs and handles most of the main window's menu, toolbar and
' timer commands. FindZararliDatas builds a query from whichever filter controls are filled in,
' and refills tblZararli through the shared myAdapter. The grid double-click handlers and tab
' changes pass the current row to frmIlarcAra or frmZararliAra, which are hosted as MDI children.
' The one-shot start-up timer loads data, closes the splash, shows the database, version and
' licence figures, checks the images folder and the last update time in the registry, and finally
' enables tmrWebUyelik. The receipt commands share ShowReceipt and the tblReceteUst/tblReceteAlt
' tables.
Imports Microsoft.Win32
Imports System.Data.SqlServerCe

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Zararlı İşlemleri"

    ''' <summary>
    ''' Each filled filter appends one condition ending in "AND " after "Where ", and the trailing
    ''' keyword is trimmed at the end. For example, if only txtZararli holds X, the text becomes
    ''' "... Where Hastalik Like '%X%' AND ", and the last "AND " is removed. With no filter at all,
    ''' "Where " itself is removed, so every pair is returned. The cbGrubu2 condition is appended
    ''' last and has no trailing AND, so neither trim matches it.
    ''' </summary>
    Private Sub FindZararliDatas()
        Dim sSQL As String
        Cursor.Current = Cursors.WaitCursor
        sSQL = "SELECT tblRuhsat.Bitki, tblRuhsat.Hastalik, Bitki + ' ' + Hastalik AS HastalikBilgi " & _
                        "FROM tblRuhsat Where "

        If txtZararli.Text.Length > 0 Then
            ' The pattern is wrapped in % on both sides, so it matches the text anywhere in
            ' Hastalik.
            sSQL &= "Hastalik  Like '%" & CriteriaFilter(txtZararli.Text) & "%' AND "
        End If

        If txtAktifMadde2.Text.Length > 0 Then
            ' Only a trailing % is used here, so EtkiliMadde must start with the typed text.
            sSQL &= "EtkiliMaddeID in (Select EtkiliMaddeID from tblEtkiliMadde Where EtkiliMadde Like '" & CriteriaFilter(txtAktifMadde2.Text) & "%') AND "
        End If

        If cbBitkiTuru2.Text.Length > 0 Then
            sSQL &= " Bitki  like '%" & CriteriaFilter(cbBitkiTuru2.Text) & "%' AND "
        End If

        If cbMaddeMiktari2.Text.Length > 0 Then
            ' This is an exact comparison, with single quotes doubled so that the value stays
            ' inside the string literal.
            sSQL &= " MaddeMiktari  = '" & cbMaddeMiktari2.Text.Replace("'", "''") & "' AND "
        End If

        ' Both the text and a bound SelectedValue are required, and the value is inserted unquoted
        ' into the subquery on tblIlac.
        If cbFirma2.Text.Length > 0 And Not IsNothing(cbFirma2.SelectedValue) Then
            sSQL &= "RuhsatAnaID in (Select RuhsatAnaID from tblIlac Where FirmaID =" & cbFirma2.SelectedValue & ") AND "
        End If

        If txtLatince.Text.Length > 0 Then
            sSQL &= "Latince like '%" & txtLatince.Text.Replace("'", "''") & "%' AND "
        End If

        If cbGrubu2.Text.Length > 0 Then
            sSQL &= "RuhsatAnaID in (Select RuhsatAnaID from tblIlac Where GrubuID in (Select GrubuID from tblGrubu Where Grubu Like '%" & CriteriaFilter(cbGrubu2.Text) & "%'))"
        End If

        ' "Where " is six characters long, so this strips it when no condition was added.
        If sSQL.Substring(sSQL.Length - 6) = "Where " Then
            sSQL = sSQL.Substring(0, sSQL.Length - 6)
        End If

        ' "AND " is four characters long, and this trim removes the connector left by the last
        ' condition added.
        If sSQL.Substring(sSQL.Length - 4) = "AND " Then
            sSQL = sSQL.Substring(0, sSQL.Length - 4)
        End If

        ' Grouping on Bitki and Hastalik collapses duplicate licence rows into one row per pair,
        ' sorted the same way.
        sSQL &= " GROUP BY Bitki,Hastalik  ORDER BY Bitki, Hastalik  "

        myAdapter.SelectCommand.CommandText = sSQL
        ' Clearing first makes Fill replace the previous result rather than add to it.
        tblZararli.Clear()
        myAdapter.Fill(tblZararli)
        Cursor.Current = Cursors.Default

    End Sub

#End Region

    ''' <summary>
    ''' The guard skips double-clicks on an empty grid; otherwise the cIlacID of the current row is
    ''' handed to frmIlarcAra.FindMedicine.
    ''' </summary>
    Private Sub dgListe_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgListe.CellMouseDoubleClick
        If dgListe.CurrentRow Is Nothing Then Exit Sub
        Me.txtIlacAdi.Focus()
        frmIlarcAra.FindMedicine(dgListe("cIlacID", dgListe.CurrentRow.Index).Value)
    End Sub

    Private Sub dgZararli_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgZararli.CellMouseDoubleClick
        If dgZararli.CurrentRow Is Nothing Then Exit Sub
        Me.txtZararli.Focus()
        ' FindZararli receives Hastalik first and Bitki second, both taken from the current row.
        frmZararliAra.FindZararli(dgZararli("cHastalik", dgZararli.CurrentRow.Index).Value, dgZararli("cBitki", dgZararli.CurrentRow.Index).Value)
    End Sub

    Private Sub btnAktifMadde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAktifMadde.Click
        ' The same dialog is opened with Kaynak "Ilac" here and "Zararli" from
        ' btnAktifMadde2_Click, set before ShowDialog so the dialog sees it.
        frmEtkiliMaddeler.Kaynak = "Ilac"
        frmEtkiliMaddeler.txtAktifMadde.Focus()
        frmEtkiliMaddeler.ShowDialog()
    End Sub

    Private Sub tcMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcMain.SelectedIndexChanged

        Cursor.Current = Cursors.WaitCursor
        ' Every open MDI child is closed first, so only the search form that belongs to the
        ' selected tab stays visible.
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        ' Any tab not named tpIlac takes the pest branch.
        If Me.tcMain.SelectedTab.Name = "tpIlac" Then
            frmIlarcAra.MdiParent = Me
            frmIlarcAra.Show()
            txtIlacAdi.Focus()
            ' The row-count check keeps the CurrentRow lookup away from an empty grid.
            If tblIlac.Rows.Count > 0 Then
                frmIlarcAra.FindMedicine(dgListe("cIlacID", dgListe.CurrentRow.Index).Value)
            End If
        Else
            frmZararliAra.MdiParent = Me
            frmZararliAra.Show()
            txtZararli.Focus()
            If tblZararli.Rows.Count > 0 Then
                frmZararliAra.FindZararli(dgZararli("cHastalik", dgZararli.CurrentRow.Index).Value, dgZararli("cBitki", dgZararli.CurrentRow.Index).Value)
            End If
        End If
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btnLatince_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLatince.Click
        frmLatince.txtLatince.Focus()
        frmLatince.ShowDialog()
    End Sub

    Private Sub tmrInitalize_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrInitalize.Tick
        ' The timer is disabled at once, so this start-up work runs a single time.
        Me.tmrInitalize.Enabled = False
        FillDatas()
        ' DoEvents lets pending messages run after FillDatas, before the splash form closes.
        My.Application.DoEvents()
        frmSplash.Close()
        Me.Enabled = True
        Dim oCmd As New SqlCeCommand("Select DatabaseVersion from tblSystem", sConBag)
        ' The first column of the first row of tblSystem is shown after "D.", and ExecuteScalar
        ' must return a value for ToString to succeed.
        Me.tssDatabase.Text = "D." & oCmd.ExecuteScalar.ToString

        Dim CurrentVersion As System.Version = My.Application.Info.Version
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Version", CurrentVersion.Revision.ToString, RegistryValueKind.String)

        Me.tssVersion.Text = String.Format("Versiyon {0}", My.Application.Info.Version.ToString)

        Dim mFiles() As String

        If LicenceStatus.Licenced Then
            ' Licensed copies count down from 365 days (UsedDays 300 shows 65), and unlicensed
            ' copies count down from 100 uses of Counter.
            Me.tssLisans.Text = String.Format("Kalan lisans süreniz {0} gündür.", 365 - LicenceStatus.UsedDays)
        Else
            Me.tssLisans.Text = String.Format("{0} deneme kullanımınız kalmıştır.", 100 - LicenceStatus.Counter)
        End If

        Me.tssKurum.Text = UserInfo.KurumAdi
        Me.tspLisans.Maximum = IIf(LicenceStatus.Licenced, 365, 100)
        ' Raising Maximum to UsedDays keeps the Value set below within range; for example, 400
        ' used days gives a maximum of 400.
        If LicenceStatus.UsedDays > 365 Then
            Me.tspLisans.Maximum = LicenceStatus.UsedDays
        End If

        ' An expired licence fills the bar to 365 or 100; otherwise the bar shows UsedDays.
        Me.tspLisans.Value = IIf(LicenceStatus.Expired, IIf(LicenceStatus.Licenced, 365, 100), LicenceStatus.UsedDays)

        ' The status dialog opens when the copy is unlicensed or expired, and for a licensed copy
        ' once UsedDays reaches 265 (365 <= 100 + 265). At 264 days it does not open.
        If Not LicenceStatus.Licenced Or LicenceStatus.Expired Then
            frmDemoStatus.ShowDialog()
        ElseIf LicenceStatus.Licenced Then
            If 365 <= (100 + LicenceStatus.UsedDays) Then
                frmDemoStatus.ShowDialog()
            End If
        End If

        ' The same notice is shown when the Images folder is missing and when it holds no files,
        ' since GetUpperBound(0) is -1 for an empty array.
        If IO.Directory.Exists(Application.StartupPath & "\Images") Then
            mFiles = IO.Directory.GetFiles(Application.StartupPath & "\Images")
            If mFiles.GetUpperBound(0) = -1 Then
                MessageBox.Show("Hastalık ve zararlı resimleri yüklenmemiş. CalvaTia'nın güncelleme yapması gerekmektedir. Güvenlik duvarı uyarılarına 'izin ver' demelisiniz.", "CalvaTia Güncelleme", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Hastalık ve zararlı resimleri yüklenmemiş. CalvaTia'nın güncelleme yapması gerekmektedir. Güvenlik duvarı uyarılarına 'izin ver' demelisiniz.", "CalvaTia Güncelleme", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' A missing value reads as "" and takes the first-run branch below.
        Dim mLastUpdateCheck As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "LastUpdate", "")
        If IsNothing(mLastUpdateCheck) Or mLastUpdateCheck = "" Then
            ' The timestamp is written before the prompt, so declining the prompt still postpones
            ' the next check.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "LastUpdate", Now)
            If frmSetup.ShowDialog = Windows.Forms.DialogResult.Yes Then updateProgram()
        ElseIf DateDiff(DateInterval.Day, CDate(mLastUpdateCheck), Now) >= 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "LastUpdate", Now)
            If frmSetup.ShowDialog = Windows.Forms.DialogResult.Yes Then updateProgram()
        End If

        ' The web membership invitation comes once the start-up work is done.
        Me.tmrWebUyelik.Enabled = True

    End Sub

    Public Sub updateProgram()
        ' On Yes, Update.exe is started and End then stops the process at once, without running
        ' the usual form-closing events.
        If MsgBox("CalvaTia © 2014 Yazılımın yeni bir sürümünü tespit etti ve indirdi. Bu güncellemeyi şimdi yükleme ister misiniz?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "CalvaTia © 2014 Güncelleme Onay") = MsgBoxResult.Yes Then
            ' Update.exe finds its own files beside it only when its path has this system's separator.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "Update.exe"), AppWinStyle.NormalFocus)
            End
        End If
    End Sub

    Private Sub CalvaTia2009HakkındaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalvaTia2009HakkındaToolStripMenuItem.Click
        frmHakkinda.Show()
    End Sub

    Private Sub btnAktifMadde2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAktifMadde2.Click
        frmEtkiliMaddeler.Kaynak = "Zararli"
        frmEtkiliMaddeler.txtAktifMadde.Focus()
        frmEtkiliMaddeler.ShowDialog()
    End Sub

    Private Sub LisansNumarasıKayıdıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisansNumarasıKayıdıToolStripMenuItem.Click
        frmRegister.ShowDialog()
    End Sub

    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This does nothing unless blnNewUpdates is True; otherwise it offers the same
        ' install-and-exit prompt as updateProgram.
        If blnNewUpdates = False Then Exit Sub
        If MsgBox("CalvaTia © 2013 Yazılımın yeni bir sürümünü tespit etti ve indirdi. Bu güncellemeyi şimdi yükleme ister misiniz?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "CalvaTia © 2013 Güncelleme Onay") = MsgBoxResult.Yes Then
            Shell(My.Application.Info.DirectoryPath & "\Update.exe", AppWinStyle.NormalFocus)
            End
        End If
    End Sub

    Private Sub tsbGorusler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGorusler.Click
        frmSendMail.Show(Me)
    End Sub

    Private Sub tsbHakkinda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHakkinda.Click
        frmHakkinda.Show(Me)
    End Sub

    Private Sub GörüşVeÖnerilerinizToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GörüşVeÖnerilerinizToolStripMenuItem.Click
        frmSendMail.Show(Me)
    End Sub

    Private Sub ProgramdanÇıkışToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramdanÇıkışToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub İlaçBilgisindenAraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles İlaçBilgisindenAraToolStripMenuItem.Click
        ' Changing the selected tab raises tcMain_SelectedIndexChanged, which swaps the MDI search
        ' form; the event is raised only when the index actually changes.
        Me.tcMain.SelectTab(0)
    End Sub

    Private Sub ZararlıBilgisindenAraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZararlıBilgisindenAraToolStripMenuItem.Click
        Me.tcMain.SelectTab(1)
    End Sub

    Private Sub tsbReceteYazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowReceipt()
    End Sub

    ''' <summary>
    ''' An empty tblReceteUst stops here with a warning. When UserInfo.IlID is 0, frmIletisim is
    ''' offered with Closable False. frmRecete is shown whether or not that offer is accepted.
    ''' </summary>
    Private Sub ShowReceipt()
        If tblReceteUst.Rows.Count = 0 Then
            MsgBox("Reçete boş. Önce Zararlıdan Ara penceresinden ilaçları reçeteye ekleyiniz.", MsgBoxStyle.Exclamation)
        Else
            If UserInfo.IlID = 0 Then
                If MsgBox("Reçete için gerekli olan il/ilçe bilginiz girilmemiş bu bilgileri şimdi düzenlemek istermisiniz?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Kayı Düzenle") = MsgBoxResult.Yes Then
                    frmIletisim.Closable = False
                    frmIletisim.ShowDialog()
                End If
            End If
            frmRecete.Show()
        End If
    End Sub

    Private Sub ReçeteYazdırToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReçeteYazdırToolStripMenuItem.Click
        ShowReceipt()
    End Sub

    Private Sub tsbBilgiGonder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBilgiGonder.Click
        frmBilgiGonder.Show(Me)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        frmUpdate.Show(Me)
    End Sub

    Private Sub tsmCheckUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCheckUpdates.Click
        frmUpdate.Show(Me)
    End Sub

    Private Sub tsmResimveBilgi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmResimveBilgi.Click
        frmBilgiGonder.Show(Me)
    End Sub

    Private Sub bsIlac_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsIlac.PositionChanged
        ' The display is 1-based; Position 0 of 12 rows shows "1 / 12", and an empty list shows "0
        ' / 0" because Position is -1.
        lblIlacSayac.Text = (Me.bsIlac.Position + 1).ToString & " / " & Me.tblIlac.Rows.Count.ToString
    End Sub

    Private Sub bsZararli_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsZararli.PositionChanged
        Me.lblZararliSayac.Text = (Me.bsZararli.Position + 1).ToString & " / " & Me.tblZararli.Rows.Count.ToString
    End Sub

    Private Sub FirmaVeYetkiBilgilerimToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirmaVeYetkiBilgilerimToolStripMenuItem.Click
        ' Here the dialog is opened with Closable True, unlike the False used when ShowReceipt
        ' asks for the il/ilçe details.
        frmIletisim.Closable = True
        frmIletisim.ShowDialog()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        frmSurumGecmisi.Show(Me)
    End Sub

    Private Sub tsbUreticiSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUreticiSec.Click
        ' An existing producer is named from the AdiSoyadi column of row 0. Answering Yes clears
        ' both receipt tables before frmUretici opens, and No leaves the receipt untouched.
        If tblReceteUst.Rows.Count > 0 Then
            If MsgBox("Şu an reçete için " & tblReceteUst.Rows(0).Item("AdiSoyadi").ToString & " üreticisi seçili durumda. Devam ederseni bu üretici temizlenip yeni bir üretici belirleyeceksiniz. Devam etmek istiyor musunuz?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                Me.tblReceteAlt.Clear()
                Me.tblReceteUst.Clear()
            Else
                Exit Sub
            End If
        End If
        frmUretici.Show()
    End Sub

    Private Sub tsmReceteYazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmReceteYazdir.Click
        ShowReceipt()
    End Sub

    Private Sub tsmReceteRaporu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmReceteRaporu.Click
        frmReceteRaporu.Show(Me)
    End Sub

    Private Sub tsddDokumanlar_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsddDokumanlar.DropDownItemClicked
        Dim mDoc As New Process
        ' The clicked item's Tag supplies the file name to start.
        mDoc.StartInfo.FileName = e.ClickedItem.Tag
        mDoc.StartInfo.CreateNoWindow = True
        StartWithDesktop(mDoc)
    End Sub

    Private Sub LisansSatınAlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisansSatınAlToolStripMenuItem.Click
        frmMailOrder.Show(Me)
    End Sub

    Private Sub YedekleYedektenGeriYükleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YedekleYedektenGeriYükleToolStripMenuItem.Click
        frmBackupDatabase.Show(Me)
    End Sub

    Private Sub tsbYardim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbYardim.Click
        Dim mDoc As New Process
        mDoc.StartInfo.FileName = "http://www.farmhelp.example/windows/demo.htm"
        mDoc.StartInfo.CreateNoWindow = True
        StartWithDesktop(mDoc)
    End Sub

    Private Sub tssVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssVersion.Click
        frmSurumGecmisi.Show(Me)
    End Sub

    Private Sub tmrWebUyelik_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrWebUyelik.Tick
        ' The timer is disabled first, so the check runs once per start.
        Me.tmrWebUyelik.Enabled = False
        Dim mWebRegisterAttemp As Byte = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "WebRegisterAttemp", 0)
        Dim mWebRegisterComplete As Boolean = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "WebRegisterOK", False)
        ' The attempt counter defaults to 0 and is increased before the dialog opens, so the
        ' dialog appears at most four times (counts 0 to 3) until WebRegisterOK becomes True.
        If Not mWebRegisterComplete And mWebRegisterAttemp < 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "WebRegisterAttemp", mWebRegisterAttemp + 1)
            frmWebRegister.ShowDialog()
        End If
    End Sub

    Private Sub dgListe_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgListe.CellContentClick

    End Sub
End Class
