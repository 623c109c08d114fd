' Collects a feedback message, checks it and sends it as an HTML mail with an optional attachment.
' On load, name, phone and e-mail are filled from registry values. The file link puts the chosen
' file's short name in txtAttach.Text and its full path in txtAttach.Tag, and the send handler
' passes that Tag to SendMail. The handlers that change txtAttach keep Text and Tag in step.
' Sending validates the input, shows a wait animation, builds the body with PrepareMail and clears
' only the message fields after a successful send.
Imports System.IO
Public Class frmSendMail

    Private Sub btnGonder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGonder.Click

        Dim imgPath As String = My.Application.Info.DirectoryPath & "\Images\Updating.gif"
        
        ' The length test already rejects an empty name, so any name under six characters is
        ' refused; "Ali Y" (5 characters) stops here.
        If txtAdiSoyadi.Text = "" Or txtAdiSoyadi.Text.Length < 6 Then
            MsgBox("Lütfen adını ve soyadınızı yazınız", MsgBoxStyle.Exclamation)
            txtAdiSoyadi.Focus()
            Exit Sub
        ElseIf txtTelefon.Text.Length < 7 And (txtEmail.Text.Length < 7 Or Not txtEmail.Text.Contains("@")) Then
            MsgBox("Lütfen gerektiğinde size uşalabileceğimiz geçerli bir telefon veya geçerli bir e-mail adresi giriniz. Gönderdiğiniz öneri konusunda size geri dönmemiz gerekebilir", MsgBoxStyle.Information)
            txtTelefon.Focus()
            Exit Sub
        ElseIf txtAciklama.Text.Length < 15 Then
            MsgBox("Lütfen geçerli bir açıklama giriniz", MsgBoxStyle.Exclamation)
            txtAciklama.Focus()
            Exit Sub
        End If

        ' Only a non-empty e-mail goes through EmailAddressCheck, so a message that gives just a
        ' phone number skips this check.
        If txtEmail.Text.Length > 0 Then
            If EmailAddressCheck(txtEmail.Text) = False Then

                MsgBox("Girdiğiniz mail adresi geçerli bir mail adresi değildir. Lütfen mail adresiniz düzeltiniz", MsgBoxStyle.Exclamation)
                txtEmail.Focus()
                Exit Sub

            End If
        End If

        lblStatus.Text = "Mailiniz gönderilirken lütfen bekleyiniz"

        ' The animation is optional; if the file is missing, the picture box stays empty and
        ' sending goes on.
        If File.Exists(imgPath) Then
            pbAnim.Image = Image.FromFile(imgPath)
        End If


        ' The button is disabled and pending events are processed, so the status text and
        ' animation are painted and no second send can start while SendMail runs on this thread.
        btnGonder.Enabled = False
        My.Application.DoEvents()

        ' A blank e-mail falls back to a fixed sender address. The attachment path comes from the
        ' Tag, which is empty when no file was chosen.
        If SendMail(PrepareMail(), txtAttach.Tag, "mail.feedback-service.example", IIf(txtEmail.Text.Length = 0, "webmaster@feedback-service.example", txtEmail.Text), "destek@feedback-service.example", "", "CalvaTia Eleştri") Then
            lblStatus.Text = "Mailiniz başarıyla gönderildi."
            ' Runs after a sent mail. Comments and attachment are cleared, while name, phone and
            ' e-mail stay for the next message; after a failure all stay for another try.
            ResetFormText()
        Else
            lblStatus.Text = "Mailiniz gönderilemedi."
        End If

        ' Disposing the image loaded from file releases it. This runs after both success and
        ' failure, before the button is re-enabled.
        If pbAnim.Image IsNot Nothing Then pbAnim.Image.Dispose()
        pbAnim.Image = Nothing
        btnGonder.Enabled = True

    End Sub


    Private Function PrepareMail() As String

        Dim strMail_Content As String


        strMail_Content = "<!DOCTYPE HTML PUBLIC""-//IETF//DTD HTML//EN"">"
        strMail_Content = strMail_Content & "<html>"
        strMail_Content = strMail_Content & "<head>"
        strMail_Content = strMail_Content & "<meta http-equiv=""Content-Type"""
        strMail_Content = strMail_Content & "content=""text/html; charset=windows-1254"">"
        strMail_Content = strMail_Content & "<title> CalvaTia © 2013</title>"
        strMail_Content = strMail_Content & "</head>"
        strMail_Content = strMail_Content & "<body >"
        strMail_Content = strMail_Content & "<center><font face=""Tahoma"" size: ""8pt""> <b> CalvaTia Eleştri Gönderisidir </b></center>"
        strMail_Content = strMail_Content & "<b>Adı Soyadı : </b> " & System.Net.WebUtility.HtmlEncode(txtAdiSoyadi.Text)
        strMail_Content = strMail_Content & "<br>"
        strMail_Content = strMail_Content & "<b>Telefonu : </b> " & System.Net.WebUtility.HtmlEncode(txtTelefon.Text)
        strMail_Content = strMail_Content & "<br>"
        strMail_Content = strMail_Content & "<b>Mail Adresi : </b> " & System.Net.WebUtility.HtmlEncode(txtEmail.Text)
        strMail_Content = strMail_Content & "<br>"
        ' The registry value "SD" defaults to "0" when missing; it is passed through decDateFormat
        ' and then CDate.
        strMail_Content = strMail_Content & "<b>Lisans Başlangıç: </b> " & CDate(decDateFormat(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "SD", "0"), True))
        strMail_Content = strMail_Content & "<br>"
        strMail_Content = strMail_Content & "<b>Lisan Durumu    : </b> " & IIf(LicenceStatus.Licenced = True, "Lisanslı", "Demo")
        strMail_Content = strMail_Content & "<br>"
        strMail_Content = strMail_Content & "<b>Kullanım Sayısı : </b> " & LicenceStatus.Counter.ToString
        strMail_Content = strMail_Content & "<br>"
        strMail_Content = strMail_Content & "<b>Version         : </b> " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Revision.ToString
        strMail_Content = strMail_Content & "<br>"
        strMail_Content = strMail_Content & "<b>Açıklama : </b> " & System.Net.WebUtility.HtmlEncode(txtAciklama.Text)
        strMail_Content = strMail_Content & "<br>"


        strMail_Content = strMail_Content & "</font></body>"

        strMail_Content = strMail_Content & "</html>"

        Return strMail_Content

    End Function

    ''' <summary>
    ''' Clearing the Tag as well as the Text keeps an old path from being attached to the next mail.
    ''' </summary>
    Private Sub ResetFormText()

        txtAciklama.Text = ""
        txtAttach.Text = ""
        txtAttach.Tag = ""

        Exit Sub

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        BindControlsToAdress(Me)

    End Sub

    Private Sub llDosya_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llDosya.LinkClicked

        ' Cancelling the dialog or getting an empty name leaves the current attachment unchanged.
        If opFile.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

        If opFile.FileName = "" Then Exit Sub

        txtAttach.Text = opFile.SafeFileName
        txtAttach.Tag = opFile.FileName

    End Sub

    ''' <summary>
    ''' Selecting all the text on focus, and again on mouse up, makes the whole file name the
    ''' selection.
    ''' </summary>
    Private Sub txtAttach_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAttach.GotFocus
        txtAttach.SelectAll()
    End Sub

    Private Sub txtAttach_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAttach.KeyDown
        ' Delete clears both the shown name and the stored path, which removes the attachment.
        If e.KeyCode = Keys.Delete Then txtAttach.Text = "" : txtAttach.Tag = ""
    End Sub

    Private Sub txtAttach_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAttach.MouseUp
        txtAttach.SelectAll()
    End Sub

    Private Sub frmSendMail_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Each field gets an empty-string default when its registry value is absent.
        txtAdiSoyadi.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "AdiSoyadi", "")
        txtTelefon.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Telefon", "")
        txtEmail.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Email", "")

    End Sub
End Class
