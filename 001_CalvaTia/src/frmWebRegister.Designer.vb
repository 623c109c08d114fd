<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebRegister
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
        Me.lblDavet = New System.Windows.Forms.Label
        Me.btnUyeOl = New System.Windows.Forms.Button
        Me.btnKapat = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblDavet
        '
        Me.lblDavet.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblDavet.ForeColor = System.Drawing.Color.Navy
        Me.lblDavet.Location = New System.Drawing.Point(12, 12)
        Me.lblDavet.Name = "lblDavet"
        Me.lblDavet.Size = New System.Drawing.Size(420, 80)
        Me.lblDavet.TabIndex = 0
        Me.lblDavet.Text = "CalvaTia web üyeliğinizi henüz tamamlamadınız. Üye olmak için iletişim bilgilerinizi kaydediniz; daha önce üye olduysanız Oturum Aç sekmesinden giriş yapınız."
        Me.lblDavet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUyeOl
        '
        Me.btnUyeOl.Location = New System.Drawing.Point(155, 105)
        Me.btnUyeOl.Name = "btnUyeOl"
        Me.btnUyeOl.Size = New System.Drawing.Size(135, 27)
        Me.btnUyeOl.TabIndex = 1
        Me.btnUyeOl.Text = "&Üye Ol"
        Me.btnUyeOl.UseVisualStyleBackColor = True
        '
        'btnKapat
        '
        Me.btnKapat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnKapat.Location = New System.Drawing.Point(298, 105)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(135, 27)
        Me.btnKapat.TabIndex = 2
        Me.btnKapat.Text = "&Daha Sonra"
        Me.btnKapat.UseVisualStyleBackColor = True
        '
        'frmWebRegister
        '
        Me.AcceptButton = Me.btnUyeOl
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnKapat
        Me.ClientSize = New System.Drawing.Size(444, 144)
        Me.Controls.Add(Me.btnKapat)
        Me.Controls.Add(Me.btnUyeOl)
        Me.Controls.Add(Me.lblDavet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWebRegister"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CalvaTia Web Üyeliği"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblDavet As System.Windows.Forms.Label
    Friend WithEvents btnUyeOl As System.Windows.Forms.Button
    Friend WithEvents btnKapat As System.Windows.Forms.Button
End Class
