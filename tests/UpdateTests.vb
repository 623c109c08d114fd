Imports System.Data.SqlServerCe

''' <summary>
''' Update.exe, started in a program folder of its own (it ends the process when it is done).
''' </summary>
Public Class UpdateTests

    ''' <summary>
    ''' Each test gets a private program folder named with a fresh GUID. Update.exe runs with this
    ''' folder as its working directory.
    ''' </summary>
    Private ReadOnly mProgram As String = Path.Combine(Path.GetTempPath(), "CalvaTiaUpdate" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' This holds Mono's on-disk registry for the child process; RunUpdater passes it through
    ''' MONO_REGISTRY_PATH.
    ''' </summary>
    Private ReadOnly mRegistry As String = Path.Combine(mProgram, "registry")

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(mProgram, "Data"))
        Directory.CreateDirectory(Path.Combine(mProgram, "Updates"))
        Directory.CreateDirectory(Path.Combine(mProgram, "Images"))
        ' Update.exe is copied along with the two libraries listed.
        For Each f As String In {"Update.exe", "System.Data.SqlServerCe.dll", "libKernel32.so"}
            File.Copy(Path.Combine(Folder, f), Path.Combine(mProgram, f))
        Next
        ' Every test starts from a copy of the sample database, used as the user's
        ' Data/Database.dat.
        File.Copy(Path.Combine(Folder, "Data/Database.sample"), DatabaseFile)
    End Sub

    Private ReadOnly Property DatabaseFile As String
        Get
            Return Path.Combine(mProgram, "Data/Database.dat")
        End Get
    End Property

    ''' <summary>
    ''' An update file; scripts are Turkish Windows text (code page 1254).
    ''' </summary>
    Private Sub AddUpdate(ByVal name As String, ByVal content As String)
        File.WriteAllText(Path.Combine(mProgram, "Updates", name), content, Text.Encoding.GetEncoding(1254))
    End Sub

    Private Function Query(ByVal database As String, ByVal sql As String) As Object
        ' ExecuteScalar returns the first column of the first row, or Nothing when no row matches.
        Using con As New SqlCeConnection("Data Source = '" & database & "';")
            con.Open()
            Return New SqlCeCommand(sql, con).ExecuteScalar()
        End Using
    End Function

    Private Sub WriteRegistry(ByVal name As String, ByVal value As String)
        ' The key folder follows Mono's layout of hive, then key path. values.xml is overwritten
        ' with a single string value, so each call replaces what was there.
        Dim key As String = Path.Combine(mRegistry, "LocalMachine/software/calvatia")
        Directory.CreateDirectory(key)
        File.WriteAllText(Path.Combine(key, "values.xml"), "<values><value name=""" & name & """ type=""string"">" & value & "</value></values>")
    End Sub

    ''' <summary>
    ''' A value as Mono's registry keeps it on disk (it writes a few seconds after a change).
    ''' </summary>
    Private Function ReadRegistry(ByVal name As String) As String
        ' Load throws while the file is missing or half-written; inside Reached that just means
        ' not yet. FirstOrDefault gives Nothing for an absent name.
        Dim values As XElement = XElement.Load(Path.Combine(mRegistry, "LocalMachine/software/calvatia/values.xml"))
        Return values.Elements("value").Where(Function(v) v.@name = name).Select(Function(v) v.Value).FirstOrDefault()
    End Function

    ''' <summary>
    ''' Runs Update.exe until the expected state is there; the last message box waits for a
    ''' person, so the process is ended then.
    ''' </summary>
    Private Sub RunUpdater(ByVal done As Func(Of Boolean))
        ' MONO_IOMAP=all lets Mono resolve paths that differ in case or separators.
        Dim psi As New ProcessStartInfo("mono", "Update.exe") With {.WorkingDirectory = mProgram, .UseShellExecute = False}
        psi.EnvironmentVariables("MONO_REGISTRY_PATH") = mRegistry
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p As Process = Process.Start(psi)
            ' The condition is polled every 250 ms for up to 60 seconds. An early exit or the
            ' deadline both fail the test.
            Dim limit As Date = Now.AddSeconds(60)
            Try
                While Not Reached(done)
                    If p.HasExited Then Throw New Exception("Update.exe ended early.")
                    If Now > limit Then Throw New TimeoutException("Update.exe did not finish the update.")
                    Threading.Thread.Sleep(250)
                End While
                ' After the state is reached, Update.exe gets one more second before it is ended.
                Threading.Thread.Sleep(1000)
            Finally
                ' The final message box waits for a person, so the process is normally still
                ' running and is killed here. WaitForExit finishes before the assertions read the
                ' files.
                If Not p.HasExited Then p.Kill()
                p.WaitForExit()
            End Try
        End Using
    End Sub

    ' The files are read while Update.exe writes them: a half-written file is not there yet.
    Private Shared Function Reached(ByVal done As Func(Of Boolean)) As Boolean
        Try
            ' Any exception, such as a database in use or a missing XML file, counts as false, so
            ' polling simply continues.
            Return done()
        Catch ex As Exception
            Return False
        End Try
    End Function

    <Fact>
    Public Sub Runs_newer_scripts_in_order_resets_the_start_date_and_sorts_the_files()
        ' The registry starts with Oem2 only. SD appearing is one of the conditions RunUpdater
        ' waits for.
        WriteRegistry("Oem2", "1234271512" & "0")
        ' Made in another order than their numbers; each script needs the one before it.
        AddUpdate("004_Ek.sql", "UPDATE tblIlac SET Barkod = Barkod || '/004'")
        AddUpdate("003_Ek.sql", "UPDATE tblIlac SET Barkod = Barkod || '/003'")
        ' The script needs code page 1254 for Ç. Row 3 becomes 'Ç-3', then 'Ç-3/003', then
        ' 'Ç-3/003/004' as the scripts run in number order.
        AddUpdate("002_YeniKolon.sql", "ALTER TABLE tblIlac ADD Barkod nvarchar(20);" & vbCrLf & "UPDATE tblIlac SET Barkod = 'Ç-' || IlacID;")
        ' The sample database is at version 1, as the last test shows, so 001 is not newer and
        ' must not run. Counting rows named Eski checks this.
        AddUpdate("001_Eski.sql", "UPDATE tblIlac SET Adi = 'Eski'")
        ' The wait condition expects pdf and html in Documents, ico in Images, swf in Advert, and
        ' txt in the program folder.
        AddUpdate("Kilavuz.pdf", "pdf")
        AddUpdate("Rehber.html", "html")
        AddUpdate("Elma.ico", "ico")
        AddUpdate("Tanitim.swf", "swf")
        AddUpdate("Notlar.txt", "txt")
        ' 002NET.EXE must end up as CalvaTia.exe with its content. Yardimci.exe keeps its name,
        ' and UPDATE2.EXE must not remain in the program folder.
        AddUpdate("002NET.EXE", "program")
        AddUpdate("Yardimci.exe", "exe")
        AddUpdate("UPDATE2.EXE", "updater")

        ' Waiting on every destination and on SD together means the assertions run only after all
        ' moves. Any one missing times out after 60 seconds.
        RunUpdater(Function() File.Exists(Path.Combine(mProgram, "Documents/Kilavuz.pdf")) AndAlso File.Exists(Path.Combine(mProgram, "Documents/Rehber.html")) AndAlso File.Exists(Path.Combine(mProgram, "Images/Elma.ico")) _
                       AndAlso File.Exists(Path.Combine(mProgram, "Advert/Tanitim.swf")) AndAlso File.Exists(Path.Combine(mProgram, "Notlar.txt")) _
                       AndAlso File.Exists(Path.Combine(mProgram, "CalvaTia.exe")) AndAlso File.Exists(Path.Combine(mProgram, "Yardimci.exe")) _
                       AndAlso ReadRegistry("SD") IsNot Nothing)

        Assert.Equal(4L, Query(DatabaseFile, "Select DatabaseVersion from tblSystem"))
        Assert.Equal("Ç-3/003/004", Query(DatabaseFile, "Select Barkod from tblIlac Where IlacID=3"))
        Assert.Equal(0L, Query(DatabaseFile, "Select count(*) from tblIlac Where Adi='Eski'"))
        Assert.Equal("program", File.ReadAllText(Path.Combine(mProgram, "CalvaTia.exe")))
        Assert.False(File.Exists(Path.Combine(mProgram, "UPDATE2.EXE")))
        ' SD is compared with the program's own CreateDateFormat for a fixed date, so the test
        ' follows whatever format that function produces.
        Assert.Equal([Update].mdlMain.CreateDateFormat(New Date(2026, 12, 15)), ReadRegistry("SD"))
    End Sub

    ''' <summary>
    ''' Whether Update.exe shows a window whose title matches the pattern; with answer, its
    ''' default button is pressed (xdotool).
    ''' </summary>
    Private Shared Function Shows(ByVal title As String, Optional ByVal answer As Boolean = False) As Boolean
        ' The title is a regular expression. xdotool prints one window id per line; the first is
        ' taken, and empty output means no such window yet.
        Dim window As String = Xdotool("search --name """ & title & """").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).FirstOrDefault()
        If window Is Nothing Then Return False
        ' The window is focused and then sent Return, which presses its default button.
        If answer Then Xdotool("windowfocus " & window & " key Return")
        Return True
    End Function

    Private Shared Function Xdotool(ByVal args As String) As String
        ' Output is read to the end before WaitForExit, so a full pipe cannot stall xdotool.
        Using p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    <Fact>
    Public Sub A_missing_database_is_reported_as_not_found()
        File.Delete(DatabaseFile)
        ' The run counts as done once a window title matches the pattern. The window is left open,
        ' and RunUpdater kills the process.
        RunUpdater(Function() Shows("^Cs JalveRio .*ncelleme$"))
    End Sub

    Private Sub ExecuteIn(ByVal database As String, ByVal ParamArray statements() As String)
        Using con As New SqlCeConnection("Data Source = '" & database & "';")
            con.Open()
            For Each sql As String In statements
                ' Statements run in order on one connection. The first one that fails throws, and
                ' the rest are not run.
                Call New SqlCeCommand(sql, con).ExecuteNonQuery()
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A grower with a prescription in the user's database, and a newer 003Database.dat made by
    ''' the statements.
    ''' </summary>
    Private Sub AddRecordsAndNewerDatabase(ByVal ParamArray newer() As String)
        ExecuteIn(DatabaseFile, "INSERT INTO tblUretici VALUES (7, 'Hatice Kaya', '34567890123', 'Osman', 'Kozan')",
                  "INSERT INTO tblReceteUst (ReceteUstID, Tarih, UreticiNo, IlceID, MahalleKoy, Bitki, Hastalik, AraziMiktari) VALUES (4, '2026-12-01 10:00:00', 7, 103, 'Gedikli', 'Elma', 'Yaprak biti', '12')",
                  "INSERT INTO tblReceteAlt (ReceteAltID, ReceteUstID, EtkiliMaddeID, MaddeMiktari, FormulasyonID, KullanimDozu, Hasat) VALUES (9, 4, 2, '350 g/l', 2, '20 ml/100 l su', '14 gün')")
        Dim newerFile As String = Path.Combine(mProgram, "Updates/003Database.dat")
        ' The newer database starts as another copy of the sample, which the given statements then
        ' change.
        File.Copy(Path.Combine(Folder, "Data/Database.sample"), newerFile)
        ExecuteIn(newerFile, newer)
    End Sub

    <Fact>
    Public Sub A_newer_database_with_growers_of_its_own_takes_the_prescriptions_and_growers_along()
        ' The newer file is at version 3 and adds product 13. Afterwards the user's database must
        ' have that product and still hold grower 7 and prescription 4 with its line.
        AddRecordsAndNewerDatabase("UPDATE tblSystem SET DatabaseVersion = 3", "INSERT INTO tblIlac (IlacID, Adi, RuhsatAnaID, EtkiliMaddeID, FormulasyonID, FirmaID, TipiID) VALUES (13, 'Yeni Ürün 10 EC', 1, 1, 1, 1, 1)")

        ' The run is done when the user's database reports version 3. Errors while the file is
        ' being replaced count as not yet.
        RunUpdater(Function() CLng(Query(DatabaseFile, "Select DatabaseVersion from tblSystem")) = 3)

        Assert.Equal("Yeni Ürün 10 EC", Query(DatabaseFile, "Select Adi from tblIlac Where IlacID=13"))
        Assert.Equal("Hatice Kaya", Query(DatabaseFile, "Select AdiSoyadi from tblUretici Where UreticiNo=7"))
        Assert.Equal("Gedikli", Query(DatabaseFile, "Select MahalleKoy from tblReceteUst Where ReceteUstID=4"))
        Assert.Equal("20 ml/100 l su", Query(DatabaseFile, "Select KullanimDozu from tblReceteAlt Where ReceteAltID=9"))
        Assert.Equal("14 gün", Query(DatabaseFile, "Select Hasat from tblReceteAlt Where ReceteAltID=9"))
    End Sub

    <Fact>
    Public Sub A_newer_database_that_cannot_take_the_prescriptions_leaves_the_users_database()
        ' Dropping Toplam leaves the newer file without a column of tblReceteAlt, so the
        ' prescription lines cannot be taken across.
        AddRecordsAndNewerDatabase("UPDATE tblSystem SET DatabaseVersion = 3", "ALTER TABLE tblReceteAlt DROP COLUMN Toplam")

        ' The error is shown; once it is answered, the update stops.
        RunUpdater(Function() Shows("^Update$", True))

        ' Version 1 and grower 7 still being present show the user's database was left as it was.
        Assert.Equal(1L, Query(DatabaseFile, "Select DatabaseVersion from tblSystem"))
        Assert.Equal("Hatice Kaya", Query(DatabaseFile, "Select AdiSoyadi from tblUretici Where UreticiNo=7"))
    End Sub

End Class
