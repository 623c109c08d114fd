''' <summary>
''' The daily update check at start: Yes when new update files came, No otherwise, also when
''' the update server can't be reached.
''' </summary>
Public Class frmSetup

    ''' <summary>
    ''' The file on the update server that names its update files, a name a line.
    ''' </summary>
    Friend Const UpdateList As String = "Updates.txt"

    Private Sub frmSetup_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Refresh()
        Dim mCount As Integer = 0
        Try
            mCount = DownloadUpdates(lblDurum)
        Catch ex As Exception
            ' The server is out of reach; the check comes again the next day.
        End Try
        Me.DialogResult = IIf(mCount > 0, Windows.Forms.DialogResult.Yes, Windows.Forms.DialogResult.No)
    End Sub

    ''' <summary>
    ''' Downloads into Updates\, where Update.exe takes them, the files that the server lists and
    ''' that are not there yet; returns how many came. Throws when the server can't be reached.
    ''' </summary>
    Friend Shared Function DownloadUpdates(ByVal Status As Label) As Integer
        Dim mFolder As String = My.Application.Info.DirectoryPath & "\Updates\"
        Dim mCount As Integer = 0
        IO.Directory.CreateDirectory(mFolder)
        For Each mName As String In System.Text.Encoding.UTF8.GetString(Download(UpdateList)).Split(New Char() {vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            mName = mName.Trim
            If mName <> "" AndAlso Not IO.File.Exists(mFolder & mName) Then
                Status.Text = mName & " indiriliyor.."
                Status.Refresh()
                ' Written once it is all there: a file in Updates\ is not fetched again.
                IO.File.WriteAllBytes(mFolder & mName, Download(mName))
                mCount += 1
            End If
        Next
        Return mCount
    End Function

    Private Shared Function Download(ByVal Name As String) As Byte()
        Dim mRequest As Net.WebRequest = Net.WebRequest.Create(My.Settings.UpdateServer & Uri.EscapeDataString(Name))
        mRequest.Timeout = 5000
        Using mResponse As Net.WebResponse = mRequest.GetResponse, mData As New IO.MemoryStream
            mResponse.GetResponseStream.CopyTo(mData)
            Return mData.ToArray
        End Using
    End Function

End Class
