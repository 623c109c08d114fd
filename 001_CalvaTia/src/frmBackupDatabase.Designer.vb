<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupDatabase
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
        Me.btnYedekle = New System.Windows.Forms.Button
        Me.btnKapat = New System.Windows.Forms.Button
        Me.sfdYedek = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'lblBilgi
        '
        Me.lblBilgi.Location = New System.Drawing.Point(12, 12)
        Me.lblBilgi.Name = "lblBilgi"
        Me.lblBilgi.Size = New System.Drawing.Size(320, 50)
        Me.lblBilgi.TabIndex = 0
        Me.lblBilgi.Text = "Reçeteleriniz ve üreticileriniz veritabanında saklanır. Veritabanınızın bir kopyasını seçeceğiniz bir dosyaya kaydedebilirsiniz."
        '
        'btnYedekle
        '
        Me.btnYedekle.Location = New System.Drawing.Point(150, 70)
        Me.btnYedekle.Name = "btnYedekle"
        Me.btnYedekle.Size = New System.Drawing.Size(88, 27)
        Me.btnYedekle.TabIndex = 1
        Me.btnYedekle.Text = "&Yedekle"
        Me.btnYedekle.UseVisualStyleBackColor = True
        '
        'btnKapat
        '
        Me.btnKapat.Location = New System.Drawing.Point(244, 70)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(88, 27)
        Me.btnKapat.TabIndex = 2
        Me.btnKapat.Text = "&Kapat"
        Me.btnKapat.UseVisualStyleBackColor = True
        '
        'sfdYedek
        '
        Me.sfdYedek.DefaultExt = "dat"
        Me.sfdYedek.Filter = "Veritabanı yedeği (*.dat)|*.dat|Tüm dosyalar (*.*)|*.*"
        Me.sfdYedek.Title = "Veritabanı Yedeği"
        '
        'frmBackupDatabase
        '
        Me.AcceptButton = Me.btnYedekle
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 109)
        Me.Controls.Add(Me.btnKapat)
        Me.Controls.Add(Me.btnYedekle)
        Me.Controls.Add(Me.lblBilgi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackupDatabase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Veritabanı Yedekle"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBilgi As System.Windows.Forms.Label
    Friend WithEvents btnYedekle As System.Windows.Forms.Button
    Friend WithEvents btnKapat As System.Windows.Forms.Button
    Friend WithEvents sfdYedek As System.Windows.Forms.SaveFileDialog
End Class
