''' <summary>
''' Tells how a licence is bought and mails an order with the contact details that frmIletisim
''' saved and this computer's serial; the licence itself is entered later in frmRegister.
''' </summary>
Public Class frmMailOrder

    ''' <summary>
    ''' GetValue gives Nothing when the key is missing; appending "" turns that into an empty
    ''' string, so callers can compare with "" directly.
    ''' </summary>
    Private Function Saved(ByVal name As String) As String
        Return My.Computer.Registry.GetValue(glbProgramRegistry, name, "") & ""
    End Function

    Private Sub frmMailOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The status label starts empty and is filled only while an order is sent.
        lblSeri.Text = "Bilgisayarınızın seri numarası: " & SerialNumber()
        lblStatus.Text = ""
    End Sub

    Private Sub btnSiparis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiparis.Click
        ' An empty saved name means contact details were never saved: the order stops, frmIletisim
        ' opens, and the user must press the order button again afterwards.
        If Saved("AdiSoyadi") = "" Then
            MsgBox("Sipariş için önce iletişim bilgilerinizi kaydediniz.", MsgBoxStyle.Exclamation)
            frmIletisim.Closable = True
            frmIletisim.ShowDialog()
            Exit Sub
        End If

        lblStatus.Text = "Siparişiniz gönderilirken lütfen bekleyiniz"
        ' Disabling the button and calling DoEvents lets the status text paint before SendMail
        ' blocks the UI thread, and keeps a second click from sending another order.
        btnSiparis.Enabled = False
        My.Application.DoEvents()

        ' The sender is the saved e-mail, or a fixed address when none is saved; the Boolean
        ' result picks the status message.
        If SendMail(PrepareMail(), "", "mail.sample.example", IIf(Saved("Email") = "", "webmaster@sample.example", Saved("Email")), "siparis@sample.example", "", "CalvaTia Lisans Siparişi") Then
            lblStatus.Text = "Siparişiniz gönderildi. Sizi en kısa sürede arayacağız."
        Else
            lblStatus.Text = "Siparişiniz gönderilemedi. 0 500 000 0000 numaralı telefonu arayınız."
        End If
        btnSiparis.Enabled = True
    End Sub

    Private Sub btnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKapat.Click
        Me.Close()
    End Sub

    Private Function PrepareMail() As String
        Dim strMail As String = "<html><body><font face=""Tahoma""><center><b> CalvaTia Lisans Siparişidir </b></center>"
        ' Each saved field is HTML-encoded, so characters such as < or & typed by the user cannot
        ' change the mail's markup; the serial and version go in unencoded.
        strMail += "<b>Adı Soyadı : </b> " & System.Net.WebUtility.HtmlEncode(Saved("AdiSoyadi")) & "<br>"
        strMail += "<b>Kurum/Firma : </b> " & System.Net.WebUtility.HtmlEncode(Saved("FirmaAdi")) & "<br>"
        strMail += "<b>Cep Telefonu : </b> " & System.Net.WebUtility.HtmlEncode(Saved("Cep")) & "<br>"
        strMail += "<b>Telefonu : </b> " & System.Net.WebUtility.HtmlEncode(Saved("Telefon")) & "<br>"
        strMail += "<b>Adres : </b> " & System.Net.WebUtility.HtmlEncode(Saved("Adres")) & "<br>"
        strMail += "<b>Mail Adresi : </b> " & System.Net.WebUtility.HtmlEncode(Saved("Email")) & "<br>"
        strMail += "<b>Seri Numarası : </b> " & SerialNumber() & "<br>"
        strMail += "<b>Version : </b> " & My.Application.Info.Version.ToString & "<br>"
        strMail += "</font></body></html>"
        Return strMail
    End Function

End Class
