Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' The feedback and information mails and the licence order. The forms name SMTP hosts that are
''' not reached from the tests: each form is followed up to SendMail's answer, and the mail that
''' the form makes is delivered by SendMail to an SMTP listener of the test's own on 127.0.0.1:25.
''' </summary>
Public Class MailTests
    Implements IDisposable

    ''' <summary>
    ''' As a field initializer, every test instance starts its own listener on port 25 before the
    ''' constructor body runs, and Dispose stops it, which frees the port for the next instance.
    ''' </summary>
    Private ReadOnly mSink As New SmtpSink
    Private ReadOnly mAttachment As String = Path.Combine(Path.GetTempPath(), "CalvaTiaEk" & Guid.NewGuid.ToString("N") & ".txt")

    Public Sub New()
        ResetRegistry()
        ResetDatabase()
        CalvaTia.mdlMain.CheckLicence()
        ' The mail tests later look for this text in the decoded mail to prove that the attachment
        ' went out.
        File.WriteAllText(mAttachment, "Serada beyaz sinek, Mersin")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mSink.Dispose()
        File.Delete(mAttachment)
    End Sub


    ''' <summary>
    ''' The mail body that the form sends (its own PrepareMail).
    ''' </summary>
    Private Shared Function BodyOf(ByVal form As Form) As String
        ' The private, parameterless PrepareMail is looked up on the form's actual type and
        ' called, and if the type has none, GetMethod returns Nothing and the call throws
        ' NullReferenceException.
        Return form.GetType().GetMethod("PrepareMail", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)
    End Function

    ''' <summary>
    ''' The message's text with its base64 parts (body and attachments) decoded, as the reader sees them.
    ''' </summary>
    Private Shared Function Decoded(ByVal message As String) As String
        Dim text As New StringBuilder(message)
        ' A block is a run of whole lines of four or more base64 characters, header lines never
        ' match because of their colon and spaces, and FromBase64String skips the line breaks
        ' inside a block.
        For Each block As Match In Regex.Matches(message, "(?m)^(?:[A-Za-z0-9+/=]{4,}\r?\n)+")
            ' A block of invalid length or padding throws FormatException and is skipped, and the
            ' raw message stays in front so plain headers are still found.
            Try
                ' HtmlDecode turns HTML entities in the decoded part back into characters, so body
                ' text written with entities still matches plain text.
                text.AppendLine(WebUtility.HtmlDecode(Encoding.UTF8.GetString(Convert.FromBase64String(block.Value))))
            Catch ex As FormatException
            End Try
        Next
        Return text.ToString()
    End Function

    ''' <summary>
    ''' Answers the open-file dialog with the file.
    ''' </summary>
    Private Shared Function ChooseFile(ByVal file As String) As Action(Of Form)
        ' The answer walks every control of the dialog because Controls lists only direct children
        ' and the box or button may sit deeper, and collect calls itself through its own variable,
        ' which is assigned before the first call.
        Return Sub(dialog)
                   Dim all As New List(Of Control)
                   Dim collect As Action(Of Control) = Sub(c)
                                                           all.Add(c)
                                                           For Each child As Control In c.Controls
                                                               collect(child)
                                                           Next
                                                       End Sub
                   collect(dialog)
                   all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   ' Either First throws when nothing matches, and the & that marks an access key
                   ' is dropped so that &Open matches.
                   all.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
               End Sub
    End Function

    Private Shared Sub ClickLink(ByVal link As LinkLabel)
        ' The link click is raised with the label's first link, as a click on its text would do.
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    <Fact>
    Public Sub SendMail_delivers_the_html_text_and_the_attachment_and_says_when_it_cannot()
        Assert.True(CalvaTia.mdlMain.SendMail("<b>Görüş</b> metni", mAttachment, "127.0.0.1", "ali@tarim.example", "destek@sample.example", "kopya@sample.example", "CalvaTia Eleştri"))
        ' Single fails on zero or several messages, and the sink stores each message before its
        ' 250 reply, so a sender that waits for that reply finds it stored.
        Dim mail As String = mSink.Messages.Single()
        Assert.Contains("From: ali@tarim.example", mail)
        Assert.Contains("To: destek@sample.example", mail)
        Assert.Contains("Cc: kopya@sample.example", mail)
        Assert.Contains("text/html", mail)
        Assert.Contains("filename=" & Path.GetFileName(mAttachment), mail)
        Assert.Contains("<b>Görüş</b> metni", Decoded(mail))
        Assert.Contains("Serada beyaz sinek, Mersin", Decoded(mail))

        ' With the listener stopped nothing answers on port 25, so the second call must report the
        ' failure by returning False.
        mSink.Dispose()
        Assert.False(CalvaTia.mdlMain.SendMail("metin", "", "127.0.0.1", "ali@tarim.example", "destek@sample.example", "", "CalvaTia Eleştri"))
    End Sub

    <Fact>
    Public Sub The_mail_forms_check_their_fields_before_sending()
        OnUiThread(Sub()
                       For Each form As Form In {CalvaTia.My.MyProject.Forms.frmSendMail, CType(CalvaTia.My.MyProject.Forms.frmBilgiGonder, Form)}
                           ' There is one OK for each of the four message boxes that the four
                           ' clicks below should raise, in order.
                           Using answers As New DialogAnswers(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK)
                               form.Show()
                               Dim type = Sub(name As String, text As String) Find(Of TextBox)(form, name).Text = text
                               ' Each click leaves one check failing, in the order of the four
                               ' texts: a one-word name, then neither phone nor mail, then a
                               ' description the form refuses, then a malformed mail address,
                               ' which is refused even though a phone number is given.
                               type("txtAdiSoyadi", "Ali")
                               Find(Of Button)(form, "btnGonder").PerformClick()
                               type("txtAdiSoyadi", "Ali Veli Demir")
                               type("txtTelefon", "")
                               type("txtEmail", "")
                               Find(Of Button)(form, "btnGonder").PerformClick()
                               type("txtTelefon", "5321234567")
                               type("txtAciklama", "Kısa not")
                               Find(Of Button)(form, "btnGonder").PerformClick()
                               type("txtAciklama", "Arama biraz daha hızlı olabilir.")
                               type("txtEmail", "ali@tarim")
                               Find(Of Button)(form, "btnGonder").PerformClick()

                               Assert.Equal({"Lütfen adını ve soyadınızı yazınız",
                                             "Lütfen gerektiğinde size uşalabileceğimiz geçerli bir telefon veya geçerli bir e-mail adresi giriniz. Gönderdiğiniz öneri konusunda size geri dönmemiz gerekebilir",
                                             "Lütfen geçerli bir açıklama giriniz",
                                             "Girdiğiniz mail adresi geçerli bir mail adresi değildir. Lütfen mail adresiniz düzeltiniz"}, answers.Seen)
                               ' Nothing was sent, so the status label stays empty and the typed
                               ' description is kept.
                               Assert.Equal("", Find(Of Label)(form, "lblStatus").Text)
                               Assert.Equal("Arama biraz daha hızlı olabilir.", Find(Of TextBox)(form, "txtAciklama").Text)
                           End Using
                       Next

                       ' The order needs the contact details that frmIletisim saves, and opens it.
                       Using answers As New DialogAnswers(DialogResult.OK, DialogResult.Cancel)
                           ' The first answer dismisses the message, and the second, Cancel, goes
                           ' to the contact form that the order opens, whose title is the second
                           ' text seen.
                           Dim order As CalvaTia.frmMailOrder = CalvaTia.My.MyProject.Forms.frmMailOrder
                           order.Show()
                           order.btnSiparis.PerformClick()
                           Assert.Equal({"Sipariş için önce iletişim bilgilerinizi kaydediniz.", "İletişim Bilgileriniz"}, answers.Seen)
                           Assert.Equal("", order.lblStatus.Text)
                       End Using
                   End Sub)
        Assert.Empty(mSink.Messages)
    End Sub

    <Fact>
    Public Sub Feedback_and_information_send_the_text_and_the_attachment_and_keep_them_when_it_fails()
        OnUiThread(Sub()
                       For Each form As Form In {CalvaTia.My.MyProject.Forms.frmSendMail, CType(CalvaTia.My.MyProject.Forms.frmBilgiGonder, Form)}
                           ' The only dialog expected here is the open-file dialog, answered with
                           ' the attachment.
                           Using answers As New DialogAnswers(ChooseFile(mAttachment))
                               form.Show()
                               Find(Of TextBox)(form, "txtAdiSoyadi").Text = "Ali Veli Demir"
                               Find(Of TextBox)(form, "txtEmail").Text = "ali@tarim.example"
                               Find(Of TextBox)(form, "txtAciklama").Text = "Arama biraz daha hızlı olabilir."
                               ' Picking the file leaves its name in the Text of txtAttach and its
                               ' full path in its Tag, as the asserts below check.
                               ClickLink(Find(Of LinkLabel)(form, "llDosya"))
                               Dim attach As TextBox = Find(Of TextBox)(form, "txtAttach")
                               Assert.Equal(Path.GetFileName(mAttachment), attach.Text)
                               ' The body is taken before the click so it can be resent through
                               ' the sink at the end of the loop.
                               Dim body As String = BodyOf(form)
                               Dim attachment As String = attach.Tag

                               Find(Of Button)(form, "btnGonder").PerformClick()
                               ' The form's own SMTP host is not reached from here.
                               Assert.Equal("Mailiniz gönderilemedi.", Find(Of Label)(form, "lblStatus").Text)
                               ' A failed send clears none of the fields and keeps the chosen
                               ' file.
                               Assert.Equal({"Arama biraz daha hızlı olabilir.", Path.GetFileName(mAttachment), mAttachment}, {Find(Of TextBox)(form, "txtAciklama").Text, attach.Text, CStr(attach.Tag)})
                               Assert.Equal("Ali Veli Demir", Find(Of TextBox)(form, "txtAdiSoyadi").Text)

                               ' The same body and file are delivered through the sink with the
                               ' form's caption as subject, which shows that the form's own mail
                               ' would have carried both.
                               Assert.True(CalvaTia.mdlMain.SendMail(body, attachment, "127.0.0.1", "ali@tarim.example", "destek@sample.example", "", form.Text))
                               Dim mail As String = Decoded(mSink.Messages.Last())
                               Assert.Contains("Arama biraz daha hızlı olabilir.", mail)
                               Assert.Contains("Serada beyaz sinek, Mersin", mail)
                           End Using
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub The_order_mails_the_saved_contact_details_and_the_serial()
        For Each value As String() In {({"AdiSoyadi", "Ali Veli Demir"}), ({"FirmaAdi", "Demir Tarım Ltd"}), ({"Cep", "5321234567"}), ({"Adres", "Atatürk Cad. No 5"}), ({"Email", "ali@tarim.example"})}
            My.Computer.Registry.SetValue(ProgramKey, value(0), value(1))
        Next
        OnUiThread(Sub()
                       Dim order As CalvaTia.frmMailOrder = CalvaTia.My.MyProject.Forms.frmMailOrder
                       order.Show()
                       Assert.Contains("500 000 0000", order.lblBilgi.Text)
                       Assert.EndsWith(CalvaTia.mdlMain.SerialNumber(), order.lblSeri.Text)

                       order.btnSiparis.PerformClick()
                       ' The form's own SMTP host is not reached from here.
                       Assert.Equal("Siparişiniz gönderilemedi. 0 500 000 0000 numaralı telefonu arayınız.", order.lblStatus.Text)
                       Assert.True(order.btnSiparis.Enabled)

                       ' BodyOf calls the form's PrepareMail, so this mail carries exactly what
                       ' the order would have sent.
                       Assert.True(CalvaTia.mdlMain.SendMail(BodyOf(order), "", "127.0.0.1", "ali@tarim.example", "siparis@sample.example", "", order.Text))
                   End Sub)
        ' This is read outside the UI-thread call, there must be exactly one mail, and it must
        ' hold every saved detail and the serial.
        Dim mail As String = Decoded(mSink.Messages.Single())
        For Each detail As String In {"Ali Veli Demir", "Demir Tarım Ltd", "5321234567", "Atatürk Cad. No 5", "ali@tarim.example", CalvaTia.mdlMain.SerialNumber()}
            Assert.Contains(detail, mail)
        Next
    End Sub

    ''' <summary>
    ''' A small SMTP server on 127.0.0.1:25 that keeps each message it is given.
    ''' </summary>
    Private Class SmtpSink
        Implements IDisposable

        Private ReadOnly mListener As New TcpListener(IPAddress.Loopback, 25)
        ''' <summary>
        ''' The serving thread writes this list and the test thread reads it, so both sides lock on
        ''' it.
        ''' </summary>
        Private ReadOnly mMessages As New List(Of String)

        Public Sub New()
            ' Listening starts here, so a client that connects before the thread reaches
            ' AcceptTcpClient waits in the backlog instead of being refused.
            mListener.Start()
            Dim t As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
            t.Start()
        End Sub

        Public ReadOnly Property Messages As List(Of String)
            Get
                SyncLock mMessages
                    ' A copy is made under the lock, so callers iterate without holding it and
                    ' later messages don't show up in it.
                    Return mMessages.ToList()
                End SyncLock
            End Get
        End Property

        Private Sub Serve()
            Try
                Do
                    Using client As TcpClient = mListener.AcceptTcpClient()
                        Dim stream As NetworkStream = client.GetStream()
                        ' ASCII turns each byte above 127 into '?', so non-ASCII text survives
                        ' only inside the base64 parts, which Decoded restores.
                        Dim reader As New StreamReader(stream, Encoding.ASCII)
                        Dim writer As New StreamWriter(stream, Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
                        writer.WriteLine("220 localhost")
                        Do
                            Dim line As String = reader.ReadLine()
                            If line Is Nothing Then Exit Do
                            If line.ToUpperInvariant().StartsWith("DATA") Then
                                writer.WriteLine("354 End with .")
                                Dim data As New StringBuilder
                                line = reader.ReadLine()
                                ' The message ends at a line holding only a dot or when the
                                ' connection closes, and it is stored either way.
                                While line IsNot Nothing AndAlso line <> "."
                                    data.AppendLine(line)
                                    line = reader.ReadLine()
                                End While
                                SyncLock mMessages
                                    mMessages.Add(data.ToString())
                                End SyncLock
                                writer.WriteLine("250 OK")
                            ElseIf line.ToUpperInvariant().StartsWith("QUIT") Then
                                writer.WriteLine("221 Bye")
                                Exit Do
                            Else
                                writer.WriteLine("250 OK")
                            End If
                        Loop
                    End Using
                Loop
            Catch ex As Exception
                ' The listener was stopped.
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stopping makes the waiting AcceptTcpClient throw, which the Catch in Serve takes as
            ' the end, and it frees port 25 for the next instance.
            mListener.Stop()
        End Sub
    End Class

End Class
