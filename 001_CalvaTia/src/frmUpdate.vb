''' <summary>
''' Checks the update server for new update files on request; when some came, the program
''' offers to install them.
''' </summary>
Public Class frmUpdate

    Private Sub frmUpdate_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Refresh()
        Dim mCount As Integer
        Try
            mCount = frmSetup.DownloadUpdates(lblDurum)
        Catch ex As Exception
            lblDurum.Text = "Güncelleme sunucusuna ulaşılamadı. " & ex.Message
            Exit Sub
        End Try
        If mCount = 0 Then
            lblDurum.Text = "Yeni güncelleme bulunamadı. Programınız günceldir."
        Else
            lblDurum.Text = String.Format("{0} güncelleme dosyası indirildi.", mCount)
            frmMain.updateProgram()
        End If
    End Sub

    Private Sub btnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKapat.Click
        Me.Close()
    End Sub

End Class
