Imports System.Environment
Imports System.Data.SqlServerCe

Public Class frmReceteRaporu
    Dim myAdapter As New SqlCeDataAdapter("", sConBag)
    Dim cbBuilder As SqlCeCommandBuilder
    ''' <summary>
    ''' Stays True until PrepareDatas has run, so that resetting the filter combos to SelectedIndex
    ''' -1 does not fire a query for each one.
    ''' </summary>
    Dim blnLoadMode As Boolean = True

    Private Sub frmReceteRaporu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                'Üretici Listesi formundan şablon tekrar çağırılıyor.
                frmUreticiListesi.strKaynak = Me.Name
                frmUreticiListesi.ShowDialog()
            Case Keys.F4
                If tblGecmis.Rows.Count = 0 Then Exit Sub
                If MsgBox("Bu reçeteyi silmek istediğinize emin misiniz?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Silme Onay") = MsgBoxResult.No Then Exit Sub
                ' Child rows in tblReceteAlt are deleted first by ReceteUstID. Removing the current
                ' row then marks the bound DataRow as deleted, and Update sends the parent delete
                ' through the builder's delete command.
                Dim obj As New SqlCeCommand("Delete from tblReceteAlt Where ReceteUstID =@ReceteUstID", sConBag)
                obj.Parameters.AddWithValue("@ReceteUstID", dgGecmis("cReceteUstID", dgGecmis.CurrentRow.Index).Value)
                obj.ExecuteNonQuery()
                obj.Dispose()
                bsGecmis.RemoveCurrent()
                myAdapter.Update(tblGecmis)
            Case Keys.F5
                If tblGecmis.Rows.Count = 0 Then Exit Sub
                If MsgBox("Bu bilgileri kaydetmek istediğinize emin misiniz?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Kayıt Onay") = MsgBoxResult.No Then Exit Sub
                ' Validate and EndEdit push a pending cell edit into the DataRow, and the binding
                ' source's EndEdit ends the row's edit (Mono's Validate does not), so Update sees
                ' it as modified.
                Validate()
                dgGecmis.EndEdit()
                bsGecmis.EndEdit()
                myAdapter.Update(tblGecmis)
            Case Keys.F8
                If tblGecmis.Rows.Count = 0 Then Exit Sub
                If MsgBox("Bu reçeteyi yeniden yazdırmak istediğinize emin misiniz?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Reçete Yazdır") = MsgBoxResult.No Then Exit Sub
                mdlPrintings.ReceteYazdir(dgGecmis("cReceteUstID", dgGecmis.CurrentRow.Index).Value)
            Case Keys.F9
                MsgBox("Yapım aşamasında!", MsgBoxStyle.Information)
        End Select
    End Sub

    Private Sub frmReceteRaporu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PrepareDatas()
        ' The order matters: the lists are filled while loading is still flagged, then the flag is
        ' cleared and SuckDatas runs one full unfiltered load.
        blnLoadMode = False
        SuckDatas()
    End Sub
    Private Sub SuckDatas()
        If blnLoadMode Then Exit Sub
        myAdapter.SelectCommand.CommandText = "Select * from tblUretici "
        tblUretici.Clear()
        myAdapter.Fill(tblUretici)
        ' The adapter's SelectCommand is shared by every fill, so earlier filter parameters are
        ' dropped before new ones are added.
        myAdapter.SelectCommand.Parameters.Clear()
        ' The fixed ReceteUstID>0 condition lets each filter append "X And ". The last four
        ' characters, "And ", are trimmed off below. With no filter the query ends at
        ' "ReceteUstID>0 ".
        Dim strSQL As String = "Select UreticiNo,tblReceteUst.ReceteUstID,tblReceteUst.Tarih, IlceID, tblReceteUst.MahalleKoy, tblReceteUst.Bitki, tblReceteUst.Hastalik,tblReceteUst.Aciklama FROM tblReceteUst Where tblReceteUst.ReceteUstID>0 And "

        If txtUreticiNo.Text <> "" Then
            strSQL &= "tblReceteUst.UreticiNo=@UreticiNo And "
            myAdapter.SelectCommand.Parameters.AddWithValue("@UreticiNo", txtUreticiNo.Text)
        End If
        If cbBitki.Text <> "" Then
            strSQL &= "tblReceteUst.Bitki=@Bitki And "
            myAdapter.SelectCommand.Parameters.AddWithValue("@Bitki", cbBitki.Text)
        End If
        If cbHastalik.Text <> "" Then
            strSQL &= "tblReceteUst.Hastalik=@Hastalik And "
            myAdapter.SelectCommand.Parameters.AddWithValue("@Hastalik", cbHastalik.Text)
        End If
        If cbMevki.Text <> "" Then
            strSQL &= "tblReceteUst.MahalleKoy=@MahalleKoy And "
            myAdapter.SelectCommand.Parameters.AddWithValue("@MahalleKoy", cbMevki.Text)
        End If
        If cbIlce.Text <> "" Then
            strSQL &= "tblReceteUst.IlceID=@IlceID And "
            myAdapter.SelectCommand.Parameters.AddWithValue("@IlceID", cbIlce.SelectedValue)
        End If
        ' The pickers show dates only, so each bound takes the whole of its day.
        If dtTarih1.Checked Then
            strSQL &= "tblReceteUst.tarih>=@Tarih1 And "
            myAdapter.SelectCommand.Parameters.Add("@Tarih1", SqlDbType.DateTime)
            myAdapter.SelectCommand.Parameters("@Tarih1").Value = dtTarih1.Value.Date
        End If
        If dtTarih2.Checked Then
            strSQL &= "tblReceteUst.tarih<=@Tarih2 And "
            myAdapter.SelectCommand.Parameters.Add("@Tarih2", SqlDbType.DateTime)
            myAdapter.SelectCommand.Parameters("@Tarih2").Value = dtTarih2.Value.Date.AddDays(1).AddTicks(-1)
        End If
        If strSQL.EndsWith("And ") Then strSQL = (strSQL.Substring(0, strSQL.Length - 4))

        myAdapter.SelectCommand.CommandText = strSQL
        tblGecmis.Clear()
        myAdapter.Fill(tblGecmis)
        ' Mono makes the new rows' link cells without the column's "Detay" text, so they show
        ' nothing to click; setting the column's flag again hands it to them.
        cDetay.UseColumnTextForLinkValue = False
        cDetay.UseColumnTextForLinkValue = True
        ' The builder is recreated after each fill because the select text changes. It builds
        ' UPDATE and DELETE from that select, and ReceteUstID in the column list gives it the key.
        cbBuilder = New SqlCeCommandBuilder(myAdapter)
        myAdapter.UpdateCommand = cbBuilder.GetUpdateCommand
        myAdapter.DeleteCommand = cbBuilder.GetDeleteCommand
    End Sub

    Private Sub PrepareDatas()
        myAdapter.SelectCommand.CommandText = "Select Bitki from tblReceteUst Group by Bitki Order by Bitki"
        If dsRecete.Tables.Contains("tblBitki") Then dsRecete.Tables("tblBitki").Clear()
        myAdapter.Fill(dsRecete, "tblBitki")
        cbBitki.DataSource = dsRecete.Tables("tblBitki")
        cbBitki.DisplayMember = "Bitki"
        cbBitki.SelectedIndex = -1
        myAdapter.SelectCommand.CommandText = "Select Hastalik from tblReceteUst Group by Hastalik Order by Hastalik"
        If dsRecete.Tables.Contains("tblHastalik") Then dsRecete.Tables("tblHastalik").Clear()
        myAdapter.Fill(dsRecete, "tblHastalik")
        cbHastalik.DataSource = dsRecete.Tables("tblHastalik")
        cbHastalik.DisplayMember = "Hastalik"
        cbHastalik.SelectedIndex = -1
        myAdapter.SelectCommand.CommandText = "Select MahalleKoy from tblReceteUst Group by MahalleKoy Order by MahalleKoy"
        If dsRecete.Tables.Contains("tblMahalleKoy") Then dsRecete.Tables("tblMahalleKoy").Clear()
        myAdapter.Fill(dsRecete, "tblMahalleKoy")
        cbMevki.DataSource = dsRecete.Tables("tblMahalleKoy")
        cbMevki.DisplayMember = "MahalleKoy"
        cbMevki.SelectedIndex = -1
        ' Only districts used by at least one prescription are listed, in IlceID order.
        myAdapter.SelectCommand.CommandText = "Select tblReceteUst.IlceID,TBLIlce.Ilce from tblIlce inner join tblReceteUst on tblIlce.IlceID=tblReceteUst.IlceID  " & _
                                                                                                        "Group by tblReceteUst.IlceID,TBLIlce.Ilce Order by tblReceteUst.IlceID"
        tblIlce.Clear()
        myAdapter.Fill(tblIlce)
        cbIlce.SelectedIndex = -1
        'Artık kayıtlı olmayan üreticiler ait olduğu tüm raporu siliniyor.
        ' The lines of those prescriptions go first, then the prescriptions.
        Dim obj As New SqlCeCommand("Delete from tblReceteAlt Where ReceteUstID in (Select ReceteUstID from tblReceteUst Where UreticiNo not in (Select UreticiNo from tblUretici))", sConBag)
        obj.ExecuteNonQuery()
        obj.CommandText = "Delete from tblReceteUst Where  UreticiNo not in (Select UreticiNo from tblUretici)"
        obj.ExecuteNonQuery()
    End Sub
    Private Sub btnAra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAra.Click
        ' Goes through the F2 key path so the search opens the same way as from the keyboard.
        frmReceteRaporu_KeyDown(Me, New KeyEventArgs(Keys.F2))
    End Sub

    Public Sub New()
        InitializeComponent()
        mdlBindControlsToAdress.BindControlsToAdress(gbUretici)
    End Sub

    Private Sub tsBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' Each toolbar button's Tag holds its key as SendKeys writes it ("{F4}"). Every action runs
        ' through frmReceteRaporu_KeyDown, so a new button needs both a Tag and a matching Case.
        frmReceteRaporu_KeyDown(Me, New KeyEventArgs([Enum].Parse(GetType(Keys), CStr(e.ClickedItem.Tag).Trim("{"c, "}"c).Replace("ESC", "Escape"))))
    End Sub
    Private Sub MySelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBitki.SelectedIndexChanged, cbMevki.SelectedIndexChanged, cbIlce.SelectedIndexChanged, cbHastalik.SelectedIndexChanged
        SuckDatas()
    End Sub
    ''' <summary>
    ''' Mono's DateTimePicker raises no ValueChanged when its check box is clicked, so a click on
    ''' the picker refreshes the list too.
    ''' </summary>
    Private Sub My_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtTarih1.ValueChanged, dtTarih2.ValueChanged, dtTarih1.MouseUp, dtTarih2.MouseUp
        SuckDatas()
    End Sub

    Private Sub txtUreticiNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUreticiNo.TextChanged
        SuckDatas()
    End Sub

    ''' <summary>
    ''' Mono's grid shows a combo cell's value rather than its name, so the grower's name is looked
    ''' up here, as is the name of the district whose IlceID the İlçesi column holds.
    ''' </summary>
    Private Sub dgGecmis_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgGecmis.CellFormatting
        If IsDBNull(e.Value) Or IsNothing(e.Value) Then Exit Sub
        Dim found() As DataRow = {}
        If e.ColumnIndex = cUretici.Index Then found = tblUretici.Select("UreticiNo=" & e.Value.ToString)
        If e.ColumnIndex = IlceDataGridViewTextBoxColumn.Index Then found = tblIlce.Select("IlceID=" & e.Value.ToString)
        If found.Length = 0 Then Exit Sub
        e.Value = found(0)(IIf(e.ColumnIndex = cUretici.Index, "AdiSoyadi", "Ilce"))
        e.FormattingApplied = True
    End Sub

    Private Sub dgGecmis_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGecmis.CellContentClick
        If tblGecmis.Rows.Count = 0 Then Exit Sub

        ' Only the link column opens details. The hidden cReceteUstID cell supplies the id.
        If dgGecmis.Columns(e.ColumnIndex).Name = "cDetay" Then
            frmReceteDetay.intReceteUstID = dgGecmis("cReceteUstID", dgGecmis.CurrentRow.Index).Value
            frmReceteDetay.ShowDialog()
        End If
    End Sub
End Class
