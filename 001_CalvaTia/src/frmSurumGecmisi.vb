Imports System.Data.SqlServerCe

Public Class frmSurumGecmisi

    Private Sub frmSurumGecmisi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oCmd As New SqlCeCommand("Select DatabaseVersion from tblSystem", sConBag)
        lblBaslik.Text = My.Application.Info.Title
        lblVersion.Text = String.Format("Program versiyonu : {0}", My.Application.Info.Version.ToString)
        lblDatabase.Text = String.Format("Veritabanı versiyonu : D.{0}", oCmd.ExecuteScalar)
    End Sub

    Private Sub btnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKapat.Click
        Me.Close()
    End Sub

End Class
