<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUretici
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
        Me.gbUretici = New System.Windows.Forms.GroupBox
        Me.dgUretici = New System.Windows.Forms.DataGridView
        Me.cUreticiNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAdiSoyadi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cKimlikNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblUreticiNo = New System.Windows.Forms.Label
        Me.btnYeni = New System.Windows.Forms.Button
        Me.txtAra = New System.Windows.Forms.TextBox
        Me.txtAdiSoyadi = New System.Windows.Forms.TextBox
        Me.txtKimlikNo = New System.Windows.Forms.TextBox
        Me.txtAraziMiktari = New System.Windows.Forms.TextBox
        Me.txtHastalik = New System.Windows.Forms.TextBox
        Me.txtMahalle = New System.Windows.Forms.TextBox
        Me.cbBitki = New System.Windows.Forms.ComboBox
        Me.cbIl = New System.Windows.Forms.ComboBox
        Me.cbIlce = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnTamam = New System.Windows.Forms.Button
        Me.btnIptal = New System.Windows.Forms.Button
        Me.gbUretici.SuspendLayout()
        CType(Me.dgUretici, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbUretici
        '
        Me.gbUretici.Controls.Add(Me.dgUretici)
        Me.gbUretici.Controls.Add(Me.lblUreticiNo)
        Me.gbUretici.Controls.Add(Me.btnYeni)
        Me.gbUretici.Controls.Add(Me.txtAra)
        Me.gbUretici.Controls.Add(Me.txtAdiSoyadi)
        Me.gbUretici.Controls.Add(Me.txtKimlikNo)
        Me.gbUretici.Controls.Add(Me.txtAraziMiktari)
        Me.gbUretici.Controls.Add(Me.txtHastalik)
        Me.gbUretici.Controls.Add(Me.txtMahalle)
        Me.gbUretici.Controls.Add(Me.cbBitki)
        Me.gbUretici.Controls.Add(Me.cbIl)
        Me.gbUretici.Controls.Add(Me.cbIlce)
        Me.gbUretici.Controls.Add(Me.Label1)
        Me.gbUretici.Controls.Add(Me.Label2)
        Me.gbUretici.Controls.Add(Me.Label3)
        Me.gbUretici.Controls.Add(Me.Label4)
        Me.gbUretici.Controls.Add(Me.Label5)
        Me.gbUretici.Controls.Add(Me.Label6)
        Me.gbUretici.Controls.Add(Me.Label7)
        Me.gbUretici.Controls.Add(Me.Label8)
        Me.gbUretici.Controls.Add(Me.Label9)
        Me.gbUretici.Controls.Add(Me.Label10)
        Me.gbUretici.Location = New System.Drawing.Point(12, 12)
        Me.gbUretici.Name = "gbUretici"
        Me.gbUretici.Size = New System.Drawing.Size(576, 385)
        Me.gbUretici.TabIndex = 0
        Me.gbUretici.TabStop = False
        Me.gbUretici.Text = "Üretici Bilgileri"
        '
        'dgUretici
        '
        Me.dgUretici.AllowUserToAddRows = False
        Me.dgUretici.AllowUserToDeleteRows = False
        Me.dgUretici.AutoGenerateColumns = False
        Me.dgUretici.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgUretici.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUretici.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cUreticiNo, Me.cAdiSoyadi, Me.cKimlikNo})
        Me.dgUretici.Location = New System.Drawing.Point(15, 50)
        Me.dgUretici.MultiSelect = False
        Me.dgUretici.Name = "dgUretici"
        Me.dgUretici.ReadOnly = True
        Me.dgUretici.RowHeadersVisible = False
        Me.dgUretici.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgUretici.Size = New System.Drawing.Size(546, 150)
        Me.dgUretici.TabIndex = 2
        '
        'cUreticiNo
        '
        Me.cUreticiNo.DataPropertyName = "UreticiNo"
        Me.cUreticiNo.HeaderText = "Üretici No"
        Me.cUreticiNo.Name = "cUreticiNo"
        Me.cUreticiNo.ReadOnly = True
        Me.cUreticiNo.Width = 80
        '
        'cAdiSoyadi
        '
        Me.cAdiSoyadi.DataPropertyName = "AdiSoyadi"
        Me.cAdiSoyadi.HeaderText = "Adı Soyadı"
        Me.cAdiSoyadi.Name = "cAdiSoyadi"
        Me.cAdiSoyadi.ReadOnly = True
        Me.cAdiSoyadi.Width = 250
        '
        'cKimlikNo
        '
        Me.cKimlikNo.DataPropertyName = "KimlikNo"
        Me.cKimlikNo.HeaderText = "Kimlik No"
        Me.cKimlikNo.Name = "cKimlikNo"
        Me.cKimlikNo.ReadOnly = True
        Me.cKimlikNo.Width = 150
        '
        'lblUreticiNo
        '
        Me.lblUreticiNo.BackColor = System.Drawing.Color.White
        Me.lblUreticiNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUreticiNo.Location = New System.Drawing.Point(130, 215)
        Me.lblUreticiNo.Name = "lblUreticiNo"
        Me.lblUreticiNo.Size = New System.Drawing.Size(80, 20)
        Me.lblUreticiNo.TabIndex = 4
        Me.lblUreticiNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnYeni
        '
        Me.btnYeni.Location = New System.Drawing.Point(220, 213)
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.Size = New System.Drawing.Size(100, 24)
        Me.btnYeni.TabIndex = 5
        Me.btnYeni.Text = "&Yeni Üretici"
        Me.btnYeni.UseVisualStyleBackColor = True
        '
        'txtAra
        '
        Me.txtAra.Location = New System.Drawing.Point(130, 22)
        Me.txtAra.Name = "txtAra"
        Me.txtAra.Size = New System.Drawing.Size(300, 20)
        Me.txtAra.TabIndex = 1
        '
        'txtAdiSoyadi
        '
        Me.txtAdiSoyadi.Location = New System.Drawing.Point(130, 242)
        Me.txtAdiSoyadi.MaxLength = 100
        Me.txtAdiSoyadi.Name = "txtAdiSoyadi"
        Me.txtAdiSoyadi.Size = New System.Drawing.Size(190, 20)
        Me.txtAdiSoyadi.TabIndex = 7
        '
        'txtKimlikNo
        '
        Me.txtKimlikNo.Location = New System.Drawing.Point(130, 269)
        Me.txtKimlikNo.MaxLength = 11
        Me.txtKimlikNo.Name = "txtKimlikNo"
        Me.txtKimlikNo.Size = New System.Drawing.Size(190, 20)
        Me.txtKimlikNo.TabIndex = 9
        '
        'txtAraziMiktari
        '
        Me.txtAraziMiktari.Location = New System.Drawing.Point(130, 296)
        Me.txtAraziMiktari.MaxLength = 30
        Me.txtAraziMiktari.Name = "txtAraziMiktari"
        Me.txtAraziMiktari.Size = New System.Drawing.Size(190, 20)
        Me.txtAraziMiktari.TabIndex = 11
        '
        'txtHastalik
        '
        Me.txtHastalik.Location = New System.Drawing.Point(130, 350)
        Me.txtHastalik.MaxLength = 250
        Me.txtHastalik.Name = "txtHastalik"
        Me.txtHastalik.Size = New System.Drawing.Size(430, 20)
        Me.txtHastalik.TabIndex = 15
        '
        'txtMahalle
        '
        Me.txtMahalle.Location = New System.Drawing.Point(420, 269)
        Me.txtMahalle.MaxLength = 100
        Me.txtMahalle.Name = "txtMahalle"
        Me.txtMahalle.Size = New System.Drawing.Size(140, 20)
        Me.txtMahalle.TabIndex = 21
        '
        'cbBitki
        '
        Me.cbBitki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBitki.FormattingEnabled = True
        Me.cbBitki.Location = New System.Drawing.Point(130, 323)
        Me.cbBitki.MaxDropDownItems = 30
        Me.cbBitki.Name = "cbBitki"
        Me.cbBitki.Size = New System.Drawing.Size(190, 21)
        Me.cbBitki.TabIndex = 13
        '
        'cbIl
        '
        Me.cbIl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIl.FormattingEnabled = True
        Me.cbIl.Location = New System.Drawing.Point(420, 215)
        Me.cbIl.MaxDropDownItems = 30
        Me.cbIl.Name = "cbIl"
        Me.cbIl.Size = New System.Drawing.Size(140, 21)
        Me.cbIl.TabIndex = 17
        '
        'cbIlce
        '
        Me.cbIlce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIlce.FormattingEnabled = True
        Me.cbIlce.Location = New System.Drawing.Point(420, 242)
        Me.cbIlce.MaxDropDownItems = 30
        Me.cbIlce.Name = "cbIlce"
        Me.cbIlce.Size = New System.Drawing.Size(140, 21)
        Me.cbIlce.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ara (Adı / Kimlik No):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 218)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Üretici No:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 245)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Adı Soyadı:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Kimlik No:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 299)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Arazi Miktarı:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 326)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Bitki:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 353)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Zararlı Organizma:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(335, 218)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "İl:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(335, 245)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "İlçe:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(335, 272)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Mahalle/Köy:"
        '
        'btnTamam
        '
        Me.btnTamam.Location = New System.Drawing.Point(392, 406)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(95, 27)
        Me.btnTamam.TabIndex = 1
        Me.btnTamam.Text = "&Tamam"
        Me.btnTamam.UseVisualStyleBackColor = True
        '
        'btnIptal
        '
        Me.btnIptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal.Location = New System.Drawing.Point(493, 406)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(95, 27)
        Me.btnIptal.TabIndex = 2
        Me.btnIptal.Text = "İ&ptal"
        Me.btnIptal.UseVisualStyleBackColor = True
        '
        'frmUretici
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnIptal
        Me.ClientSize = New System.Drawing.Size(600, 445)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnTamam)
        Me.Controls.Add(Me.gbUretici)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUretici"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reçete İçin Üretici Seçimi"
        CType(Me.dgUretici, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbUretici.ResumeLayout(False)
        Me.gbUretici.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents gbUretici As System.Windows.Forms.GroupBox
    Friend WithEvents dgUretici As System.Windows.Forms.DataGridView
    Private WithEvents cUreticiNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents cAdiSoyadi As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents cKimlikNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblUreticiNo As System.Windows.Forms.Label
    Friend WithEvents btnYeni As System.Windows.Forms.Button
    Friend WithEvents txtAra As System.Windows.Forms.TextBox
    Friend WithEvents txtAdiSoyadi As System.Windows.Forms.TextBox
    Friend WithEvents txtKimlikNo As System.Windows.Forms.TextBox
    Friend WithEvents txtAraziMiktari As System.Windows.Forms.TextBox
    Friend WithEvents txtHastalik As System.Windows.Forms.TextBox
    Friend WithEvents txtMahalle As System.Windows.Forms.TextBox
    Friend WithEvents cbBitki As System.Windows.Forms.ComboBox
    Friend WithEvents cbIl As System.Windows.Forms.ComboBox
    Friend WithEvents cbIlce As System.Windows.Forms.ComboBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents btnIptal As System.Windows.Forms.Button
End Class
