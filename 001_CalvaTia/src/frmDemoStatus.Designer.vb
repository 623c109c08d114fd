<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDemoStatus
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
        Me.lblDurum = New System.Windows.Forms.Label
        Me.btnLisans = New System.Windows.Forms.Button
        Me.btnSatinAl = New System.Windows.Forms.Button
        Me.btnKapat = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblDurum
        '
        Me.lblDurum.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblDurum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDurum.Location = New System.Drawing.Point(12, 12)
        Me.lblDurum.Name = "lblDurum"
        Me.lblDurum.Size = New System.Drawing.Size(420, 80)
        Me.lblDurum.TabIndex = 0
        Me.lblDurum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLisans
        '
        Me.btnLisans.Location = New System.Drawing.Point(12, 105)
        Me.btnLisans.Name = "btnLisans"
        Me.btnLisans.Size = New System.Drawing.Size(135, 27)
        Me.btnLisans.TabIndex = 1
        Me.btnLisans.Text = "&Lisans Numarası Gir"
        Me.btnLisans.UseVisualStyleBackColor = True
        '
        'btnSatinAl
        '
        Me.btnSatinAl.Location = New System.Drawing.Point(155, 105)
        Me.btnSatinAl.Name = "btnSatinAl"
        Me.btnSatinAl.Size = New System.Drawing.Size(135, 27)
        Me.btnSatinAl.TabIndex = 2
        Me.btnSatinAl.Text = "Lisans &Satın Al"
        Me.btnSatinAl.UseVisualStyleBackColor = True
        '
        'btnKapat
        '
        Me.btnKapat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnKapat.Location = New System.Drawing.Point(298, 105)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(135, 27)
        Me.btnKapat.TabIndex = 3
        Me.btnKapat.Text = "&Kapat"
        Me.btnKapat.UseVisualStyleBackColor = True
        '
        'frmDemoStatus
        '
        Me.AcceptButton = Me.btnKapat
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnKapat
        Me.ClientSize = New System.Drawing.Size(444, 144)
        Me.Controls.Add(Me.btnKapat)
        Me.Controls.Add(Me.btnSatinAl)
        Me.Controls.Add(Me.btnLisans)
        Me.Controls.Add(Me.lblDurum)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDemoStatus"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lisans Durumu"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblDurum As System.Windows.Forms.Label
    Friend WithEvents btnLisans As System.Windows.Forms.Button
    Friend WithEvents btnSatinAl As System.Windows.Forms.Button
    Friend WithEvents btnKapat As System.Windows.Forms.Button
End Class
