<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEtiketInfo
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblEtkiliMadde = New System.Windows.Forms.Label
        Me.lblMaddeMiktari = New System.Windows.Forms.Label
        Me.lblFormulasyon = New System.Windows.Forms.Label
        Me.dgEtiket = New System.Windows.Forms.DataGridView
        Me.cBitki = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cHastalik = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cLatince = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cKullanimDozu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cHasatSuresi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tblEtiket = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        CType(Me.dgEtiket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblEtiket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Etkili Madde"
        '
        'lblEtkiliMadde
        '
        Me.lblEtkiliMadde.Font = New System.Drawing.Font("Georgia", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblEtkiliMadde.Location = New System.Drawing.Point(12, 24)
        Me.lblEtkiliMadde.Name = "lblEtkiliMadde"
        Me.lblEtkiliMadde.Size = New System.Drawing.Size(200, 23)
        Me.lblEtkiliMadde.TabIndex = 1
        Me.lblEtkiliMadde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(220, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Madde Miktarı"
        '
        'lblMaddeMiktari
        '
        Me.lblMaddeMiktari.Font = New System.Drawing.Font("Georgia", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblMaddeMiktari.Location = New System.Drawing.Point(220, 24)
        Me.lblMaddeMiktari.Name = "lblMaddeMiktari"
        Me.lblMaddeMiktari.Size = New System.Drawing.Size(120, 23)
        Me.lblMaddeMiktari.TabIndex = 3
        Me.lblMaddeMiktari.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(348, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Formul."
        '
        'lblFormulasyon
        '
        Me.lblFormulasyon.Font = New System.Drawing.Font("Georgia", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblFormulasyon.Location = New System.Drawing.Point(348, 24)
        Me.lblFormulasyon.Name = "lblFormulasyon"
        Me.lblFormulasyon.Size = New System.Drawing.Size(80, 23)
        Me.lblFormulasyon.TabIndex = 5
        Me.lblFormulasyon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgEtiket
        '
        Me.dgEtiket.AllowUserToAddRows = False
        Me.dgEtiket.AllowUserToDeleteRows = False
        Me.dgEtiket.AllowUserToResizeRows = False
        Me.dgEtiket.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgEtiket.AutoGenerateColumns = False
        Me.dgEtiket.BackgroundColor = System.Drawing.Color.White
        Me.dgEtiket.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cBitki, Me.cHastalik, Me.cLatince, Me.cKullanimDozu, Me.cHasatSuresi})
        Me.dgEtiket.DataSource = Me.tblEtiket
        Me.dgEtiket.Location = New System.Drawing.Point(12, 56)
        Me.dgEtiket.MultiSelect = False
        Me.dgEtiket.Name = "dgEtiket"
        Me.dgEtiket.ReadOnly = True
        Me.dgEtiket.RowHeadersVisible = False
        Me.dgEtiket.Size = New System.Drawing.Size(560, 244)
        Me.dgEtiket.TabIndex = 6
        '
        'cBitki
        '
        Me.cBitki.DataPropertyName = "Bitki"
        Me.cBitki.HeaderText = "Bitki"
        Me.cBitki.Name = "cBitki"
        Me.cBitki.ReadOnly = True
        Me.cBitki.Width = 90
        '
        'cHastalik
        '
        Me.cHastalik.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cHastalik.DataPropertyName = "Hastalik"
        Me.cHastalik.HeaderText = "Zararlı"
        Me.cHastalik.Name = "cHastalik"
        Me.cHastalik.ReadOnly = True
        '
        'cLatince
        '
        Me.cLatince.DataPropertyName = "Latince"
        Me.cLatince.HeaderText = "Latince"
        Me.cLatince.Name = "cLatince"
        Me.cLatince.ReadOnly = True
        Me.cLatince.Width = 140
        '
        'cKullanimDozu
        '
        Me.cKullanimDozu.DataPropertyName = "KullanimDozu"
        Me.cKullanimDozu.HeaderText = "Dozu"
        Me.cKullanimDozu.Name = "cKullanimDozu"
        Me.cKullanimDozu.ReadOnly = True
        Me.cKullanimDozu.Width = 120
        '
        'cHasatSuresi
        '
        Me.cHasatSuresi.DataPropertyName = "HasatSuresi"
        Me.cHasatSuresi.HeaderText = "Hasat"
        Me.cHasatSuresi.Name = "cHasatSuresi"
        Me.cHasatSuresi.ReadOnly = True
        Me.cHasatSuresi.Width = 60
        '
        'tblEtiket
        '
        Me.tblEtiket.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5})
        Me.tblEtiket.TableName = "tblEtiket"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Bitki"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Hastalik"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Latince"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "KullanimDozu"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "HasatSuresi"
        '
        'frmEtiketInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 312)
        Me.Controls.Add(Me.dgEtiket)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblFormulasyon)
        Me.Controls.Add(Me.lblMaddeMiktari)
        Me.Controls.Add(Me.lblEtkiliMadde)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmEtiketInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Etiket Bilgileri"
        CType(Me.dgEtiket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblEtiket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblEtkiliMadde As System.Windows.Forms.Label
    Friend WithEvents lblMaddeMiktari As System.Windows.Forms.Label
    Friend WithEvents lblFormulasyon As System.Windows.Forms.Label
    Friend WithEvents dgEtiket As System.Windows.Forms.DataGridView
    Friend WithEvents cBitki As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHastalik As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cLatince As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cKullanimDozu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHasatSuresi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tblEtiket As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
End Class
