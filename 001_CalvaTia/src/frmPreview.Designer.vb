<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreview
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
        Me.pbResim = New System.Windows.Forms.PictureBox
        Me.lblBilgi = New System.Windows.Forms.Label
        CType(Me.pbResim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbResim
        '
        Me.pbResim.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbResim.Location = New System.Drawing.Point(12, 53)
        Me.pbResim.Name = "pbResim"
        Me.pbResim.Size = New System.Drawing.Size(545, 380)
        Me.pbResim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbResim.TabIndex = 0
        Me.pbResim.TabStop = False
        '
        'lblBilgi
        '
        Me.lblBilgi.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.lblBilgi.Font = New System.Drawing.Font("Georgia", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBilgi.Location = New System.Drawing.Point(12, 18)
        Me.lblBilgi.Name = "lblBilgi"
        Me.lblBilgi.Size = New System.Drawing.Size(545, 23)
        Me.lblBilgi.TabIndex = 2
        Me.lblBilgi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(569, 445)
        Me.Controls.Add(Me.lblBilgi)
        Me.Controls.Add(Me.pbResim)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.Name = "frmPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zararlı Önizleme"
        CType(Me.pbResim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbResim As System.Windows.Forms.PictureBox
    Friend WithEvents lblBilgi As System.Windows.Forms.Label
End Class
