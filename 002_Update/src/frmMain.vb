Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Globalization

Public Class frmMain
    ''' <summary>
    ''' Every path below is built from the program's install folder. Database.dat in the Data
    ''' subfolder is the live database that all the database methods read and write.
    ''' </summary>
    Dim DataPath As String = My.Application.Info.DirectoryPath & "\Data\"
    Dim ConnectionString As String = "Persist Security Info = False; Password='<DATABASE_PASSWORD>';Data Source = '" & DataPath & "Database.dat';"
    ''' <summary>
    ''' This single connection is shared by GetSqlServerDatabases, UpdateDatabase and
    ''' TransfareDatas. If the first open fails, GetSqlServerDatabases replaces its connection
    ''' string for good, so the later methods run on whichever string worked.
    ''' </summary>
    Public sConBag As New System.Data.SqlServerCe.SqlCeConnection(ConnectionString)
    Dim myDataset As New DataSet
    Dim myAdapter As New SqlceDataAdapter("", sConBag)

    ''' <summary>
    ''' This is the source folder. Every file the update applies, whether SQL script, executable,
    ''' database or document, is read from here.
    ''' </summary>
    Dim UpdateDirector As String = My.Application.Info.DirectoryPath & "\Updates"
    Dim DataDirectory As String = My.Application.Info.DirectoryPath & "\Data"
    Dim DocumentDirectory As String = My.Application.Info.DirectoryPath & "\Documents"
    Dim AdvertDirectory As String = My.Application.Info.DirectoryPath & "\Advert"
    Dim AppDirectory As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' Holds the current name from the Dir enumeration. It is shared by the copy loop in
    ''' tmrProc_Tick and by UpdateDatabase, which starts its own Dir scan, so UpdateDatabase must
    ''' finish before the loop begins.
    ''' </summary>
    Dim myFile As String

    ''' <summary>
    ''' Has two meanings over time. UpdateDatabase first uses it for the database version.
    ''' tmrProc_Tick then overwrites it with the program version from the registry, which decides
    ''' whether an executable replaces the main program.
    ''' </summary>
    Dim dVersion As Integer
    ''' <summary>
    ''' Holds the database version read when the connection is first tested. The scripts in
    ''' UpdateDatabase do not refresh it, so the DAT check in the copy loop compares against the
    ''' version from before any script ran.
    ''' </summary>
    Dim DatabasVersion As Integer

    Dim IsServerIsExit As Boolean = False
    Public Const glbProgramRegistry As String = "HKEY_LOCAL_MACHINE\Software\CalvaTia"

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = My.Application.Info.Title
            Dim myPhoto As String = My.Application.Info.DirectoryPath & "\Images\Updating.gif"
            If System.IO.File.Exists(myPhoto) = True Then pbProc.Image = Image.FromFile(myPhoto)
            lblVersion.Text = "Ver. " & My.Application.Info.Version.ToString
            ' The work starts from the timer and not here, so the form is painted and visible
            ' before the update begins.
            tmrProc.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the database opens and tblSystem gives a version. If the first open fails,
    ''' it retries once with a second connection string. Any other failure ends at L1 and returns
    ''' False, including a DatabaseVersion of DBNull, which cannot convert to Integer.
    ''' </summary>
    Private Function GetSqlServerDatabases(ByVal strServer As String) As Boolean
        Dim strDatabaseNames As String = ""
        On Error GoTo L0
        ' Closing first lets Open succeed even when the shared connection is already open.
        sConBag.Close()
        sConBag.Open()

200:    On Error GoTo L1
        ' Label 200 is reached both straight after a good open and after a retry with the second
        ' string. Either way, the same handler L1 guards this read.
        Dim sCmdTable As New SqlCeCommand("Select DatabaseVersion from tblSystem", sConBag)
        DatabasVersion = sCmdTable.ExecuteScalar
        GetSqlServerDatabases = True
        Exit Function
L0:
        ' The first error is cleared, so that L1 catches a failure of the old password too.
        On Error GoTo -1
        On Error GoTo L1
        ' The new string stays on sConBag, so every later command in this form uses the second
        ' connection string.
        sConBag.ConnectionString = "Persist Security Info = False; Password='<DATABASE_PASSWORD_OLD>';Data Source = '" & DataPath & "Database.dat';"
        sConBag.Open()
        GoTo 200
L1:
        GetSqlServerDatabases = False
    End Function

    Private Sub tmrProc_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrProc.Tick
        ' Turning the timer off at once makes the whole update run only one time.
        tmrProc.Enabled = False
        Try
            'İşlem Öncesi Tarih Düzenleme
            UpdateRegisterInfo()

            'SQL Server Baglantısını Kontrol Et
            lblStatus.Text = "SQL Server'e bağlanılıyor.."
            ' Lets the status label repaint before the connection attempt blocks the UI thread.
            My.Application.DoEvents()
            Dim myServer As String = "(local)"
            If GetSqlServerDatabases(myServer) = True Then
                IsServerIsExit = True
            Else
                MsgBox("Bu bilgisayarda SQL server bulunamadı.", MsgBoxStyle.Exclamation, "Cs JalveRio © 2014 Güncelleme")
                Exit Sub
            End If

            My.Application.DoEvents()
            'Ana Programı Denetle Açıksa Kapat ve Güncellemeçi Çalıştır.
            Call Processes_KillByExE("CalvaTia.exe")

            ' SQL scripts run before the file loop, so the schema is current before any database
            ' file is copied in.
            If IsServerIsExit = True Then UpdateDatabase()
            ' A missing registry value gives 0, so any numbered program executable then counts as
            ' newer.
            dVersion = My.Computer.Registry.GetValue(glbProgramRegistry, "Version", 0)
            ' Each report library is moved out of Resources only when the program folder has no
            ' copy yet. An existing copy is never replaced.
            If System.IO.File.Exists(AppDirectory & "\Resources\Microsoft.ReportViewer.Common.dll") = True Then
                If System.IO.File.Exists(AppDirectory & "\Microsoft.ReportViewer.Common.dll") = False Then
                    System.IO.File.Move(AppDirectory & "\Resources\Microsoft.ReportViewer.Common.dll", AppDirectory & "\Microsoft.ReportViewer.Common.dll")
                End If
            End If
            If System.IO.File.Exists(AppDirectory & "\Resources\Microsoft.ReportViewer.ProcessingObjectModel.dll") = True Then
                If System.IO.File.Exists(AppDirectory & "\Microsoft.ReportViewer.ProcessingObjectModel.dll") = False Then
                    System.IO.File.Move(AppDirectory & "\Resources\Microsoft.ReportViewer.ProcessingObjectModel.dll", AppDirectory & "\Microsoft.ReportViewer.ProcessingObjectModel.dll")
                End If
            End If
            If System.IO.File.Exists(AppDirectory & "\Resources\Microsoft.ReportViewer.WinForms.dll") = True Then
                If System.IO.File.Exists(AppDirectory & "\Microsoft.ReportViewer.WinForms.dll") = False Then
                    System.IO.File.Move(AppDirectory & "\Resources\Microsoft.ReportViewer.WinForms.dll", AppDirectory & "\Microsoft.ReportViewer.WinForms.dll")
                End If
            End If

            ' Dir with FileAttribute.Normal lists plain files. Each later Dir() call returns the
            ' next name, and an empty string ends the loop.
            myFile = Dir(UpdateDirector & "\" & "*.*", FileAttribute.Normal)
            While myFile <> ""
                ' Names of three characters or fewer are skipped. The EXE and DAT cases read a
                ' three-character number prefix from each name.
                If myFile.Length > 3 Then
                    Dim myFileType As String = UCase(System.IO.Path.GetExtension(myFile).TrimStart("."c))
                    Select Case myFileType
                        Case "EXE"
                            If myFile.Length > 7 Then
                                ' A name ending in NET.EXE replaces the main executable when its
                                ' number prefix is higher than the registry version. For example,
                                ' 105NET.EXE with registry version 104 gives 105 > 104, so it is
                                ' copied. The registry value is not changed here.
                                If UCase(myFile.Substring(myFile.Length - 7)) = "NET.EXE" Then
                                    If CInt(myFile.Substring(0, 3)) > dVersion Then System.IO.File.Copy(UpdateDirector & "\" & myFile, AppDirectory & "\" & "CalvaTia.exe", True)
                                Else
                                    ' Other executables whose names are longer than seven
                                    ' characters are skipped when they start with UPDATE. Any
                                    ' others are copied under their own names.
                                    If UCase(myFile.Substring(0, 6)) = "UPDATE" Then
                                        ' The jump lands just before Dir() so the enumeration
                                        ' still moves on. Without it the loop would process the
                                        ' same name forever.
                                        GoTo ContinueFor
                                    Else
                                        System.IO.File.Copy(UpdateDirector & "\" & myFile, AppDirectory & "\" & myFile, True)
                                    End If
                                End If
                            Else
                                ' Executables of four to seven characters are never checked for a
                                ' prefix and are always copied.
                                System.IO.File.Copy(UpdateDirector & "\" & myFile, AppDirectory & "\" & myFile, True)
                            End If
                        Case "ICO"
                            System.IO.File.Copy(UpdateDirector & "\" & myFile, AppDirectory & "\Images\" & myFile, True)
                        Case "DAT"
                            ' For example, 105Database.dat with a starting database version of 104
                            ' is applied. CByte accepts prefixes only up to 255.
                            If IsNumeric(myFile.Substring(0, 3)) = True Then
                                If CByte(myFile.Substring(0, 3)) > DatabasVersion Then
                                    ' The records are moved into the update file first. The file
                                    ' then overwrites Database.dat, so the user's records survive
                                    ' the schema change.
                                    Call TransfareDatas(UpdateDirector & "\" & myFile)
                                    System.IO.File.Copy(UpdateDirector & "\" & myFile, DataDirectory & "\" & "Database.dat", True)
                                End If
                            End If
                        Case "PDF", "MHT", "HTM", "HTML", "DOC"
                            If System.IO.Directory.Exists(DocumentDirectory) = False Then System.IO.Directory.CreateDirectory(DocumentDirectory)
                            System.IO.File.Copy(UpdateDirector & "\" & myFile, DocumentDirectory & "\" & myFile, True)
                        Case "SWF"
                            If System.IO.Directory.Exists(AdvertDirectory) = False Then System.IO.Directory.CreateDirectory(AdvertDirectory)
                            System.IO.File.Copy(UpdateDirector & "\" & myFile, AdvertDirectory & "\" & myFile, True)
                        ' Scripts were already run by UpdateDatabase, so they are not copied.
                        Case "SQL"
                        Case Else
                            ' Files with any other extension land in the program folder under
                            ' their own names.
                            System.IO.File.Copy(UpdateDirector & "\" & myFile, AppDirectory & "\" & myFile, True)
                    End Select
                End If
ContinueFor:
                myFile = Dir()
                My.Application.DoEvents()
            End While

            ' After the loop the user is told the update finished, and End then ends the process.
            lblStatus.Text = "Güncelleştime işlemi tamamlandı."
            MsgBox("Güncelleştirmeler başarıyla yüklenmiştir. ", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Güncelleme")

            End
            My.Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the producer and recipe header/line tables from the live database into a newer
    ''' database file before that file replaces it. If either side lacks tblReceteUst or tblUretici,
    ''' it returns quietly and the caller still copies the file.
    ''' </summary>
    Private Sub TransfareDatas(ByVal DataBase As String)
        Dim ConnectionString As String = "Persist Security Info = False; Password='<DATABASE_PASSWORD>';Data Source = '" & DataBase & "';"
        Dim mdbConBag As New System.Data.SqlServerCe.SqlCeConnection(ConnectionString)
        Try
            Dim mDataset As New DataSet
            sConBag.Close()
            ' Opens sConBag fresh, whatever state GetSqlServerDatabases left it in.
            sConBag.Open()

            Dim sCmdTable As New SqlCeCommand("Select table_Name from information_schema.tables Where Table_Name='tblReceteUst'", sConBag)
            ' ExecuteScalar returns Nothing when information_schema has no row for the table name.
            ' That is the normal sign that the table does not exist.
            If IsNothing(sCmdTable.ExecuteScalar) = True Then Exit Sub
            If IsDBNull(sCmdTable.ExecuteScalar) = True Then Exit Sub
            sCmdTable.CommandText = "Select table_Name from information_schema.tables Where Table_Name='tblUretici'"
            If IsNothing(sCmdTable.ExecuteScalar) = True Then Exit Sub
            If IsDBNull(sCmdTable.ExecuteScalar) = True Then Exit Sub

            Dim myAdapterUstRead As New SqlCeDataAdapter("Select * from tblReceteUst", sConBag)
            ' The S suffix marks source tables and the D suffix marks destination tables. This
            ' keeps both copies apart within the one DataSet.
            myAdapterUstRead.Fill(mDataset, "tblReceteUstS")

            myAdapterUstRead.SelectCommand.CommandText = "Select * from tblReceteAlt"
            myAdapterUstRead.Fill(mDataset, "tblReceteAltS")

            myAdapterUstRead.SelectCommand.CommandText = "Select * from tblUretici"
            myAdapterUstRead.Fill(mDataset, "tblUreticiS")

            mdbConBag.Open()

            sCmdTable = New SqlCeCommand("Select table_Name from information_schema.tables Where Table_Name='tblReceteUst'", mdbConBag)
            If IsNothing(sCmdTable.ExecuteScalar) = True Then Exit Sub
            If IsDBNull(sCmdTable.ExecuteScalar) = True Then Exit Sub
            sCmdTable.CommandText = "Select table_Name from information_schema.tables Where Table_Name='tblUretici'"
            If IsNothing(sCmdTable.ExecuteScalar) = True Then Exit Sub
            If IsDBNull(sCmdTable.ExecuteScalar) = True Then Exit Sub

            ' The update file's tables are emptied before their schemas are loaded. The D tables
            ' then start empty, and every copied row is a new row that Update inserts.
            sCmdTable.CommandText = "Delete from tblReceteUst"
            sCmdTable.ExecuteNonQuery()
            sCmdTable.CommandText = "Delete from tblReceteAlt"
            sCmdTable.ExecuteNonQuery()
            sCmdTable.CommandText = "Delete from tblUretici"
            sCmdTable.ExecuteNonQuery()

            Dim myAdapterUstInsert As New SqlCeDataAdapter("Select * from tblReceteUst", mdbConBag)
            myAdapterUstInsert.Fill(mDataset, "tblReceteUstD")
            ' The command builder makes the INSERT commands from the adapter's SELECT. This needs
            ' the update file's table to have a primary key.
            Dim myBuilder As New SqlCeCommandBuilder(myAdapterUstInsert)
            myAdapterUstInsert.InsertCommand = myBuilder.GetInsertCommand
            myAdapterUstInsert.UpdateCommand = myBuilder.GetUpdateCommand

            Dim myAdapterAltInsert As New SqlCeDataAdapter("Select * from tblReceteAlt", mdbConBag)
            myAdapterAltInsert.Fill(mDataset, "tblReceteAltD")
            Dim myBuilderAlt As New SqlCeCommandBuilder(myAdapterAltInsert)
            myAdapterAltInsert.InsertCommand = myBuilderAlt.GetInsertCommand
            myAdapterAltInsert.UpdateCommand = myBuilderAlt.GetUpdateCommand

            Dim myAdapterUreticiInsert As New SqlCeDataAdapter("Select * from tblUretici", mdbConBag)
            myAdapterUreticiInsert.Fill(mDataset, "tblUreticiD")
            Dim myBuilderUretici As New SqlCeCommandBuilder(myAdapterUreticiInsert)
            myAdapterUreticiInsert.InsertCommand = myBuilderUretici.GetInsertCommand
            myAdapterUreticiInsert.UpdateCommand = myBuilderUretici.GetUpdateCommand

            ' Producers are copied only when both sides have DogumYeri. Otherwise tblUretici in
            ' the update file stays empty.
            If mDataset.Tables("tblUreticiS").Columns.Contains("DogumYeri") = True And mDataset.Tables("tblUreticiD").Columns.Contains("DogumYeri") = True Then
                If mDataset.Tables("tblUreticiS").Rows.Count > 0 Then
                    Dim mdRow As DataRow
                    Dim i As Integer
                    For i = 0 To mDataset.Tables("tblUreticiS").Rows.Count - 1
                        mdRow = mDataset.Tables("tblUreticiD").NewRow
                        mdRow("UreticiNo") = mDataset.Tables("tblUreticiS").Rows(i)("UreticiNo")
                        mdRow("AdiSoyadi") = mDataset.Tables("tblUreticiS").Rows(i)("AdiSoyadi")
                        mdRow("KimlikNo") = mDataset.Tables("tblUreticiS").Rows(i)("KimlikNo")
                        mdRow("BabaAdi") = mDataset.Tables("tblUreticiS").Rows(i)("BabaAdi")
                        mdRow("DogumYeri") = mDataset.Tables("tblUreticiS").Rows(i)("DogumYeri")
                        mDataset.Tables("tblUreticiD").Rows.Add(mdRow)
                    Next
                End If
            End If

            ' Recipe headers need UreticiNo on both sides. Aciklama and SeriNo below are copied
            ' only when both schemas have them and are left unset otherwise.
            If mDataset.Tables("tblReceteUstD").Columns.Contains("UreticiNo") = True And mDataset.Tables("tblReceteUstS").Columns.Contains("UreticiNo") = True Then
                If mDataset.Tables("tblReceteUstS").Rows.Count > 0 Then
                    Dim mdRow As DataRow
                    Dim i As Integer
                    For i = 0 To mDataset.Tables("tblReceteUstS").Rows.Count - 1
                        mdRow = mDataset.Tables("tblReceteUstD").NewRow
                        mdRow("ReceteUstID") = mDataset.Tables("tblReceteUstS").Rows(i)("ReceteUstID")
                        mdRow("Tarih") = mDataset.Tables("tblReceteUstS").Rows(i)("Tarih")
                        mdRow("UreticiNo") = mDataset.Tables("tblReceteUstS").Rows(i)("UreticiNO")
                        mdRow("IlceID") = mDataset.Tables("tblReceteUstS").Rows(i)("IlceID")
                        mdRow("MahalleKoy") = mDataset.Tables("tblReceteUstS").Rows(i)("MahalleKoy")
                        mdRow("Bitki") = mDataset.Tables("tblReceteUstS").Rows(i)("Bitki")
                        mdRow("Hastalik") = mDataset.Tables("tblReceteUstS").Rows(i)("Hastalik")
                        mdRow("AraziMiktari") = mDataset.Tables("tblReceteUstS").Rows(i)("AraziMiktari")
                        If mDataset.Tables("tblReceteUstD").Columns.Contains("Aciklama") = True And mDataset.Tables("tblReceteUstS").Columns.Contains("Aciklama") Then
                            mdRow("Aciklama") = mDataset.Tables("tblReceteUstS").Rows(i)("Aciklama")
                        End If
                        If mDataset.Tables("tblReceteUstD").Columns.Contains("SeriNo") = True And mDataset.Tables("tblReceteUstS").Columns.Contains("SeriNo") = True Then
                            mdRow("SeriNo") = mDataset.Tables("tblReceteUstS").Rows(i)("SeriNo")
                        End If
                        mDataset.Tables("tblReceteUstD").Rows.Add(mdRow)
                    Next
                End If
            End If

            ' Recipe lines are copied with no column check except Hasat. So the listed columns
            ' must exist in both files.
            If mDataset.Tables("tblReceteAltS").Rows.Count > 0 Then
                Dim mdRow As DataRow
                Dim i As Integer
                For i = 0 To mDataset.Tables("tblReceteAltS").Rows.Count - 1
                    mdRow = mDataset.Tables("tblReceteAltD").NewRow
                    mdRow("ReceteAltID") = mDataset.Tables("tblReceteAltS").Rows(i)("ReceteAltID")
                    mdRow("ReceteUstID") = mDataset.Tables("tblReceteAltS").Rows(i)("ReceteUstID")
                    mdRow("EtkiliMaddeID") = mDataset.Tables("tblReceteAltS").Rows(i)("EtkiliMaddeID")
                    mdRow("MaddeMiktari") = mDataset.Tables("tblReceteAltS").Rows(i)("MaddeMiktari")
                    mdRow("FormulasyonID") = mDataset.Tables("tblReceteAltS").Rows(i)("FormulasyonID")
                    mdRow("KullanimDozu") = mDataset.Tables("tblReceteAltS").Rows(i)("KullanimDozu")
                    mdRow("Uygulama") = mDataset.Tables("tblReceteAltS").Rows(i)("Uygulama")
                    mdRow("Toplam") = mDataset.Tables("tblReceteAltS").Rows(i)("Toplam")
                    If mDataset.Tables("tblReceteAltD").Columns.Contains("Hasat") = True And mDataset.Tables("tblReceteAltS").Columns.Contains("Hasat") = True Then
                        mdRow("Hasat") = mDataset.Tables("tblReceteAltS").Rows(i)("Hasat")
                    End If
                    mDataset.Tables("tblReceteAltD").Rows.Add(mdRow)
                Next
            End If

            ' Producers are written first, then recipe lines, then headers. Each call inserts only
            ' the rows added above.
            myAdapterUreticiInsert.Update(mDataset.Tables("tblUreticiD"))
            myAdapterAltInsert.Update(mDataset.Tables("tblReceteAltD"))
            myAdapterUstInsert.Update(mDataset.Tables("tblReceteUstD"))

            ' An error goes to the caller, which shows it and does not copy the update database
            ' over the user's records.
        Finally
            ' Runs on every exit, including the early Exit Sub returns, so both files are closed
            ' before the caller copies over Database.dat.
            sConBag.Close()
            mdbConBag.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs each numbered SQL script in the Updates folder that is newer than the database version.
    ''' Afterwards it records that script's number in tblSystem.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim sQ As String = ""
        Dim sCmdTable As New SqlCeCommand("Select DatabaseVersion from tblSystem", sConBag)
        ' An empty tblSystem returns Nothing, not DBNull. That passes this check and converts to
        ' 0, so every script would be newer.
        If IsDBNull(sCmdTable.ExecuteScalar) = True Then
            MsgBox("Beklenmeyen bir hata oluştu. Veritabanın versiyon bilgisi bulunamadı. Bu yüzden bu veritabanı güncellenemedi.", MsgBoxStyle.Critical, "Hata")
            Exit Sub
        Else
            dVersion = sCmdTable.ExecuteScalar
        End If

        Dim sqlFiles As New List(Of String)
        myFile = Dir(UpdateDirector & "\" & "*.sql", FileAttribute.Normal)
        While myFile <> ""
            sqlFiles.Add(myFile)
            myFile = Dir()
        End While
        ' An ordinal sort puts three-digit prefixes in ascending order, for example 101, 102, 110.
        ' This makes scripts apply in version order.
        sqlFiles.Sort(StringComparer.Ordinal)
        For Each myFile In sqlFiles
            If IsNumeric(myFile.Substring(0, 3)) = True Then
                ' The version is saved after each script, not once at the end. If one script
                ' throws, the stored version stays at the last script that succeeded, and a later
                ' run resumes from the failed one. The exception reaches the Catch in
                ' tmrProc_Tick.
                If CInt(myFile.Substring(0, 3)) > dVersion Then
                    ' The script is read using Windows code page 1254 (Turkish), so Turkish
                    ' characters in the SQL text are kept.
                    sQ = System.IO.File.ReadAllText(UpdateDirector & "\" & myFile, System.Text.Encoding.GetEncoding(1254))
                    sCmdTable.CommandText = sQ
                    lblStatus.Text = myFile & " sorgusu işletiliyor.."
                    sCmdTable.ExecuteNonQuery()
                    My.Application.DoEvents()
                    sCmdTable.CommandText = "Update tblSystem Set DatabaseVersion=" & CInt(myFile.Substring(0, 3))
                    sCmdTable.ExecuteNonQuery()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Ends every running process whose name matches the given executable name, comparing without
    ''' regard to case. The Process name has no extension, so .EXE is added before comparing.
    ''' </summary>
    Sub Processes_KillByExE(ByVal kProcessID As String)
        Dim pProcesses() = System.Diagnostics.Process.GetProcesses
        Dim pProcess As Process
        For Each pProcess In pProcesses
            If UCase(pProcess.ProcessName) & ".EXE" = UCase(kProcessID) Then
                pProcess.Kill()
                ' Waits until the process has fully exited, so its files are released before the
                ' copy loop runs.
                pProcess.WaitForExit()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Characters 4 to 9 of the Oem2 value are read as a yyddMM date. That date goes back through
    ''' CDate, one year is subtracted, and the result goes to CreateDateFormat and is saved as SD.
    ''' decDateFormat and CDate both use the current culture, so the short date string converts back
    ''' the same way.
    ''' </summary>
    Private Sub UpdateRegisterInfo()
        Dim myOem2 As String = My.Computer.Registry.GetValue(glbProgramRegistry, "Oem2", "")
        If myOem2.Length > 6 Then My.Computer.Registry.SetValue(glbProgramRegistry, "SD", CreateDateFormat(CDate(decDateFormat(myOem2.Substring(4, 6))).AddYears(-1)))
    End Sub

    ' FUNCTION TO DECODE DATE IN yyddMM FORMAT
    Function decDateFormat(ByVal myDate As String, Optional ByVal Encrypted As Boolean = False) As String
        ' Characters 0 and 1 are the year, added after "20"; characters 2 and 3 are the day;
        ' characters 4 and 5 are the month. When Encrypted is set, 10 is taken off each character
        ' code, so ':' (58) becomes '0' (48). Each two-character string is converted to an
        ' Integer.
        Dim CompanyMonth, CompanyDay, CompanyYear As Integer
        Dim dateSeparator As String

        ' RETURN SYSTEM DATE SEPARATOR
        dateSeparator = DateTimeFormatInfo.CurrentInfo.DateSeparator

        ' CHECK DATE LENGTH
        If Len(myDate) <> 6 Then
            ' Any input that is not exactly six characters gives "-" instead of a date.
            Return "-"
        End If

        ' FORMAT DAY
        CompanyDay = Chr(Asc(myDate.Substring(2, 1)) - CByte(IIf(Encrypted = True, 10, 0))) & _
                   Chr(Asc(myDate.Substring(3, 1)) - CByte(IIf(Encrypted = True, 10, 0)))
        ' FORMAT MONTH
        CompanyMonth = Chr(Asc(myDate.Substring(4, 1)) - CByte(IIf(Encrypted = True, 10, 0))) & _
                   Chr(Asc(myDate.Substring(5, 1)) - CByte(IIf(Encrypted = True, 10, 0)))
        ' FORMET YEAR
        CompanyYear = "20" & Chr(Asc(myDate.Substring(0, 1)) - CByte(IIf(Encrypted = True, 10, 0))) & _
                   Chr(Asc(myDate.Substring(1, 1)) - CByte(IIf(Encrypted = True, 10, 0)))

        ' BUILD DATE AND RETURN
        Dim MyDateTime As New Date(CompanyYear, CompanyMonth, CompanyDay)
        ' The result is formatted with the current culture's short date pattern, so the caller's
        ' CDate reads it under the same culture.
        Return MyDateTime.ToShortDateString
    End Function
End Class
