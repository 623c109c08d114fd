''' <summary>
''' Backing up the database from the file menu (frmBackupDatabase).
''' </summary>
Public Class BackupTests

    ''' <summary>
    ''' The whole backup runs through the main form's menu, and the test then checks the copy, the
    ''' two dialog texts and the shared connection.
    ''' </summary>
    <Fact>
    Public Sub The_backup_file_equals_the_database_and_the_connection_is_open_again()
        ResetDatabase()
        ' A new file name for each run means a copy left by an earlier run can't make the byte
        ' comparison pass, and the Finally block deletes it.
        Dim target As String = Path.Combine(Path.GetTempPath(), "CalvaTiaYedek" & Guid.NewGuid.ToString("N") & ".dat")
        Dim seen As List(Of String) = Nothing
        OnUiThread(Sub()
                       ' The save dialog is a form of its own here: its file name box takes the path.
                       Using answers As New DialogAnswers(New Action(Of Form)(Sub(f As Form)
                                                              f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = target
                                                              f.AcceptButton.PerformClick()
                                                          End Sub), DialogResult.OK)
                           ClickItem(CalvaTia.My.MyProject.Forms.frmMain, "YedekleYedektenGeriYükleToolStripMenuItem")
                           CalvaTia.My.MyProject.Forms.frmBackupDatabase.btnYedekle.PerformClick()
                           ' This is read while the answers are still in scope, because the
                           ' asserts run outside the UI-thread call.
                           seen = answers.Seen
                       End Using
                   End Sub)
        Try
            Assert.Equal({"Veritabanı Yedeği", "Veritabanınız yedeklendi: " & target}, seen)
            ' The backup must be a byte-for-byte copy of Data/Database.dat under the test folder.
            Assert.Equal(File.ReadAllBytes(Path.Combine(Folder, "Data/Database.dat")), File.ReadAllBytes(target))
            ' The shared connection must be usable again once the backup is done.
            Assert.Equal(ConnectionState.Open, CalvaTia.mdlMain.sConBag.State)
        Finally
            File.Delete(target)
        End Try
    End Sub

End Class
