Imports CalvaTia.com.calvatia.www

''' <summary>
''' Membership through frmIletisim, the usage report at start and the invitation, with the
''' membership service running on the address of the program's setting and a member file of its
''' own.
''' </summary>
Public Class MembershipTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temporary folder, named with a fresh GUID, so member files
    ''' never carry over between tests; Dispose deletes it with everything in it.
    ''' </summary>
    Private ReadOnly mFolder As String = Path.Combine(Path.GetTempPath(), "CalvaTiaMembers" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' The membership service process started by the constructor; it runs for the whole test and is
    ''' stopped in Dispose.
    ''' </summary>
    Private ReadOnly mService As Process

    ''' <summary>
    ''' Resets the registry and database and clears the signed-in user first, then launches the
    ''' service and blocks until it answers or the deadline passes, so every test begins with an
    ''' empty member file and a listening service.
    ''' </summary>
    Public Sub New()
        ResetRegistry()
        ResetDatabase()
        CalvaTia.mdlMain.UserInfo = New CalvaTia.mdlMain._UserInfo
        Directory.CreateDirectory(mFolder)
        ' The service runs under mono with two quoted arguments, the address to listen on and the
        ' member file to write; the quotes keep a path with spaces as one argument.
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(Folder, "../../out/MembershipService.exe") & """ http://localhost:8731/ """ & MemberFile & """") With {.UseShellExecute = False}
        mService = Process.Start(psi)
        ' Waiting ends after about 20 seconds; with the 100 ms pause below that is roughly 200
        ' attempts.
        Dim limit As Date = Now.AddSeconds(20)
        Do
            Try
                Dim service As New Service1
                ' The call only probes that the service is listening; its answer is ignored and
                ' any exception means another try.
                service.isuserexist("")
                Exit Do
            Catch ex As Exception
                ' A service that has already exited will never answer, so the loop stops at once
                ' instead of waiting out the deadline; the last call's error is kept as the inner
                ' exception.
                If mService.HasExited OrElse Now > limit Then Throw New Exception("The membership service did not answer.", ex)
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Process.Kill throws on a process that has already exited, hence the check; waiting for
        ' the exit makes sure the process is gone before its folder is removed.
        If Not mService.HasExited Then mService.Kill()
        mService.WaitForExit()
        Directory.Delete(mFolder, True)
    End Sub

    Private ReadOnly Property MemberFile As String
        Get
            Return Path.Combine(mFolder, "Members.xml")
        End Get
    End Property

    ''' <summary>
    ''' Reads the member file straight from disk and expects exactly one Member element, so Single
    ''' throws when the file holds none or several; a missing column element makes Value throw as
    ''' well.
    ''' </summary>
    Private Function Member(ByVal column As String) As String
        Return XElement.Load(MemberFile).Elements("Member").Single().Element(column).Value
    End Function

    Private Shared Function Saved(ByVal name As String) As String
        ' GetValue gives Nothing when the value is not there, which the tests use to show that
        ' nothing was saved.
        Return My.Computer.Registry.GetValue(ProgramKey, name, Nothing)
    End Function

    ''' <summary>
    ''' Registers one member through the service before any form is used; the sign-in test expects
    ''' these values back, including province 35 although only district 3501 is sent, and a counter
    ''' of 7 from the number passed after the address.
    ''' </summary>
    Private Shared Sub AddMember()
        Dim service As New Service1
        service.adduser("ayse@ornek.example", "parola9", "Ayşe Kaya", 3501, "Kaya Tarım", "2321112233", "5051112233", "Bornova Mah. No 1", 7, 0, False, Today)
    End Sub

    ''' <summary>
    ''' frmIletisim as the menu's institution item opens it, with the new member's details typed in.
    ''' </summary>
    Private Shared Function NewInstitution(ByVal email As String) As CalvaTia.frmIletisim
        Dim form As CalvaTia.frmIletisim = CalvaTia.My.MyProject.Forms.frmIletisim
        form.Closable = True
        form.Show()
        form.txtAdiSoyadi.Text = "Ali Veli Demir"
        form.txtFirmaAdi.Text = "Demir Tarım Ltd"
        form.txtBelgeNo.Text = "B-123"
        form.txtCepTelefon.Text = "5321234567"
        form.txtAdres.Text = "Atatürk Cad. No 5"
        form.txtemail.Text = email
        form.txtemail2.Text = email
        form.txtSifre.Text = "gizli1"
        ' Province is chosen before district; if a name is not in its list, FindStringExact
        ' returns -1 and the box is left with no selection.
        form.cbIl.SelectedIndex = form.cbIl.FindStringExact("Mersin")
        form.cbIlce.SelectedIndex = form.cbIlce.FindStringExact("Tarsus")
        Return form
    End Function

    <Fact>
    Public Sub A_new_institution_is_saved_and_becomes_a_member()
        OnUiThread(Sub()
                       ' One OK answer is queued for the one message box the save is expected to
                       ' show; its text is then checked in Seen.
                       Using answers As New DialogAnswers(DialogResult.OK)
                           Dim form As CalvaTia.frmIletisim = NewInstitution("ali@tarim.example")
                           form.btnKaydet.PerformClick()

                           Assert.Equal({"Bilgileriniz başarıyla kaydedilmiştir."}, answers.Seen)
                           Assert.False(form.Visible)
                       End Using
                       ' Opened again, the form shows the saved province and district.
                       Dim again As CalvaTia.frmIletisim = CalvaTia.My.MyProject.Forms.frmIletisim
                       again.Show()
                       ' A second fetch of the default instance still shows the saved province,
                       ' district and password, so the save carries over to the next opening of
                       ' the form.
                       Assert.Equal({"Mersin", "Tarsus"}, {again.cbIl.Text, again.cbIlce.Text})
                       Assert.Equal("gizli1", again.txtSifre.Text)
                   End Sub)
        Assert.Equal("Ali Veli Demir|Demir Tarım Ltd|B-123", Scalar("Select AdiSoyadi + '|' + KurumAdi + '|' + BelgeNo from tblYetkili"))
        ' The registry gets ID 1, as the first member of an empty member file, along with the
        ' province and district chosen in the form.
        Assert.Equal({"Ali Veli Demir", "ali@tarim.example", "33", "3301", "1"},
                     {Saved("AdiSoyadi"), Saved("Email"), Saved("IlID"), Saved("IlceID"), Saved("ID")})
        ' The password is not kept readable.
        Assert.DoesNotContain("gizli1", Saved("Sifre"))
        ' The same save fills UserInfo, with the ID as a string and the province and district as
        ' numbers.
        Assert.Equal("1", CalvaTia.mdlMain.UserInfo.ID)
        Assert.Equal({33, 3301}, {CalvaTia.mdlMain.UserInfo.IlID, CalvaTia.mdlMain.UserInfo.IlceID})
        ' The member file written by the service holds the same email, district and institution,
        ' read under its own column names.
        Assert.Equal({"ali@tarim.example", "3301", "Demir Tarım Ltd"}, {Member("email"), Member("İlçeID"), Member("FirmaAdı")})
    End Sub

    <Fact>
    Public Sub The_same_email_again_goes_to_the_sign_in_tab()
        ' The member already exists, so the same email is refused at save.
        AddMember()
        OnUiThread(Sub()
                       Using answers As New DialogAnswers(DialogResult.OK)
                           Dim form As CalvaTia.frmIletisim = NewInstitution("ayse@ornek.example")
                           form.btnKaydet.PerformClick()

                           ' Only the start of the message is pinned; the rest of its text is free
                           ' to change.
                           Assert.StartsWith("Bu mail adresi ile daha önce kayıt yapılmıştır.", answers.Seen.Single())
                           Assert.True(form.Visible)
                           ' The form stays open and moves to tab index 1, the sign-in tab that
                           ' the next test fills.
                           Assert.Equal(1, form.tcIletisim.SelectedIndex)
                       End Using
                   End Sub)
        Assert.Null(Saved("ID"))
        ' Appending "" turns Nothing into "", so the check holds whether the ID is Nothing or
        ' empty.
        Assert.Equal("", CalvaTia.mdlMain.UserInfo.ID & "")
    End Sub

    <Fact>
    Public Sub Signing_in_fills_the_registry_and_the_user_and_a_wrong_password_says_so()
        AddMember()
        OnUiThread(Sub()
                       Using answers As New DialogAnswers(DialogResult.OK)
                           Dim form As CalvaTia.frmIletisim = CalvaTia.My.MyProject.Forms.frmIletisim
                           form.Closable = True
                           form.Show()
                           form.tcIletisim.SelectedIndex = 1
                           form.txtOemail.Text = "ayse@ornek.example"
                           ' A wrong password is tried first: one error message, the form stays
                           ' open and no ID reaches the registry.
                           form.txtOsifre.Text = "yanlis"
                           form.btnOturumAc.PerformClick()
                           Assert.Equal({"Hatalı kullanıcı adı veya şifre girdiniz. Lütfen tekrar deneyiniz."}, answers.Seen)
                           Assert.True(form.Visible)
                           Assert.Null(Saved("ID"))

                           form.txtOsifre.Text = "parola9"
                           ' The right password on the same form then closes it; the single queued
                           ' answer was already taken by the error message.
                           form.btnOturumAc.PerformClick()
                           Assert.False(form.Visible)
                       End Using
                   End Sub)
        ' Every value comes from AddMember's arguments: province 35 although only district 3501
        ' was sent, and Counter 7 from the number passed after the address.
        Assert.Equal({"Ayşe Kaya", "Kaya Tarım", "5051112233", "ayse@ornek.example", "35", "3501", "1", "7"},
                     {Saved("AdiSoyadi"), Saved("FirmaAdi"), Saved("Cep"), Saved("Email"), Saved("IlID"), Saved("IlceID"), Saved("ID"), Saved("Counter")})
        With CalvaTia.mdlMain.UserInfo
            Assert.Equal({"1", "Ayşe Kaya", "parola9"}, {.ID, .YetkiliAdi, .Sifre})
            Assert.Equal({35, 3501}, {.IlID, .IlceID})
        End With
    End Sub

    <Fact>
    Public Sub A_members_start_reports_the_use_to_the_service()
        AddMember()
        ' An ID and a counter of 41 in the registry make this start count as a member's; showing
        ' frmMain reports 41 + 1 = 42 to the service.
        My.Computer.Registry.SetValue(ProgramKey, "ID", "1")
        My.Computer.Registry.SetValue(ProgramKey, "Counter", "41")
        OnUiThread(Sub()
                       CalvaTia.My.MyProject.Forms.frmMain.Show()
                   End Sub)
        ' The member file is read after the UI block ends, so the report has to reach the service
        ' while frmMain is being shown.
        Assert.Equal("42", Member("Kullanım"))
    End Sub

    <Fact>
    Public Sub The_invitation_opens_the_membership_and_stops_once_a_member()
        AddMember()
        OnUiThread(Sub()
                       ' Answer for frmIletisim: fills the sign-in tab and queues the click with
                       ' BeginInvoke so it runs once this handler has returned and the form is up.
                       Dim signIn As Action(Of Form) = Sub(f)
                                                            Dim form As CalvaTia.frmIletisim = f
                                                            form.tcIletisim.SelectedIndex = 1
                                                            form.txtOemail.Text = "ayse@ornek.example"
                                                            form.txtOsifre.Text = "parola9"
                                                            form.BeginInvoke(New Action(AddressOf form.btnOturumAc.PerformClick))
                                                        End Sub
                       ' Answer for frmWebRegister: queues a click on its join button the same
                       ' way.
                       Dim join As Action(Of Form) = Sub(f) f.BeginInvoke(New Action(AddressOf CType(f, CalvaTia.frmWebRegister).btnUyeOl.PerformClick))
                       ' Answers are used in order, so the invitation form is expected first and
                       ' the membership form it opens second.
                       Using answers As New DialogAnswers(join, signIn)
                           Dim main As CalvaTia.frmMain = CalvaTia.My.MyProject.Forms.frmMain
                           ' Enabling the timer starts the invitation; PumpUntil then runs
                           ' messages until both answers are used and the invitation form has
                           ' closed.
                           main.tmrWebUyelik.Enabled = True
                           PumpUntil(Function() answers.Left = 0 AndAlso Not CalvaTia.My.MyProject.Forms.frmWebRegister.Visible)
                           Assert.Equal({"CalvaTia Web Üyeliği", "İletişim Bilgileriniz"}, answers.Seen)
                           ' A finished membership leaves WebRegisterOK as the string "True".
                           Assert.Equal("True", Saved("WebRegisterOK"))

                           main.tmrWebUyelik.Enabled = True
                           ' The timer runs again for one full interval plus half a second, and no
                           ' third form appears once the user is a member.
                           Pump(main.tmrWebUyelik.Interval + 500)
                           Assert.Equal(2, answers.Seen.Count)
                       End Using
                   End Sub)
    End Sub

End Class
