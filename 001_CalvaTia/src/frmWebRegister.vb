''' <summary>
''' Invites the user to become a member of the web membership; a finished membership is recorded
''' as WebRegisterOK, so that frmMain stops showing the invitation.
''' </summary>
Public Class frmWebRegister

    Private Sub btnUyeOl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUyeOl.Click
        frmIletisim.Closable = True
        frmIletisim.ShowDialog()
        ' The member number is set by a new membership or by signing in.
        If UserInfo.ID <> "" Then
            My.Computer.Registry.SetValue(glbProgramRegistry, "WebRegisterOK", "True")
            Me.Close()
        End If
    End Sub

End Class
