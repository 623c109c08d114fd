''' <summary>
''' Shows one plant and pest caption with its picture. PrintPreview writes Bitki and Hastalik to
''' lblBilgi and, when the Resim file exists, disposes the previous image before loading the new
''' one; otherwise the old picture stays. Escape closes the form.
''' </summary>
Public Class frmPreview

    Friend Sub PrintPreview(ByVal Bitki As String, ByVal Hastalik As String, ByVal Resim As String)
        Me.lblBilgi.Text = Bitki & " - " & Hastalik
        If IO.File.Exists(Resim) Then
            ' The picture shown before is released with its file.
            If Me.pbResim.Image IsNot Nothing Then Me.pbResim.Image.Dispose()
            Me.pbResim.Image = Image.FromFile(Resim)
        End If
    End Sub

    Private Sub frmPreview_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
