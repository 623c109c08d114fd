' Fills lookup lists for two search tabs of the main MDI form and re-runs the tblIlac search
' whenever a filter on the first tab changes. Load runs the start-up checks, shows frmIlarcAra as
' an MDI child and the splash, then disables the form and leaves the rest of start-up to
' tmrInitalize. FillDatas loads each lookup DataTable from sConBag through two shared adapters
' whose CommandText is swapped before every Fill. Filter edits reach FindIlacDatas through
' Ilac_TextChanged, leaving an EtkiliMadde box reloads its MaddeMiktari combo, and closing asks
' first, then closes sConBag and calls CompactAndRepairDatabase.
Imports System.Data.SqlServerCe
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private WithEvents tssLisans As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tssKurum As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' Both adapters start with empty command text on the shared connection, so CommandText must be
    ''' set before each Fill; myAdapter also carries the search query and its parameters.
    ''' </summary>
    Dim myAdapter As New SqlCeDataAdapter("", sConBag)
    Dim myAdapter2 As New SqlCeDataAdapter("", sConBag)
    ''' <summary>
    ''' Stays True until FillDatas has filled every lookup table.
    ''' </summary>
    Private blnLoadMode As Boolean = True

#Region "Form et Yükleme ve Yapılan İşlemler"

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Answering No cancels the close and keeps the form open.
        If MsgBox("Programdan çıkmak istediğinize emin misiniz?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "CalvaTia © 2013") = MsgBoxResult.No Then
            e.Cancel = True
            Exit Sub
        End If
        ' The connection is closed before CompactAndRepairDatabase runs.
        sConBag.Close()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        tssVersion.Text = My.Application.Info.Title & " Kapanırken Lütfen Bekleyiniz... "

        frmWait.Show()
        Me.Enabled = False
        ' Lets frmWait and the disabled form paint before the blocking compaction call.
        System.Windows.Forms.Application.DoEvents()

        CompactAndRepairDatabase()
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = My.Application.Info.Title & " - İnteraktif Zirai İlaç Bilgi Kaynağı"
        WriteFirewall()
        mdlMain.Main()

        frmIlarcAra.MdiParent = Me
        frmIlarcAra.Show()
        txtIlacAdi.Focus()
        mdlMain.CheckLicence()
        frmSplash.Show()
        frmSplash.lblStatus.Text = "Lisans kontrolü yapılıyor.."
        mdlMain.CheckInfoPeriot()

        Application.DoEvents()
        ' The Tick of tmrInitalize can only run after Load returns, so the form can appear before
        ' further start-up work.
        Me.Enabled = False
        tmrInitalize.Enabled = True

    End Sub

#End Region

    Private Sub FillDatas()

        frmSplash.lblStatus.Text = "Bitkiler Okunuyor.."
        ' Each DoEvents lets the splash label repaint between queries.
        System.Windows.Forms.Application.DoEvents()
        myAdapter.SelectCommand.CommandText = "Select Bitki from tblRuhsat Group by Bitki Order by Bitki"
        myAdapter.Fill(tblBitki)
        cbBitkiTuru.Text = ""

        ' The second tab gets its own copy of each list, filled with the same query into the *2
        ' tables.
        myAdapter2.SelectCommand.CommandText = "Select Bitki from tblRuhsat Group by Bitki Order by Bitki"
        myAdapter2.Fill(tblBitki2)
        cbBitkiTuru2.Text = ""

        frmSplash.lblStatus.Text = "Bitkilerde Hastalıklar Okunuyor.."
        System.Windows.Forms.Application.DoEvents()
        ' HastalikBilgi joins the two columns with a space, so Bitki "A" and Hastalik "B" give "A
        ' B".
        myAdapter.SelectCommand.CommandText = "SELECT Bitki, Hastalik, Bitki + ' ' + Hastalik AS HastalikBilgi FROM tblRuhsat  GROUP BY Bitki,Hastalik  ORDER BY Bitki, Hastalik "
        myAdapter.Fill(tblZararli)
        cbBitkiTuru.Text = ""

        frmSplash.lblStatus.Text = "Üretici Firmalar Okunuyor.."
        System.Windows.Forms.Application.DoEvents()
        myAdapter.SelectCommand.CommandText = "Select FirmaID,Firma from tblFirma Order by Firma"
        myAdapter.Fill(tblFirma)
        Application.DoEvents()
        cbFirma.Text = ""

        myAdapter2.SelectCommand.CommandText = "Select FirmaID,Firma from tblFirma Order by Firma"
        myAdapter2.Fill(tblFirma2)
        cbFirma2.Text = ""

        frmSplash.lblStatus.Text = "İlaç Grupları Okunuyor.."
        System.Windows.Forms.Application.DoEvents()
        myAdapter.SelectCommand.CommandText = "Select GrubuID, Grubu from tblGrubu Order by Grubu"
        myAdapter.Fill(tblGrubu)
        Application.DoEvents()
        cbGrubu.Text = ""

        myAdapter2.SelectCommand.CommandText = "Select GrubuID, Grubu from tblGrubu Order by Grubu"
        myAdapter2.Fill(tblGrubu2)
        cbGrubu2.Text = ""


        blnLoadMode = False
        ' CShort throws if the cIlacID cell at row index 7 is null or outside the Short range.
        frmIlarcAra.FindMedicine(CShort(dgListe.Item("cIlacID", 7).Value))

    End Sub

    Sub New()

        ' Bu çağrı Windows Form Tasarımcısında gereklidir.
        InitializeComponent()

        ' InitializeComponent yönteminin çağrısından sonra tüm başlatmaları ekleyin.
        BindControlsToAdress(tpIlac)
        BindControlsToAdress(tpZararli)

    End Sub

    Friend Sub txtAktifMadde_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAktifMadde.LostFocus

        Try
            Cursor.Current = Cursors.WaitCursor

            ' Matches EtkiliMadde exactly, unlike the prefix LIKE in FindIlacDatas, and GROUP BY
            ' gives each MaddeMiktari once.
            Dim mySqlCommand As New SqlCeCommand("Select MaddeMiktari from tblRuhsat inner join tblEtkiliMadde On tblRuhsat.EtkiliMaddeID=tblEtkiliMadde.EtkiliMaddeID Where EtkiliMadde =@EtkiliMadde Group by MaddeMiktari", sConBag)
            mySqlCommand.Parameters.AddWithValue("@EtkiliMadde", txtAktifMadde.Text)
            Dim dr As SqlCeDataReader = mySqlCommand.ExecuteReader
            Dim dt As New DataTable
            dt.Load(dr)

            ' The new DataTable replaces the combo's list, and clearing Text leaves no amount
            ' chosen.
            cbMaddeMiktari.DataSource = dt
            cbMaddeMiktari.DisplayMember = "MaddeMiktari"
            cbMaddeMiktari.Text = ""

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ' Any failure is shown in a message box after the cursor is reset, and the combo keeps
            ' its earlier list.
            MsgBox(ex.Message)
        End Try

    End Sub

    Friend Sub txtAktifMadde2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAktifMadde2.LostFocus

        Try
            Cursor.Current = Cursors.WaitCursor

            ' Same lookup as txtAktifMadde_LostFocus, feeding the second tab's combo.
            Dim mySqlCommand As New SqlCeCommand("Select MaddeMiktari from tblRuhsat inner join tblEtkiliMadde On tblRuhsat.EtkiliMaddeID=tblEtkiliMadde.EtkiliMaddeID Where EtkiliMadde =@EtkiliMadde Group by MaddeMiktari", sConBag)
            mySqlCommand.Parameters.AddWithValue("@EtkiliMadde", txtAktifMadde2.Text)
            Dim dr As SqlCeDataReader = mySqlCommand.ExecuteReader
            Dim dt As New DataTable
            dt.Load(dr)

            cbMaddeMiktari2.DataSource = dt
            cbMaddeMiktari2.DisplayMember = "MaddeMiktari"
            cbMaddeMiktari2.Text = ""

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

#Region "Arama Nesneleri"

    Private Sub Ilac_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cbGrubu.TextChanged, cbBitkiTuru.TextChanged, txtIlacAdi.TextChanged, cbFirma.TextChanged, _
            txtAktifMadde.TextChanged, cbMaddeMiktari.TextChanged, _
            cbGrubu.SelectedIndexChanged, cbBitkiTuru.SelectedIndexChanged, cbFirma.SelectedIndexChanged, cbMaddeMiktari.SelectedIndexChanged

        ' Runs on every keystroke and every combo selection, so the tblIlac results always follow
        ' the current filters.
        FindIlacDatas()

    End Sub

    Private Sub Zararli_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cbGrubu2.TextChanged, cbBitkiTuru2.TextChanged, cbFirma2.TextChanged, _
            txtZararli.TextChanged, txtAktifMadde2.TextChanged, txtLatince.TextChanged, cbMaddeMiktari2.TextChanged, _
            cbGrubu2.SelectedIndexChanged, cbBitkiTuru2.SelectedIndexChanged, cbFirma2.SelectedIndexChanged, cbMaddeMiktari2.SelectedIndexChanged

        ' Same per-edit behaviour for the second tab's filters.
        FindZararliDatas()

    End Sub

    Private Sub FindIlacDatas()

        Cursor.Current = Cursors.WaitCursor
        ' Every active filter appends a condition ending in "AND ", except the GrubuID condition,
        ' which ends with a space.
        Dim strSearchCriteria As String = "SELECT tblIlac.IlacID,Adi From tblIlac Where "
        If txtIlacAdi.Text.Length > 0 Then strSearchCriteria &= "Adi  Like '" & CriteriaFilter(txtIlacAdi.Text) & "%' AND "
        If txtAktifMadde.Text.Length > 0 Then strSearchCriteria &= "EtkiliMaddeID in (Select EtkiliMaddeID from tblEtkiliMadde Where EtkiliMadde Like '" & CriteriaFilter(txtAktifMadde.Text) & "%') AND "
        If cbBitkiTuru.Text.Length > 0 Then strSearchCriteria &= "RuhsatAnaID in (Select RuhsatAnaID FROM tblRuhsat Where Bitki like '" & CriteriaFilter(cbBitkiTuru.Text) & "%') AND "
        If cbMaddeMiktari.Text.Length > 0 Then strSearchCriteria &= "RuhsatAnaID in (Select RuhsatAnaID FROM tblRuhsat Where MaddeMiktari = @MaddeMiktari) AND "
        If cbFirma.Text.Length > 0 And Not IsNothing(cbFirma.SelectedValue) Then strSearchCriteria &= "FirmaID =" & cbFirma.SelectedValue & " AND "
        If cbGrubu.Text.Length > 0 And Not IsNothing(cbGrubu.SelectedValue) Then strSearchCriteria &= "GrubuID =" & cbGrubu.SelectedValue & " "
        ' With no filter set, the string ends in "Where ", which is cut so the query has no WHERE
        ' clause.
        If strSearchCriteria.Substring(strSearchCriteria.Length - 6) = "Where " Then strSearchCriteria = strSearchCriteria.Substring(0, strSearchCriteria.Length - 6)
        ' Trims the trailing "AND ": with only txtIlacAdi set, the query becomes "... Where Adi
        ' Like '<filtered text>%' " followed by " Order by Adi".
        If strSearchCriteria.Substring(strSearchCriteria.Length - 4) = "AND " Then strSearchCriteria = strSearchCriteria.Substring(0, strSearchCriteria.Length - 4)

        strSearchCriteria &= " Order by Adi"
        myAdapter.SelectCommand.CommandText = strSearchCriteria
        myAdapter.SelectCommand.Parameters.Clear()
        If cbMaddeMiktari.Text.Length > 0 Then myAdapter.SelectCommand.Parameters.AddWithValue("@MaddeMiktari", cbMaddeMiktari.Text)
        ' Fill adds rows to what the table already holds, so clearing first leaves only this
        ' search's results.
        tblIlac.Clear()
        myAdapter.Fill(tblIlac)

    End Sub

#End Region

End Class
