<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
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
        Me.lblSeriNo = New System.Windows.Forms.Label
        Me.txtSeriNo = New System.Windows.Forms.TextBox
        Me.lblLisans = New System.Windows.Forms.Label
        Me.txtSerial1 = New System.Windows.Forms.TextBox
        Me.txtSerial2 = New System.Windows.Forms.TextBox
        Me.txtSerial3 = New System.Windows.Forms.TextBox
        Me.txtSerial4 = New System.Windows.Forms.TextBox
        Me.txtOem2 = New System.Windows.Forms.TextBox
        Me.btnKaydet = New System.Windows.Forms.Button
        Me.btnKapat = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblSeriNo
        '
        Me.lblSeriNo.Location = New System.Drawing.Point(12, 15)
        Me.lblSeriNo.Name = "lblSeriNo"
        Me.lblSeriNo.Size = New System.Drawing.Size(150, 20)
        Me.lblSeriNo.TabIndex = 0
        Me.lblSeriNo.Text = "Bilgisayarınızın seri no:"
        '
        'txtSeriNo
        '
        Me.txtSeriNo.Location = New System.Drawing.Point(165, 12)
        Me.txtSeriNo.Name = "txtSeriNo"
        Me.txtSeriNo.ReadOnly = True
        Me.txtSeriNo.Size = New System.Drawing.Size(150, 20)
        Me.txtSeriNo.TabIndex = 1
        '
        'lblLisans
        '
        Me.lblLisans.Location = New System.Drawing.Point(12, 48)
        Me.lblLisans.Name = "lblLisans"
        Me.lblLisans.Size = New System.Drawing.Size(150, 20)
        Me.lblLisans.TabIndex = 2
        Me.lblLisans.Text = "Lisans numarası:"
        '
        'txtSerial1
        '
        Me.txtSerial1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSerial1.Location = New System.Drawing.Point(12, 72)
        Me.txtSerial1.MaxLength = 3
        Me.txtSerial1.Name = "txtSerial1"
        Me.txtSerial1.Size = New System.Drawing.Size(40, 20)
        Me.txtSerial1.TabIndex = 3
        '
        'txtSerial2
        '
        Me.txtSerial2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSerial2.Location = New System.Drawing.Point(58, 72)
        Me.txtSerial2.MaxLength = 3
        Me.txtSerial2.Name = "txtSerial2"
        Me.txtSerial2.Size = New System.Drawing.Size(40, 20)
        Me.txtSerial2.TabIndex = 4
        '
        'txtSerial3
        '
        Me.txtSerial3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSerial3.Location = New System.Drawing.Point(104, 72)
        Me.txtSerial3.MaxLength = 3
        Me.txtSerial3.Name = "txtSerial3"
        Me.txtSerial3.Size = New System.Drawing.Size(40, 20)
        Me.txtSerial3.TabIndex = 5
        '
        'txtSerial4
        '
        Me.txtSerial4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSerial4.Location = New System.Drawing.Point(150, 72)
        Me.txtSerial4.MaxLength = 3
        Me.txtSerial4.Name = "txtSerial4"
        Me.txtSerial4.Size = New System.Drawing.Size(40, 20)
        Me.txtSerial4.TabIndex = 6
        '
        'txtOem2
        '
        Me.txtOem2.Location = New System.Drawing.Point(196, 72)
        Me.txtOem2.MaxLength = 11
        Me.txtOem2.Name = "txtOem2"
        Me.txtOem2.Size = New System.Drawing.Size(119, 20)
        Me.txtOem2.TabIndex = 7
        '
        'btnKaydet
        '
        Me.btnKaydet.Location = New System.Drawing.Point(134, 108)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Size = New System.Drawing.Size(88, 27)
        Me.btnKaydet.TabIndex = 8
        Me.btnKaydet.Text = "&Kaydet"
        Me.btnKaydet.UseVisualStyleBackColor = True
        '
        'btnKapat
        '
        Me.btnKapat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnKapat.Location = New System.Drawing.Point(227, 108)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(88, 27)
        Me.btnKapat.TabIndex = 9
        Me.btnKapat.Text = "K&apat"
        Me.btnKapat.UseVisualStyleBackColor = True
        '
        'frmRegister
        '
        Me.AcceptButton = Me.btnKaydet
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnKapat
        Me.ClientSize = New System.Drawing.Size(327, 147)
        Me.Controls.Add(Me.btnKapat)
        Me.Controls.Add(Me.btnKaydet)
        Me.Controls.Add(Me.txtOem2)
        Me.Controls.Add(Me.txtSerial4)
        Me.Controls.Add(Me.txtSerial3)
        Me.Controls.Add(Me.txtSerial2)
        Me.Controls.Add(Me.txtSerial1)
        Me.Controls.Add(Me.lblLisans)
        Me.Controls.Add(Me.txtSeriNo)
        Me.Controls.Add(Me.lblSeriNo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegister"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lisans Numarası Kaydı"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSeriNo As System.Windows.Forms.Label
    Friend WithEvents txtSeriNo As System.Windows.Forms.TextBox
    Friend WithEvents lblLisans As System.Windows.Forms.Label
    Friend WithEvents txtSerial1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSerial2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSerial3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSerial4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOem2 As System.Windows.Forms.TextBox
    Friend WithEvents btnKaydet As System.Windows.Forms.Button
    Friend WithEvents btnKapat As System.Windows.Forms.Button
End Class
