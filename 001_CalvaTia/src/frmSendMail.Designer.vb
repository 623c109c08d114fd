<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendMail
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAdiSoyadi = New System.Windows.Forms.TextBox
        Me.txtTelefon = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAciklama = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.llDosya = New System.Windows.Forms.LinkLabel
        Me.btnGonder = New System.Windows.Forms.Button
        Me.lblIlacAdi = New System.Windows.Forms.Label
        Me.txtAttach = New System.Windows.Forms.TextBox
        Me.opFile = New System.Windows.Forms.OpenFileDialog
        Me.lblStatus = New System.Windows.Forms.Label
        Me.pbAnim = New System.Windows.Forms.PictureBox
        CType(Me.pbAnim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Adınız Soyadınız:"
        '
        'txtAdiSoyadi
        '
        Me.txtAdiSoyadi.Location = New System.Drawing.Point(127, 42)
        Me.txtAdiSoyadi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAdiSoyadi.Name = "txtAdiSoyadi"
        Me.txtAdiSoyadi.Size = New System.Drawing.Size(349, 22)
        Me.txtAdiSoyadi.TabIndex = 1
        '
        'txtTelefon
        '
        Me.txtTelefon.Location = New System.Drawing.Point(127, 72)
        Me.txtTelefon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Size = New System.Drawing.Size(349, 22)
        Me.txtTelefon.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Telefonunuz:"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(127, 103)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(349, 22)
        Me.txtEmail.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "e-mail Adresiniz:"
        '
        'txtAciklama
        '
        Me.txtAciklama.Location = New System.Drawing.Point(15, 186)
        Me.txtAciklama.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAciklama.Multiline = True
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Size = New System.Drawing.Size(461, 202)
        Me.txtAciklama.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 166)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Açıklama"
        '
        'llDosya
        '
        Me.llDosya.AutoSize = True
        Me.llDosya.Location = New System.Drawing.Point(13, 136)
        Me.llDosya.Name = "llDosya"
        Me.llDosya.Size = New System.Drawing.Size(68, 16)
        Me.llDosya.TabIndex = 10
        Me.llDosya.TabStop = True
        Me.llDosya.Text = "Dosya Eki"
        '
        'btnGonder
        '
        Me.btnGonder.Location = New System.Drawing.Point(401, 395)
        Me.btnGonder.Name = "btnGonder"
        Me.btnGonder.Size = New System.Drawing.Size(75, 23)
        Me.btnGonder.TabIndex = 12
        Me.btnGonder.Text = "Gönder"
        Me.btnGonder.UseVisualStyleBackColor = True
        '
        'lblIlacAdi
        '
        Me.lblIlacAdi.Font = New System.Drawing.Font("Georgia", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblIlacAdi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblIlacAdi.Location = New System.Drawing.Point(12, 9)
        Me.lblIlacAdi.Name = "lblIlacAdi"
        Me.lblIlacAdi.Size = New System.Drawing.Size(321, 23)
        Me.lblIlacAdi.TabIndex = 13
        Me.lblIlacAdi.Text = "Görüş ve Önerilerinizi bize bildirin"
        Me.lblIlacAdi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAttach
        '
        Me.txtAttach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtAttach.ForeColor = System.Drawing.Color.Red
        Me.txtAttach.Location = New System.Drawing.Point(127, 133)
        Me.txtAttach.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAttach.Name = "txtAttach"
        Me.txtAttach.ReadOnly = True
        Me.txtAttach.Size = New System.Drawing.Size(349, 22)
        Me.txtAttach.TabIndex = 14
        '
        'opFile
        '
        Me.opFile.ShowHelp = True
        Me.opFile.Title = "Ekleyeceğiniz Dosyanızı Seçiniz"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(13, 398)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 16)
        Me.lblStatus.TabIndex = 15
        '
        'pbAnim
        '
        Me.pbAnim.Location = New System.Drawing.Point(249, 388)
        Me.pbAnim.Name = "pbAnim"
        Me.pbAnim.Size = New System.Drawing.Size(146, 37)
        Me.pbAnim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbAnim.TabIndex = 16
        Me.pbAnim.TabStop = False
        '
        'frmSendMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(493, 429)
        Me.Controls.Add(Me.pbAnim)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtAttach)
        Me.Controls.Add(Me.lblIlacAdi)
        Me.Controls.Add(Me.btnGonder)
        Me.Controls.Add(Me.llDosya)
        Me.Controls.Add(Me.txtAciklama)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtTelefon)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtAdiSoyadi)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmSendMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Görüş ve Önerilerinizi Bildirin"
        CType(Me.pbAnim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAdiSoyadi As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefon As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents llDosya As System.Windows.Forms.LinkLabel
    Friend WithEvents btnGonder As System.Windows.Forms.Button
    Friend WithEvents lblIlacAdi As System.Windows.Forms.Label
    Friend WithEvents txtAttach As System.Windows.Forms.TextBox
    Private WithEvents opFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents pbAnim As System.Windows.Forms.PictureBox
End Class
