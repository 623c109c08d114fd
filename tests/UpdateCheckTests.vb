Imports System.Net.Sockets

''' <summary>
''' The update check (frmSetup at start, frmUpdate from the toolbar) against a local update
''' server: Debian's python3 http.server serving a folder on the address of the program's setting.
''' </summary>
Public Class UpdateCheckTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance serves its own folder under the temp directory, named with a fresh GUID, and
    ''' Dispose deletes it again.
    ''' </summary>
    Private ReadOnly mServed As String = Path.Combine(Path.GetTempPath(), "CalvaTiaServer" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' The Updates folder next to the tests (Folder) is the same path for every test, so the
    ''' constructor and Dispose both remove it.
    ''' </summary>
    Private ReadOnly mUpdates As String = Path.Combine(Folder, "Updates")
    Private mServer As Process

    Public Sub New()
        ' Starting without an Updates folder makes both served files new for the first check. The
        ' second test creates the folder again with older copies.
        If Directory.Exists(mUpdates) Then Directory.Delete(mUpdates, True)
        Directory.CreateDirectory(mServed)
        ' The script is written in code page 1254 and the PDF in the default encoding.
        ' AssertDownloaded compares bytes, so the download must keep either one unchanged.
        File.WriteAllText(Path.Combine(mServed, "002_Kolon.sql"), "ALTER TABLE tblIlac ADD Barkod nvarchar(20);", Text.Encoding.GetEncoding(1254))
        File.WriteAllText(Path.Combine(mServed, "Kılavuz.pdf"), "%PDF-1.4")
        ' Updates.txt lists the served names one per line. The name with a non-ASCII letter is
        ' also checked byte for byte after download.
        File.WriteAllText(Path.Combine(mServed, "Updates.txt"), "002_Kolon.sql" & vbCrLf & "Kılavuz.pdf" & vbCrLf)
    End Sub

    Private Sub StartServer()
        ' The server's output and error are redirected and then read asynchronously, so it never
        ' stalls on a full pipe.
        Dim psi As New ProcessStartInfo("python3", "-m http.server --bind 127.0.0.1 8732 --directory """ & mServed & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        mServer = Process.Start(psi)
        mServer.BeginOutputReadLine()
        mServer.BeginErrorReadLine()
        ' A plain TCP connect is tried every 100 ms until the server accepts. After 10 seconds the
        ' last SocketException is rethrown, so a server that never listens fails here rather than
        ' inside the check.
        Dim limit As Date = Now.AddSeconds(10)
        Do
            Try
                Using c As New TcpClient("127.0.0.1", 8732)
                End Using
                Exit Do
            Catch ex As SocketException
                If Now > limit Then Throw
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The second test has already killed the server, hence the HasExited check. WaitForExit
        ' makes sure the process is gone before the folders are deleted and the next test binds
        ' the port.
        If mServer IsNot Nothing AndAlso Not mServer.HasExited Then mServer.Kill()
        If mServer IsNot Nothing Then mServer.WaitForExit()
        Directory.Delete(mServed, True)
        If Directory.Exists(mUpdates) Then Directory.Delete(mUpdates, True)
    End Sub

    Private Function CheckAtStart() As DialogResult
        Dim result As DialogResult
        ' frmSetup is shown modally on the UI thread. Its DialogResult is captured by the closure
        ' and returned once the dialog closes.
        OnUiThread(Sub() result = CalvaTia.My.MyProject.Forms.frmSetup.ShowDialog())
        Return result
    End Function

    Private Sub AssertDownloaded()
        For Each name As String In {"002_Kolon.sql", "Kılavuz.pdf"}
            ' A byte-for-byte comparison, so any change of encoding or line ending fails the test.
            Assert.Equal(File.ReadAllBytes(Path.Combine(mServed, name)), File.ReadAllBytes(Path.Combine(mUpdates, name)))
        Next
    End Sub

    <Fact>
    Public Sub The_check_at_start_downloads_new_files_into_Updates_and_answers_Yes()
        StartServer()

        Assert.Equal(DialogResult.Yes, CheckAtStart())
        AssertDownloaded()
    End Sub

    <Fact>
    Public Sub The_check_at_start_answers_No_when_nothing_is_new_and_soon_when_the_server_does_not_answer()
        ' Both names already exist in Updates with other content, and the check must treat them as
        ' not new. The text read back afterwards shows the old copy was not overwritten.
        Directory.CreateDirectory(mUpdates)
        For Each name As String In {"002_Kolon.sql", "Kılavuz.pdf"}
            File.WriteAllText(Path.Combine(mUpdates, name), "earlier")
        Next
        StartServer()

        Assert.Equal(DialogResult.No, CheckAtStart())
        Assert.Equal("earlier", File.ReadAllText(Path.Combine(mUpdates, "002_Kolon.sql")))

        ' The real server is killed and awaited so that port 8732 is free for the TcpListener.
        mServer.Kill()
        mServer.WaitForExit()
        ' A server that takes the connection and never answers.
        Dim silent As New TcpListener(Net.IPAddress.Loopback, 8732)
        ' The listener accepts connections but never reads or replies, so the check has to give up
        ' on its own. The range bounds that wait to 15 seconds.
        silent.Start()
        Try
            Dim started As Date = Now
            Assert.Equal(DialogResult.No, CheckAtStart())
            Assert.InRange((Now - started).TotalSeconds, 0, 15)
        Finally
            silent.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub The_update_item_downloads_new_files_and_offers_to_install_them()
        StartServer()
        Dim seen As List(Of String) = Nothing
        Dim status As String = Nothing
        OnUiThread(Sub()
                       ' Yes would start Update.exe and end this process.
                       Using answers As New DialogAnswers(DialogResult.No)
                           ' The toolbar button is clicked by name. PumpUntil keeps the UI loop
                           ' running until answers.Seen holds an entry, and the texts are copied
                           ' out before the Using ends.
                           ClickItem(CalvaTia.My.MyProject.Forms.frmMain, "ToolStripButton2")
                           PumpUntil(Function() answers.Seen.Count > 0)
                           seen = answers.Seen
                           status = CalvaTia.My.MyProject.Forms.frmUpdate.lblDurum.Text
                       End Using
                   End Sub)

        AssertDownloaded()
        ' Exactly one message box is expected, and it must have this text.
        Assert.Equal({"CalvaTia © 2014 Yazılımın yeni bir sürümünü tespit etti ve indirdi. Bu güncellemeyi şimdi yükleme ister misiniz?"}, seen)
        Assert.Equal("2 güncelleme dosyası indirildi.", status)
    End Sub

End Class
