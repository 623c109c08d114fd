''' <summary>
''' Saves a copy of the database to a file that the user chooses.
''' </summary>
Public Class frmBackupDatabase

    Private Sub btnYedekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYedekle.Click
        sfdYedek.FileName = "CalvaTia " & Format(Now, "yyyy-MM-dd") & ".dat"
        If sfdYedek.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' The shared connection is closed during the copy, so that the file is copied whole.
        sConBag.Close()
        Try
            IO.File.Copy(My.Application.Info.DirectoryPath & "\Data\Database.dat", sfdYedek.FileName, True)
            MsgBox("Veritabanınız yedeklendi: " & sfdYedek.FileName, MsgBoxStyle.Information, Me.Text)
        Catch ex As Exception
            MsgBox("Veritabanınız yedeklenemedi. " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            sConBag.Open()
        End Try
    End Sub

    Private Sub btnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKapat.Click
        Me.Close()
    End Sub

End Class
