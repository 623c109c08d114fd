<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMailOrder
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
        Me.lblBilgi = New System.Windows.Forms.Label
        Me.lblSeri = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnSiparis = New System.Windows.Forms.Button
        Me.btnKapat = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblBilgi
        '
        Me.lblBilgi.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBilgi.ForeColor = System.Drawing.Color.Navy
        Me.lblBilgi.Location = New System.Drawing.Point(12, 12)
        Me.lblBilgi.Name = "lblBilgi"
        Me.lblBilgi.Size = New System.Drawing.Size(420, 80)
        Me.lblBilgi.TabIndex = 0
        Me.lblBilgi.Text = "CalvaTia lisansını satın almak için 0 500 000 0000 numaralı telefonu arayınız ya da Sipariş Ver düğmesiyle siparişinizi gönderiniz. Siparişte iletişim bilgileriniz ve bilgisayarınızın seri numarası gönderilir; lisans numaranız size bildirilir."
        Me.lblBilgi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSeri
        '
        Me.lblSeri.Location = New System.Drawing.Point(12, 95)
        Me.lblSeri.Name = "lblSeri"
        Me.lblSeri.Size = New System.Drawing.Size(420, 20)
        Me.lblSeri.TabIndex = 1
        Me.lblSeri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus
        '
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(12, 118)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(420, 20)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSiparis
        '
        Me.btnSiparis.Location = New System.Drawing.Point(155, 145)
        Me.btnSiparis.Name = "btnSiparis"
        Me.btnSiparis.Size = New System.Drawing.Size(135, 27)
        Me.btnSiparis.TabIndex = 3
        Me.btnSiparis.Text = "&Sipariş Ver"
        Me.btnSiparis.UseVisualStyleBackColor = True
        '
        'btnKapat
        '
        Me.btnKapat.Location = New System.Drawing.Point(298, 145)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(135, 27)
        Me.btnKapat.TabIndex = 4
        Me.btnKapat.Text = "&Kapat"
        Me.btnKapat.UseVisualStyleBackColor = True
        '
        'frmMailOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnKapat
        Me.ClientSize = New System.Drawing.Size(444, 184)
        Me.Controls.Add(Me.btnKapat)
        Me.Controls.Add(Me.btnSiparis)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblSeri)
        Me.Controls.Add(Me.lblBilgi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMailOrder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lisans Satın Al"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBilgi As System.Windows.Forms.Label
    Friend WithEvents lblSeri As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnSiparis As System.Windows.Forms.Button
    Friend WithEvents btnKapat As System.Windows.Forms.Button
End Class
