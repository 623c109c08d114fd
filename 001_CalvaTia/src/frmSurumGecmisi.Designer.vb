<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSurumGecmisi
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
        Me.lblBaslik = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblDatabase = New System.Windows.Forms.Label
        Me.btnKapat = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblBaslik
        '
        Me.lblBaslik.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(12, 12)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(400, 24)
        Me.lblBaslik.TabIndex = 0
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(12, 40)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(400, 23)
        Me.lblVersion.TabIndex = 1
        '
        'lblDatabase
        '
        Me.lblDatabase.Location = New System.Drawing.Point(12, 68)
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.Size = New System.Drawing.Size(400, 23)
        Me.lblDatabase.TabIndex = 2
        '
        'btnKapat
        '
        Me.btnKapat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnKapat.Location = New System.Drawing.Point(337, 95)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(75, 23)
        Me.btnKapat.TabIndex = 3
        Me.btnKapat.Text = "&Kapat"
        Me.btnKapat.UseVisualStyleBackColor = True
        '
        'frmSurumGecmisi
        '
        Me.AcceptButton = Me.btnKapat
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnKapat
        Me.ClientSize = New System.Drawing.Size(424, 130)
        Me.Controls.Add(Me.btnKapat)
        Me.Controls.Add(Me.lblDatabase)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblBaslik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSurumGecmisi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sürüm Bilgisi"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblDatabase As System.Windows.Forms.Label
    Friend WithEvents btnKapat As System.Windows.Forms.Button
End Class
