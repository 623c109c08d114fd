Imports System.Data.SqlServerCe
Public Class frmReceteDetay

    Friend intReceteUstID As Integer

    Private myAdapter As New SqlCeDataAdapter("", sConBag)
    Private myBuilder As SqlCeCommandBuilder

#Region "Menü Söz Dizimi"

    Private Sub tsBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' Each button's Tag holds its shortcut key; with KeyPreview on, the KeyDown handler serves
        ' both clicks and keys.
        System.Windows.Forms.SendKeys.Send(e.ClickedItem.Tag)
    End Sub

#End Region

#Region "Form İçin Kısayol Tuşları"

    Private Sub frmReceteDetay_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.Escape
                Me.Close()

            Case Keys.F4
                If tblRecete.Rows.Count = 0 Then Exit Sub
                If MsgBox("Bu kayıdı silmek istediğinize emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Silme Onay") = MsgBoxResult.No Then Exit Sub
                ' Removing the grid row only marks the bound row deleted; the database row goes on
                ' the next F5 save.
                dgReceteAlt.Rows.Remove(dgReceteAlt.CurrentRow)

            Case Keys.F5
                ' Rows marked deleted still count, so saving after deleting every line still
                ' reaches Update.
                If tblRecete.Rows.Count = 0 Then Exit Sub
                If MsgBox("Bu bilgileri kaydetmek istediğinize emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Kayıt Onay") = MsgBoxResult.No Then Exit Sub
                ' Validate and EndEdit push the cell being edited into tblRecete; without them
                ' that edit is not saved.
                Me.Validate()
                dgReceteAlt.EndEdit()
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

#Region "Form Load"
    Private Sub frmReceteDetay_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SuckDatas()
    End Sub

#End Region

End Class
