<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIletisim
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tcIletisim = New System.Windows.Forms.TabControl()
        Me.tpYeni = New System.Windows.Forms.TabPage()
        Me.gbMain = New System.Windows.Forms.GroupBox()
        Me.btnKaydet = New System.Windows.Forms.Button()
        Me.txtSifre = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtTelefon = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtemail2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbIlce = New System.Windows.Forms.ComboBox()
        Me.cbIl = New System.Windows.Forms.ComboBox()
        Me.txtBelgeNo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAdres = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCepTelefon = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFirmaAdi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAdiSoyadi = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tpEski = New System.Windows.Forms.TabPage()
        Me.gbOturumAc = New System.Windows.Forms.GroupBox()
        Me.btnUnuttum = New System.Windows.Forms.Button()
        Me.btnOturumAc = New System.Windows.Forms.Button()
        Me.txtOsifre = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtOemail = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tcIletisim.SuspendLayout()
        Me.tpYeni.SuspendLayout()
        Me.gbMain.SuspendLayout()
        Me.tpEski.SuspendLayout()
        Me.gbOturumAc.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcIletisim
        '
        Me.tcIletisim.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcIletisim.Controls.Add(Me.tpYeni)
        Me.tcIletisim.Controls.Add(Me.tpEski)
        Me.tcIletisim.Location = New System.Drawing.Point(12, 12)
        Me.tcIletisim.Name = "tcIletisim"
        Me.tcIletisim.SelectedIndex = 0
        Me.tcIletisim.Size = New System.Drawing.Size(420, 546)
        Me.tcIletisim.TabIndex = 0
        '
        'tpYeni
        '
        Me.tpYeni.Controls.Add(Me.gbMain)
        Me.tpYeni.Location = New System.Drawing.Point(4, 25)
        Me.tpYeni.Name = "tpYeni"
        Me.tpYeni.Padding = New System.Windows.Forms.Padding(3)
        Me.tpYeni.Size = New System.Drawing.Size(412, 517)
        Me.tpYeni.TabIndex = 0
        Me.tpYeni.Text = "Yeni Üyelik"
        Me.tpYeni.UseVisualStyleBackColor = True
        '
        'gbMain
        '
        Me.gbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbMain.Controls.Add(Me.btnKaydet)
        Me.gbMain.Controls.Add(Me.txtSifre)
        Me.gbMain.Controls.Add(Me.Label12)
        Me.gbMain.Controls.Add(Me.txtTelefon)
        Me.gbMain.Controls.Add(Me.Label11)
        Me.gbMain.Controls.Add(Me.txtemail2)
        Me.gbMain.Controls.Add(Me.Label10)
        Me.gbMain.Controls.Add(Me.Label9)
        Me.gbMain.Controls.Add(Me.Label8)
        Me.gbMain.Controls.Add(Me.Label7)
        Me.gbMain.Controls.Add(Me.cbIlce)
        Me.gbMain.Controls.Add(Me.cbIl)
        Me.gbMain.Controls.Add(Me.txtBelgeNo)
        Me.gbMain.Controls.Add(Me.Label6)
        Me.gbMain.Controls.Add(Me.txtemail)
        Me.gbMain.Controls.Add(Me.Label5)
        Me.gbMain.Controls.Add(Me.txtAdres)
        Me.gbMain.Controls.Add(Me.Label4)
        Me.gbMain.Controls.Add(Me.txtCepTelefon)
        Me.gbMain.Controls.Add(Me.Label3)
        Me.gbMain.Controls.Add(Me.txtFirmaAdi)
        Me.gbMain.Controls.Add(Me.Label2)
        Me.gbMain.Controls.Add(Me.txtAdiSoyadi)
        Me.gbMain.Controls.Add(Me.Label1)
        Me.gbMain.ForeColor = System.Drawing.Color.Navy
        Me.gbMain.Location = New System.Drawing.Point(7, 7)
        Me.gbMain.Margin = New System.Windows.Forms.Padding(4)
        Me.gbMain.Name = "gbMain"
        Me.gbMain.Padding = New System.Windows.Forms.Padding(4)
        Me.gbMain.Size = New System.Drawing.Size(398, 503)
        Me.gbMain.TabIndex = 0
        Me.gbMain.TabStop = False
        Me.gbMain.Text = "İletişimi Bilgileriniz"
        '
        'btnKaydet
        '
        Me.btnKaydet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKaydet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnKaydet.Location = New System.Drawing.Point(282, 451)
        Me.btnKaydet.Margin = New System.Windows.Forms.Padding(4)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Size = New System.Drawing.Size(100, 28)
        Me.btnKaydet.TabIndex = 23
        Me.btnKaydet.Text = "&Kaydet"
        Me.btnKaydet.UseVisualStyleBackColor = True
        '
        'txtSifre
        '
        Me.txtSifre.Location = New System.Drawing.Point(134, 331)
        Me.txtSifre.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSifre.Name = "txtSifre"
        Me.txtSifre.Size = New System.Drawing.Size(248, 22)
        Me.txtSifre.TabIndex = 20
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(7, 334)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 16)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Üyelik Şifreniz:"
        '
        'txtTelefon
        '
        Me.txtTelefon.Location = New System.Drawing.Point(134, 221)
        Me.txtTelefon.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Size = New System.Drawing.Size(248, 22)
        Me.txtTelefon.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(7, 224)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 16)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Sabit Telefon:"
        '
        'txtemail2
        '
        Me.txtemail2.Location = New System.Drawing.Point(135, 283)
        Me.txtemail2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtemail2.Name = "txtemail2"
        Me.txtemail2.ShortcutsEnabled = False
        Me.txtemail2.Size = New System.Drawing.Size(248, 22)
        Me.txtemail2.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 286)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 16)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "e-mail Tekrar:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(131, 311)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Aktivasyon maili gönderilecektir."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 129)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 16)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "İlçe:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 96)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Bulunduğunuz İl:"
        '
        'cbIlce
        '
        Me.cbIlce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIlce.FormattingEnabled = True
        Me.cbIlce.Location = New System.Drawing.Point(135, 126)
        Me.cbIlce.Margin = New System.Windows.Forms.Padding(4)
        Me.cbIlce.MaxDropDownItems = 30
        Me.cbIlce.Name = "cbIlce"
        Me.cbIlce.Size = New System.Drawing.Size(248, 24)
        Me.cbIlce.TabIndex = 7
        '
        'cbIl
        '
        Me.cbIl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIl.FormattingEnabled = True
        Me.cbIl.Location = New System.Drawing.Point(135, 92)
        Me.cbIl.Margin = New System.Windows.Forms.Padding(4)
        Me.cbIl.MaxDropDownItems = 30
        Me.cbIl.Name = "cbIl"
        Me.cbIl.Size = New System.Drawing.Size(248, 24)
        Me.cbIl.TabIndex = 5
        '
        'txtBelgeNo
        '
        Me.txtBelgeNo.Location = New System.Drawing.Point(135, 159)
        Me.txtBelgeNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBelgeNo.Name = "txtBelgeNo"
        Me.txtBelgeNo.Size = New System.Drawing.Size(248, 22)
        Me.txtBelgeNo.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 162)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Yetki Belgesi No:"
        '
        'txtemail
        '
        Me.txtemail.Location = New System.Drawing.Point(135, 251)
        Me.txtemail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtemail.Name = "txtemail"
        Me.txtemail.ShortcutsEnabled = False
        Me.txtemail.Size = New System.Drawing.Size(248, 22)
        Me.txtemail.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 254)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "e-mail Adresiniz:"
        '
        'txtAdres
        '
        Me.txtAdres.Location = New System.Drawing.Point(135, 361)
        Me.txtAdres.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAdres.Multiline = True
        Me.txtAdres.Name = "txtAdres"
        Me.txtAdres.Size = New System.Drawing.Size(248, 83)
        Me.txtAdres.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 359)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Adresiniz:"
        '
        'txtCepTelefon
        '
        Me.txtCepTelefon.Location = New System.Drawing.Point(135, 191)
        Me.txtCepTelefon.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCepTelefon.Name = "txtCepTelefon"
        Me.txtCepTelefon.Size = New System.Drawing.Size(248, 22)
        Me.txtCepTelefon.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 194)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Cep Telefonunuz:"
        '
        'txtFirmaAdi
        '
        Me.txtFirmaAdi.Location = New System.Drawing.Point(135, 60)
        Me.txtFirmaAdi.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFirmaAdi.Name = "txtFirmaAdi"
        Me.txtFirmaAdi.Size = New System.Drawing.Size(248, 22)
        Me.txtFirmaAdi.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Kurum/Firma Adı:"
        '
        'txtAdiSoyadi
        '
        Me.txtAdiSoyadi.Location = New System.Drawing.Point(135, 28)
        Me.txtAdiSoyadi.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAdiSoyadi.Name = "txtAdiSoyadi"
        Me.txtAdiSoyadi.Size = New System.Drawing.Size(248, 22)
        Me.txtAdiSoyadi.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Adınız Soyadınız :"
        '
        'tpEski
        '
        Me.tpEski.Controls.Add(Me.gbOturumAc)
        Me.tpEski.Location = New System.Drawing.Point(4, 25)
        Me.tpEski.Name = "tpEski"
        Me.tpEski.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEski.Size = New System.Drawing.Size(412, 517)
        Me.tpEski.TabIndex = 1
        Me.tpEski.Text = "Oturum Aç"
        Me.tpEski.UseVisualStyleBackColor = True
        '
        'gbOturumAc
        '
        Me.gbOturumAc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbOturumAc.Controls.Add(Me.btnUnuttum)
        Me.gbOturumAc.Controls.Add(Me.btnOturumAc)
        Me.gbOturumAc.Controls.Add(Me.txtOsifre)
        Me.gbOturumAc.Controls.Add(Me.Label13)
        Me.gbOturumAc.Controls.Add(Me.txtOemail)
        Me.gbOturumAc.Controls.Add(Me.Label14)
        Me.gbOturumAc.ForeColor = System.Drawing.Color.Navy
        Me.gbOturumAc.Location = New System.Drawing.Point(6, 6)
        Me.gbOturumAc.Name = "gbOturumAc"
        Me.gbOturumAc.Size = New System.Drawing.Size(400, 145)
        Me.gbOturumAc.TabIndex = 0
        Me.gbOturumAc.TabStop = False
        Me.gbOturumAc.Text = "Üyelik Bilgileri"
        '
        'btnUnuttum
        '
        Me.btnUnuttum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUnuttum.Location = New System.Drawing.Point(145, 87)
        Me.btnUnuttum.Name = "btnUnuttum"
        Me.btnUnuttum.Size = New System.Drawing.Size(116, 23)
        Me.btnUnuttum.TabIndex = 4
        Me.btnUnuttum.Text = "Şifremi Unuttum"
        Me.btnUnuttum.UseVisualStyleBackColor = True
        '
        'btnOturumAc
        '
        Me.btnOturumAc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnOturumAc.Location = New System.Drawing.Point(267, 87)
        Me.btnOturumAc.Name = "btnOturumAc"
        Me.btnOturumAc.Size = New System.Drawing.Size(126, 23)
        Me.btnOturumAc.TabIndex = 5
        Me.btnOturumAc.Text = "Oturum Aç"
        Me.btnOturumAc.UseVisualStyleBackColor = True
        '
        'txtOsifre
        '
        Me.txtOsifre.Location = New System.Drawing.Point(145, 58)
        Me.txtOsifre.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOsifre.Name = "txtOsifre"
        Me.txtOsifre.Size = New System.Drawing.Size(248, 22)
        Me.txtOsifre.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(18, 61)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 16)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Şifreniz:"
        '
        'txtOemail
        '
        Me.txtOemail.Location = New System.Drawing.Point(145, 26)
        Me.txtOemail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOemail.Name = "txtOemail"
        Me.txtOemail.Size = New System.Drawing.Size(248, 22)
        Me.txtOemail.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(18, 29)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(106, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "e-mail Adresiniz:"
        '
        'frmIletisim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(444, 570)
        Me.Controls.Add(Me.tcIletisim)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmIletisim"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İletişim Bilgileriniz"
        Me.tcIletisim.ResumeLayout(False)
        Me.tpYeni.ResumeLayout(False)
        Me.gbMain.ResumeLayout(False)
        Me.gbMain.PerformLayout()
        Me.tpEski.ResumeLayout(False)
        Me.gbOturumAc.ResumeLayout(False)
        Me.gbOturumAc.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tcIletisim As System.Windows.Forms.TabControl
    Friend WithEvents tpYeni As System.Windows.Forms.TabPage
    Friend WithEvents gbMain As System.Windows.Forms.GroupBox
    Friend WithEvents btnKaydet As System.Windows.Forms.Button
    Friend WithEvents txtSifre As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtTelefon As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtemail2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbIlce As System.Windows.Forms.ComboBox
    Friend WithEvents cbIl As System.Windows.Forms.ComboBox
    Friend WithEvents txtBelgeNo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtemail As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAdres As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCepTelefon As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFirmaAdi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAdiSoyadi As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tpEski As System.Windows.Forms.TabPage
    Friend WithEvents gbOturumAc As System.Windows.Forms.GroupBox
    Friend WithEvents txtOsifre As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtOemail As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnOturumAc As System.Windows.Forms.Button
    Friend WithEvents btnUnuttum As System.Windows.Forms.Button
End Class
