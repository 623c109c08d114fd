Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblBaslik.Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString
    End Sub

End Class
