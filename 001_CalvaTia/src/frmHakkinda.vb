Public Class frmHakkinda

    Private Sub frmHakkinda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblBaslik.Text = My.Application.Info.Title
        lblVersion.Text = String.Format("Versiyon {0}", My.Application.Info.Version.ToString)
        lblCopyright.Text = My.Application.Info.Copyright
        lblAciklama.Text = My.Application.Info.Description
    End Sub

    Private Sub btnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKapat.Click
        Me.Close()
    End Sub

End Class
