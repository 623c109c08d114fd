''' <summary>
''' Collects a name, a phone or email contact and a description, then sends them with an optional
''' attached file as an HTML mail. On load the contact fields are filled from registry values.
''' Choosing a file puts its short name in txtAttach.Text and its full path in txtAttach.Tag; the
''' send path reads only the Tag, so the two are always set and cleared together. btnGonder_Click
''' runs the checks in order, builds the body with PrepareMail and calls SendMail, and it clears the
''' description and attachment only after a successful send.
''' </summary>
Public Class frmBilgiGonder


    Private Sub btnGonder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGonder.Click
        Dim strAnimPath As String = My.Application.Info.DirectoryPath & "\Images\Updating.gif"

        ' The length check already covers the empty case, so any name under 6 characters is
        ' rejected; for example, "Ali Y" has 5 characters and fails.
        If txtAdiSoyadi.Text = "" Or txtAdiSoyadi.Text.Length < 6 Then
            MsgBox("Lütfen adını ve soyadınızı yazınız", MsgBoxStyle.Exclamation)
            txtAdiSoyadi.Focus() : Exit Sub
        End If
        If txtTelefon.Text.Length < 7 And (txtEmail.Text.Length < 7 Or Not txtEmail.Text.Contains("@")) Then
            MsgBox("Lütfen gerektiğinde size uşalabileceğimiz geçerli bir telefon veya geçerli bir e-mail adresi giriniz. Gönderdiğiniz öneri konusunda size geri dönmemiz gerekebilir", MsgBoxStyle.Information)
            txtTelefon.Focus() : Exit Sub
        End If

        If txtAciklama.Text.Length < 15 Then
            MsgBox("Lütfen geçerli bir açıklama giriniz", MsgBoxStyle.Exclamation)
            txtAciklama.Focus() : Exit Sub
        End If
        ' A non-empty email is still checked by EmailAddressCheck, even when the phone alone met
        ' the earlier contact rule.
        If txtEmail.Text.Length > 0 Then
            If Not EmailAddressCheck(txtEmail.Text) Then
                MsgBox("Girdiğiniz mail adresi geçerli bir mail adresi değildir. Lütfen mail adresiniz düzeltiniz", MsgBoxStyle.Exclamation)
                txtEmail.Focus() : Exit Sub
            End If
        End If


        lblStatus.Text = "Mailiniz gönderilirken lütfen bekleyiniz"
        If IO.File.Exists(strAnimPath) Then pbAnim.Image = Image.FromFile(strAnimPath)
        btnGonder.Enabled = False

        ' DoEvents lets the status text, animation and disabled button repaint before SendMail
        ' runs on this same thread.
        My.Application.DoEvents()

        ' With no email entered, the sender falls back to the webmaster address. The attachment
        ' path comes from txtAttach.Tag, which is empty when no file was chosen.
        Dim boolMailSent As Boolean = SendMail(PrepareMail, CStr(txtAttach.Tag), "mail.sample.example", CStr(IIf(txtEmail.Text.Length = 0, "webmaster@sample.example", txtEmail.Text)), "destek@sample.example", "", "CalvaTia Eleştri")

        If boolMailSent Then
            lblStatus.Text = "Mailiniz başarıyla gönderildi."
            ' A sent mail's description and attachment are cleared, while the contact fields are
            ' kept; after a failure they stay for another try.
            ResetFormText()
        Else
            lblStatus.Text = "Mailiniz gönderilemedi."
        End If

        ' The GIF is disposed after either outcome, which releases the file that Image.FromFile
        ' keeps open.
        If pbAnim.Image IsNot Nothing Then pbAnim.Image.Dispose()
        pbAnim.Image = Nothing
        btnGonder.Enabled = True


    End Sub

    ''' <summary>
    ''' The user-typed fields are HTML-encoded before they are concatenated, while the licence data
    ''' and the version are inserted as they are.
    ''' </summary>
    Private Function PrepareMail() As String
        Dim strMail As String
        ' start with the complex text
        strMail = "<!DOCTYPE HTML PUBLIC""-//IETF//DTD HTML//EN"">"
        strMail += "<html>"
        strMail += "<head>"
        strMail += "<meta http-equiv=""Content-Type"""
        strMail += "content=""text/html; charset=windows-1254"">"
        strMail += "<title> CalvaTia © 2013</title>"
        strMail += "</head>"
        strMail += "<body >"
        strMail += "<center><font face=""Tahoma"" size: ""8pt""> <b> CalvaTia Bilgi Gönderisidir </b></center>"


        strMail += "<b>Adı Soyadı : </b> " & System.Net.WebUtility.HtmlEncode(txtAdiSoyadi.Text) & ""

        strMail += "<br>"

        strMail += "<b>Telefonu : </b> " & System.Net.WebUtility.HtmlEncode(txtTelefon.Text) & ""

        strMail += "<br>"

        strMail += "<b>Mail Adresi : </b> " & System.Net.WebUtility.HtmlEncode(txtEmail.Text) & ""

        strMail += "<br>"

        ' The licence start date is read from the SD registry value, which defaults to "0", and is
        ' converted by decDateFormat and then CDate.
        strMail += "<b>Lisans Başlangıç: </b> " & CDate(decDateFormat(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "SD", "0"), True))

        strMail += "<br>"

        strMail += "<b>Lisan Durumu    : </b> " & IIf(LicenceStatus.Licenced, "Lisanslı", "Demo")

        strMail += "<br>"
        strMail += "<b>Kullanım Sayısı : </b> " & LicenceStatus.Counter.ToString

        strMail += "<br>"

        strMail += "<b>Version         : </b> " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Revision.ToString

        strMail += "<br>"

        strMail += "<b>Açıklama : </b> " & System.Net.WebUtility.HtmlEncode(txtAciklama.Text) & ""

        strMail += "<br>"

        strMail += "</font></body>"
        strMail += "</html>"

        Return strMail
    End Function

    ''' <summary>
    ''' Name, phone and email are left in place. Clearing the Tag as well as the Text keeps a stale
    ''' path from being sent with the next mail.
    ''' </summary>
    Private Sub ResetFormText()
        txtAciklama.Text = ""
        txtAttach.Text = ""
        txtAttach.Tag = ""

    End Sub


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        BindControlsToAdress(Me)


        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub llDosya_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llDosya.LinkClicked

        ' Cancelling the dialog or getting a blank file name leaves the current attachment
        ' unchanged.
        If opFile.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

        If opFile.FileName = "" Then
            Exit Sub
        End If

        txtAttach.Text = opFile.SafeFileName

        txtAttach.Tag = opFile.FileName

    End Sub

    Private Sub txtAttach_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAttach.GotFocus

        txtAttach.SelectAll()

    End Sub

    Private Sub txtAttach_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAttach.KeyDown

        ' Delete removes the whole attachment, both the shown name and the stored path, instead of
        ' editing the text.
        If e.KeyCode = Keys.Delete Then
            txtAttach.Text = "" : txtAttach.Tag = ""
        End If

    End Sub

    Private Sub txtAttach_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAttach.MouseUp

        txtAttach.SelectAll()

    End Sub



    Private Sub frmBilgiGonder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The contact fields are prefilled from HKLM values with empty defaults, so a returning
        ' user does not have to type them again.
        txtAdiSoyadi.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "AdiSoyadi", "")
        txtTelefon.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Telefon", "")
        txtEmail.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Email", "")

        ttBilgi.SetToolTip(llDosya, "Resim veya Dosya eklemek için tıklayınız.")

    End Sub

End Class
