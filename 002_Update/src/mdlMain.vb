' Manages a machine-bound licence and a trial period, both kept under one registry key, and holds
' the module's shared compact-database connection. CheckLicence calls CreateOems to derive hex key
' fragments from a drive identifier and compares them with the stored Serial values. It then
' validates the stored Oem2 code, which carries an expiry date and a check digit, and falls back
' to a trial counted from an encoded start date. Dates move between CreateDateFormat and
' decDateFormat as six characters (year, day, month). CreateOems must run before OemKeys is read,
' and results land in the shared LicenceStatus.
Imports System
Imports System.Data
Imports System.Globalization
Imports System.Data.SqlServerCe
Imports Microsoft.VisualBasic.FileIO

Module mdlMain

    ''' <summary>
    ''' Trial length in days, added to the stored start date in CheckLicence.
    ''' </summary>
    Public Const DemoTime As Byte = 20
    Public Const glbProgramRegistry As String = "HKEY_LOCAL_MACHINE\Software\CalvaTia"
    Private DataPath As String = My.Application.Info.DirectoryPath & "\Data\"
    ''' <summary>
    ''' Built once at module initialisation from the Data folder beside the executable.
    ''' </summary>
    Private ConnectionString As String = "Persist Security Info = False; Password='<password>';Data Source = '" & DataPath & "Database.dat';"
    ''' <summary>
    ''' Created here but not opened; callers open and close it.
    ''' </summary>
    Public sConBag As New SqlCeConnection(ConnectionString)

    Public blnNewUpdates As Boolean = False

    ''' <summary>
    ''' ANSI variant, so the string buffers must be preallocated for the API to write into.
    ''' </summary>
    Private Declare Function GetVolumeInformation Lib "Kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String,
                                                                                              ByVal lpVolumeNameBuffer As String,
                                                                                              ByVal nVolumeNameSize As Integer,
                                                                                              ByRef lpVolumeSerialNumber As Integer,
                                                                                              ByRef lpMaximumComponentLength As Integer,
                                                                                              ByRef lpFileSystemFlags As Integer,
                                                                                              ByVal lpFileSystemNameBuffer As String,
                                                                                              ByVal nFileSystemNameSize As Integer) As Integer

    ''' <summary>
    ''' Returns the volume serial as a decimal string; the serial arrives in an Integer, so it can
    ''' be negative.
    ''' </summary>
    Public Function SerialNumber(Optional ByVal Drive As String = "C:\") As String
        Dim Serial As Integer
        ' Filled with Chr(0) so the buffer has room, and the trailing nulls can be cut at the
        ' first null afterwards.
        Dim vol As String = New String(Chr(0), 255)
        Dim fname As New String(Chr(0), 255)
        Dim vlen As Integer = 255
        Dim mlen As Integer
        Dim flags As Integer

        GetVolumeInformation(Drive,
                             vol,
                             vlen,
                             Serial,
                             mlen,
                             flags,
                             fname,
                             255)
        vol = Left(vol, InStr(1, vol, Chr(0), CompareMethod.Binary) - 1)   'get rid of the extra Chr(0)'s
        fname = Left(fname, InStr(1, fname, Chr(0), CompareMethod.Binary) - 1)   'get rid of the extra Chr(0)'s
        If Serial.ToString.Length < 8 Then
            'Pad the serial number with zeros in the front if necessary
            Serial = CInt(Format(Serial, "00000000"))
        End If

        'return the serial number 
        Return Serial.ToString.Trim()
    End Function

    ''' <summary>
    ''' Queries WMI for disk drives and keeps the caption of the last instance enumerated; the
    ''' result is empty when there are none.
    ''' </summary>
    Public Function HDDSerialNumber() As String
        Dim tmp As String = ""
        Dim oms As New System.Management.ManagementClass("Win32_DiskDrive")
        Dim omo As System.Management.ManagementObject

        For Each omo In oms.GetInstances()
            tmp = omo.GetPropertyValue("caption")

        Next

        If tmp.Length < 8 Then
            'Pad the serial number with zeros in the front if necessary
            tmp = Format(tmp, "00000000")
        End If

        Return tmp.Trim
    End Function

    ''' <summary>
    ''' Licenced means the stored keys matched. Expired covers both the licensed and the trial path.
    ''' UsedDays is set only during a running trial.
    ''' </summary>
    Public Structure _LicenceStatus
        Dim Expired As Boolean
        Dim Licenced As Boolean
        Dim UsedDays As Byte
    End Structure
    Public LicenceStatus As _LicenceStatus

    ''' <summary>
    ''' Serial1 to Serial4 hold three hex characters each, and Oem2 holds four decimal digits.
    ''' </summary>
    Public Structure _OemKeys
        Dim Serial1 As String
        Dim Serial2 As String
        Dim Serial3 As String
        Dim Serial4 As String
        Dim Oem2 As String
        Dim OemCRC As String
    End Structure
    Public OemKeys As _OemKeys

    Public Function GetCurrentDrive() As String
        ' Takes the root of the current directory, e.g. "C:\".
        Dim Drive As String = Left(My.Computer.FileSystem.CurrentDirectory, 3)
        Return Drive
    End Function

    ''' <summary>
    ''' Each fragment multiplies the ASCII codes at character positions 2·2, 3·4, 6·6 and 7·8,
    ''' multiplies by 1.5, and keeps the first three hex digits. The identifier therefore needs at
    ''' least eight characters, because Asc of an empty Mid throws. Example: '1' is 49, and
    ''' 49·49·1.5 = 3601.5, which Hex rounds to 3602 = E12.
    ''' </summary>
    Public Sub CreateOems(Optional NewOem As Boolean = False)
        Dim CurrentDisk As String = SerialNumber("C:\")


        ' With NewOem the disk caption is used instead of the C: volume serial.
        If NewOem Then CurrentDisk = HDDSerialNumber()

        OemKeys.Serial1 = Left(Hex(Val(Asc(Mid(CurrentDisk, 2, 1))) * (Val(Asc(Mid(CurrentDisk, 2, 1)))) * 1.5), 3)
        OemKeys.Serial2 = Left(Hex(Val(Asc(Mid(CurrentDisk, 3, 1))) * Val(Asc(Mid(CurrentDisk, 4, 1))) * 1.5), 3)
        OemKeys.Serial3 = Left(Hex(Val(Asc(Mid(CurrentDisk, 6, 1))) * (Val(Asc(Mid(CurrentDisk, 6, 1)))) * 1.5), 3)
        OemKeys.Serial4 = Left(Hex(Val(Asc(Mid(CurrentDisk, 7, 1))) * Val(Asc(Mid(CurrentDisk, 8, 1))) * 1.5), 3)


        ' The last hex digit of Serial1 and of Serial4 are each turned into a two-digit decimal,
        ' e.g. "E12" gives "02".
        OemKeys.Oem2 = Format(Convert.ToInt16(OemKeys.Serial1.Substring(2), 16), "00")
        OemKeys.Oem2 = OemKeys.Oem2 & Format(Convert.ToInt16(OemKeys.Serial4.Substring(2), 16), "00")
    End Sub

    Public Sub CheckLicence()
        Dim sOem2 As String
        Dim sProcessing As String
        Dim sSerial1 As String
        Dim sSerial2 As String
        Dim sSerial3 As String
        Dim sSerial4 As String
        Dim sSD As String

        ' Reset first, so each branch below only has to set it when it succeeds.
        LicenceStatus.Licenced = False

        CreateOems()

        ' SD is the encoded trial start; it is written with today's value when absent.
        sSD = My.Computer.Registry.GetValue(glbProgramRegistry, "SD", "0")
        If IsNothing(sSD) = True Or sSD = "0" Then
            sSD = CreateDateFormat(Now.ToShortDateString)
            My.Computer.Registry.SetValue(glbProgramRegistry, "SD", sSD)
        End If

        'First Start Application
        sProcessing = My.Computer.Registry.GetValue(glbProgramRegistry, "Processing", "")
        ' Processing is 1 on first run and 0 once expired. Every later path requires 1 before it
        ' reports an unexpired state.
        If IsNothing(sProcessing) = True Or sProcessing = "" Then
            My.Computer.Registry.SetValue(glbProgramRegistry, "Processing", 1, Microsoft.Win32.RegistryValueKind.DWord)
            sProcessing = "1"
        End If

        'Read From Registry
        sSerial1 = My.Computer.Registry.GetValue(glbProgramRegistry, "Serial1", "")
        sSerial2 = My.Computer.Registry.GetValue(glbProgramRegistry, "Serial2", "")
        sSerial3 = My.Computer.Registry.GetValue(glbProgramRegistry, "Serial3", "")
        sSerial4 = My.Computer.Registry.GetValue(glbProgramRegistry, "Serial4", "")

        sOem2 = My.Computer.Registry.GetValue(glbProgramRegistry, "Oem2", "")

        ' An 11-character Oem2 holds 4 key digits, 6 plain date characters (yyddmm) and 1 check
        ' digit.
        If sOem2.Length = 11 Then
            ' If the embedded expiry lies more than a year and a day ahead, Processing is cleared.
            If CDate(decDateFormat(sOem2.Substring(4, 6))).AddYears(-1).AddDays(-1) > Now Then
                My.Computer.Registry.SetValue(glbProgramRegistry, "Processing", 0, Microsoft.Win32.RegistryValueKind.DWord)
                sProcessing = "0"
            End If
        End If

        ' Each stored fragment must have exactly three characters before the comparison is made.
        If Len(sSerial1) = 3 And _
             Len(sSerial2) = 3 And _
             Len(sSerial3) = 3 And _
             Len(sSerial4) = 3 Then

            If sSerial1 = OemKeys.Serial1 And _
                sSerial2 = OemKeys.Serial2 And _
                sSerial3 = OemKeys.Serial3 And _
                sSerial4 = OemKeys.Serial4 Then

                If sOem2.Length = 11 Then
                    If OemKeys.Oem2 = sOem2.Substring(0, 4) Then
                        If IsNumeric(sOem2.Substring(4, 6)) Then
                            ' The first ten characters, read as a number mod 3, must equal the
                            ' eleventh; e.g. a digit sum of 24 gives remainder 0, so the last
                            ' character must be "0".
                            If CLng(sOem2.Substring(0, 10)) Mod 3 = sOem2.Substring(10, 1) Then
                                If IsDate(decDateFormat(sOem2.Substring(4, 6))) Then
                                    ' A valid code counts as licensed only while in date and with
                                    ' Processing still 1.
                                    If Now <= CDate(decDateFormat(sOem2.Substring(4, 6))) And sProcessing = "1" Then
                                        LicenceStatus.Licenced = True
                                        LicenceStatus.Expired = False

                                    Else
                                        ' Past expiry the licence stays Licenced but Expired, and
                                        ' Processing is cleared so later runs stay expired.
                                        LicenceStatus.Licenced = True
                                        LicenceStatus.Expired = True
                                        My.Computer.Registry.SetValue(glbProgramRegistry, "Processing", 0, Microsoft.Win32.RegistryValueKind.DWord)

                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Trial path, reached whenever any key check above failed.
        If LicenceStatus.Licenced = False Then
            If IsDate(CDate(decDateFormat(sSD, True))) Then
                If Now <= CDate(decDateFormat(sSD, True)).AddDays(DemoTime) And sProcessing = "1" Then
                    LicenceStatus.Licenced = False
                    LicenceStatus.Expired = False
                    ' Whole days since the trial start, e.g. 5 when started five days ago.
                    LicenceStatus.UsedDays = DateDiff(DateInterval.Day, CDate(decDateFormat(sSD, True)), Now)
                Else
                    LicenceStatus.Licenced = False
                    LicenceStatus.Expired = True
                    My.Computer.Registry.SetValue(glbProgramRegistry, "Processing", 0, Microsoft.Win32.RegistryValueKind.DWord)
                End If
            Else
                ' An unreadable start date ends the trial immediately.
                LicenceStatus.Licenced = False
                LicenceStatus.Expired = True
                My.Computer.Registry.SetValue(glbProgramRegistry, "Processing", 0, Microsoft.Win32.RegistryValueKind.DWord)
            End If
        End If

        'Save If Necessary
        If LicenceStatus.Licenced = True Then
            ' Keys are recomputed from the disk caption and written back over the stored ones.
            CreateOems(True)

            ' Replace swaps every occurrence of the first four characters, not only the leading
            ' ones.
            My.Computer.Registry.SetValue(glbProgramRegistry, "Oem2", sOem2.Replace(Left(sOem2, 4), OemKeys.Oem2))
            My.Computer.Registry.SetValue(glbProgramRegistry, "Serial1", OemKeys.Serial1)
            My.Computer.Registry.SetValue(glbProgramRegistry, "Serial2", OemKeys.Serial2)
            My.Computer.Registry.SetValue(glbProgramRegistry, "Serial3", OemKeys.Serial3)
            My.Computer.Registry.SetValue(glbProgramRegistry, "Serial4", OemKeys.Serial4)

        End If

    End Sub

    ''' <summary>
    ''' Builds yyddmm from the date, then shifts each character code up by 10, so digits '0'–'9'
    ''' become codes 58–67, e.g. '2' (50) becomes '&lt;' (60).
    ''' </summary>
    Public Function CreateDateFormat(ByVal myDate As Date) As String

        Dim curLet As Char
        Dim retTxt As String = ""
        Dim I As Integer

        Dim buf As String = myDate.Year.ToString.Substring(2, 2) & Format(myDate.Day, "00") & Format(myDate.Month, "00")

        For I = 0 To buf.Length - 1
            curLet = buf(I)
            retTxt = retTxt & Chr(Asc(curLet) + 10)
        Next

        Return retTxt

    End Function

    ''' <summary>
    ''' Reverses CreateDateFormat. It subtracts 10 from each code when Encrypted and reads year, day
    ''' and month from positions 0–1, 2–3 and 4–5. It returns "-" for any input not six characters
    ''' long.
    ''' </summary>
    Public Function decDateFormat(ByVal myDate As String, Optional ByVal Encrypted As Boolean = False) As String

        Dim fYear As Integer
        Dim fMonth As Integer
        Dim fDay As Integer
        Dim buf As String = DateTimeFormatInfo.CurrentInfo.DateSeparator

        If Len(myDate) <> 6 Then Return "-"

        fDay = CType((Chr(Asc(myDate.Substring(2, 1)) - CByte(IIf(Encrypted, 10, 0))) & Chr(Asc(myDate.Substring(3, 1)) - CByte(IIf(Encrypted, 10, 0)))), Integer)
        fMonth = CType((Chr(Asc(myDate.Substring(4, 1)) - CByte(IIf(Encrypted, 10, 0))) & Chr(Asc(myDate.Substring(5, 1)) - CByte(IIf(Encrypted, 10, 0)))), Integer)
        ' The year is prefixed with "20", so only 2000–2099 can be expressed.
        fYear = CType(("20" & Chr(Asc(myDate.Substring(0, 1)) - CByte(IIf(Encrypted, 10, 0))) & Chr(Asc(myDate.Substring(1, 1)) - CByte(IIf(Encrypted, 10, 0)))), Integer)

        ' An impossible day or month makes this constructor throw.
        Dim RetDate As Date = New Date(fYear, fMonth, fDay)

        ' Returned as a current-culture short date string, which CDate and IsDate in CheckLicence
        ' parse back.
        Return (RetDate.ToShortDateString)

    End Function

End Module
