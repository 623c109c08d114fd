Imports System.Data.SqlServerCe
Public Class frmReceteDetay

    Friend intReceteUstID As Integer

    Private myAdapter As New SqlCeDataAdapter("", sConBag)
    Private myBuilder As SqlCeCommandBuilder

#Region "Menü Söz Dizimi"

    Private Sub tsBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' Each button's Tag holds its shortcut key as SendKeys writes it ("{F5}"); the KeyDown
        ' handler serves both clicks and keys.
        frmReceteDetay_KeyDown(Me, New KeyEventArgs([Enum].Parse(GetType(Keys), CStr(e.ClickedItem.Tag).Trim("{"c, "}"c).Replace("ESC", "Escape"))))
    End Sub

#End Region

#Region "Form İçin Kısayol Tuşları"

    Private Sub frmReceteDetay_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.Escape
                Me.Close()

            Case Keys.F4
                ' Lines already marked deleted are not counted: they are no longer in bsRecete.
                If bsRecete.Count = 0 Then Exit Sub
                If MsgBox("Bu kayıdı silmek istediğinize emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Silme Onay") = MsgBoxResult.No Then Exit Sub
                ' Removing the current row only marks the bound row deleted; the database row goes
                ' on the next F5 save.
                bsRecete.RemoveCurrent()

            Case Keys.F5
                ' Rows marked deleted still count, so saving after deleting every line still
                ' reaches Update.
                If tblRecete.Rows.Count = 0 Then Exit Sub
                If MsgBox("Bu bilgileri kaydetmek istediğinize emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Kayıt Onay") = MsgBoxResult.No Then Exit Sub
                ' Validate and EndEdit push the cell being edited into tblRecete, and the binding
                ' source's EndEdit ends the row's edit (Mono's Validate does not); without them
                ' that edit is not saved.
                Me.Validate()
                dgReceteAlt.EndEdit()
                bsRecete.EndEdit()
                myAdapter.Update(tblRecete)

        End Select


    End Sub

#End Region

#Region "Bilgilerin Yüklenmesi"

    Friend Sub SuckDatas()
        If intReceteUstID = 0 Then Exit Sub

        Dim strQuery As String = "Select  Bitki,Hastalik,MahallekOY,tblReceteUst.UreticiNo,AdiSoyadi,KimlikNo,BabaAdi,Ilce,AraziMiktari from tblReceteUst inner Join tblUretici On TBLReceteUst.UreticiNo=tblUretici.UreticiNo inner join tblIlce On tblReceteUst.IlceID=tblIlce.IlceID Where tblReceteUst.ReceteUstID=" & intReceteUstID
        Dim cmd As New SqlCeCommand(strQuery, sConBag)
        Dim dr As SqlCeDataReader = cmd.ExecuteReader

        ' If no header row is found, every label is cleared.
        If dr.Read Then
            lblAdiSoyadi.Text = dr("AdiSoyadi").ToString
            lblBabaAdi.Text = dr("BabaAdi").ToString
            lblBitki.Text = dr("Bitki").ToString
            lblKimlikNo.Text = dr("KimlikNO").ToString
            lblUreticiNo.Text = dr("UreticiNo").ToString
            lblMevki.Text = dr("MahalleKoy").ToString
            lblZararli.Text = dr("Hastalik").ToString
            lblIlce.Text = dr("Ilce").ToString
            lblAraziMiktari.Text = dr("AraziMiktari").ToString
        Else
            lblAdiSoyadi.Text = ""
            lblBabaAdi.Text = ""
            lblBitki.Text = ""
            lblKimlikNo.Text = ""
            lblUreticiNo.Text = ""
            lblMevki.Text = ""
            lblZararli.Text = ""
            lblIlce.Text = ""
            lblAraziMiktari.Text = ""
        End If
        dr.Close()

        tblRecete.Clear()

        myAdapter.SelectCommand.CommandText = "Select * from tblFormulasyon"
        tblFormulasyon.Clear()
        ' The lookup tables are filled before tblRecete so the combo columns can show names for
        ' the IDs.
        myAdapter.Fill(tblFormulasyon)

        myAdapter.SelectCommand.CommandText = "Select * from tblEtkiliMadde"
        tblEtkiliMadde.Clear()
        myAdapter.Fill(tblEtkiliMadde)

        myAdapter.SelectCommand.CommandText = "Select * from tblReceteAlt Where ReceteUstID=" & intReceteUstID
        myAdapter.Fill(tblRecete)

        ' The builder derives its commands from the last SelectCommand text, so it must come after
        ' the tblReceteAlt fill.
        myBuilder = New SqlCeCommandBuilder(myAdapter)
        myAdapter.DeleteCommand = myBuilder.GetDeleteCommand()
        myAdapter.UpdateCommand = myBuilder.GetUpdateCommand()

    End Sub

#End Region

    ''' <summary>
    ''' Mono's grid shows a combo cell's value rather than its name, so the name is looked up in the
    ''' column's list.
    ''' </summary>
    Private Sub dgReceteAlt_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgReceteAlt.CellFormatting
        Dim col As DataGridViewComboBoxColumn = TryCast(dgReceteAlt.Columns(e.ColumnIndex), DataGridViewComboBoxColumn)
        If col Is Nothing OrElse IsDBNull(e.Value) OrElse IsNothing(e.Value) Then Exit Sub
        Dim found() As DataRow = CType(col.DataSource, DataTable).Select(col.ValueMember & "=" & e.Value.ToString)
        If found.Length = 0 Then Exit Sub
        e.Value = found(0)(col.DisplayMember)
        e.FormattingApplied = True
    End Sub

#Region "Form Load"
    Private Sub frmReceteDetay_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SuckDatas()
    End Sub

#End Region

End Class
