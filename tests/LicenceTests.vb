''' <summary>
''' Registering a licence number from the help menu (frmRegister). The numbers are made up, so
''' the program refuses them.
''' </summary>
Public Class LicenceTests

    Public Sub New()
        ResetRegistry()
        ' The trial as the program's start finds it, begun five days ago.
        Microsoft.Win32.Registry.SetValue(ProgramKey, "SD", CalvaTia.mdlMain.CreateDateFormat(Today.AddDays(-5)))
        CalvaTia.mdlMain.CheckLicence()
    End Sub

    ''' <summary>
    ''' Enters the number in frmRegister, opened from the main form's menu, saves it and closes
    ''' the form; returns the texts of the dialogs that opened.
    ''' </summary>
    Private Function Register(ByVal ParamArray parts() As String) As List(Of String)
        Dim seen As List(Of String) = Nothing
        OnUiThread(Sub()
                       Using answers As New DialogAnswers(New Action(Of Form)(Sub(f As Form)
                                                                                  Dim form As CalvaTia.frmRegister = CType(f, CalvaTia.frmRegister)
                                                                                  Dim boxes As TextBox() = {form.txtSerial1, form.txtSerial2, form.txtSerial3, form.txtSerial4, form.txtOem2}
                                                                                  For i As Integer = 0 To 4
                                                                                      boxes(i).Text = parts(i)
                                                                                  Next
                                                                                  ' Clicked once this answer is done: no answer comes while one runs.
                                                                                  form.BeginInvoke(New Action(Sub()
                                                                                                                  form.btnKaydet.PerformClick()
                                                                                                                  form.btnKapat.PerformClick()
                                                                                                              End Sub))
                                                                              End Sub), DialogResult.OK)
                           ClickItem(CalvaTia.My.MyProject.Forms.frmMain, "LisansNumarasıKayıdıToolStripMenuItem")
                           seen = answers.Seen
                       End Using
                   End Sub)
        Return seen
    End Function

    Private Sub AssertStillInTrial()
        Assert.False(CalvaTia.mdlMain.LicenceStatus.Licenced)
        Assert.False(CalvaTia.mdlMain.LicenceStatus.Expired)
        Assert.Equal(5, CInt(CalvaTia.mdlMain.LicenceStatus.UsedDays))
        Assert.Equal(1, Microsoft.Win32.Registry.GetValue(ProgramKey, "Processing", Nothing))
    End Sub

    ''' <summary>
    ''' A made-up number, and one whose date can't be read (the check stops at it), are refused
    ''' and taken back; the trial goes on.
    ''' </summary>
    <Fact>
    Public Sub A_made_up_number_is_stored_checked_and_refused()
        For Each oem2 As String In {"12340101010", "ABCDEFGHIJK"}
            Dim seen As List(Of String) = Register("ABC", "DEF", "123", "456", oem2)

            Assert.Equal({"Lisans Numarası Kaydı", "Girdiğiniz lisans numarası bu bilgisayar için geçerli değildir. Lütfen numarayı kontrol ediniz."}, seen)
            AssertStillInTrial()
            For Each name As String In {"Serial1", "Serial2", "Serial3", "Serial4", "Oem2"}
                Assert.Equal("", Microsoft.Win32.Registry.GetValue(ProgramKey, name, ""))
            Next
            CalvaTia.mdlMain.CheckLicence()
            AssertStillInTrial()
        Next
    End Sub

    ''' <summary>
    ''' A number dated more than a year ahead is refused, and the check's verdict on it stands:
    ''' the trial is ended.
    ''' </summary>
    <Fact>
    Public Sub A_number_the_check_takes_as_forged_is_refused_and_ends_the_trial()
        Dim seen As List(Of String) = Register("ABC", "DEF", "123", "456", "12349901010")

        Assert.Equal("Girdiğiniz lisans numarası bu bilgisayar için geçerli değildir. Lütfen numarayı kontrol ediniz." & vbCrLf & "Deneme süreniz sona ermiştir.", seen(1))
        Assert.False(CalvaTia.mdlMain.LicenceStatus.Licenced)
        Assert.True(CalvaTia.mdlMain.LicenceStatus.Expired)
        Assert.Equal(0, Microsoft.Win32.Registry.GetValue(ProgramKey, "Processing", Nothing))
        Assert.Equal("", Microsoft.Win32.Registry.GetValue(ProgramKey, "Oem2", ""))
    End Sub

End Class
