<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYasak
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lblEtkiliMadde = New System.Windows.Forms.Label
        Me.dgYasak = New System.Windows.Forms.DataGridView
        Me.cKapsam = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNotu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tblYasak = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        CType(Me.dgYasak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblYasak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEtkiliMadde
        '
        Me.lblEtkiliMadde.Font = New System.Drawing.Font("Georgia", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblEtkiliMadde.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblEtkiliMadde.Location = New System.Drawing.Point(12, 9)
        Me.lblEtkiliMadde.Name = "lblEtkiliMadde"
        Me.lblEtkiliMadde.Size = New System.Drawing.Size(560, 23)
        Me.lblEtkiliMadde.TabIndex = 0
        Me.lblEtkiliMadde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgYasak
        '
        Me.dgYasak.AllowUserToAddRows = False
        Me.dgYasak.AllowUserToDeleteRows = False
        Me.dgYasak.AllowUserToResizeRows = False
        Me.dgYasak.AutoGenerateColumns = False
        Me.dgYasak.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgYasak.BackgroundColor = System.Drawing.Color.White
        Me.dgYasak.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cKapsam, Me.cNotu})
        Me.dgYasak.DataSource = Me.tblYasak
        Me.dgYasak.Location = New System.Drawing.Point(12, 38)
        Me.dgYasak.MultiSelect = False
        Me.dgYasak.Name = "dgYasak"
        Me.dgYasak.ReadOnly = True
        Me.dgYasak.RowHeadersVisible = False
        Me.dgYasak.Size = New System.Drawing.Size(560, 212)
        Me.dgYasak.TabIndex = 1
        '
        'cKapsam
        '
        Me.cKapsam.DataPropertyName = "Kapsam"
        Me.cKapsam.HeaderText = "Kapsam"
        Me.cKapsam.Name = "cKapsam"
        Me.cKapsam.ReadOnly = True
        Me.cKapsam.Width = 180
        '
        'cNotu
        '
        Me.cNotu.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNotu.DataPropertyName = "Notu"
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cNotu.DefaultCellStyle = DataGridViewCellStyle1
        Me.cNotu.HeaderText = "Açıklama"
        Me.cNotu.Name = "cNotu"
        Me.cNotu.ReadOnly = True
        '
        'tblYasak
        '
        Me.tblYasak.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.tblYasak.TableName = "tblYasak"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Kapsam"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Notu"
        '
        'frmYasak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 262)
        Me.Controls.Add(Me.dgYasak)
        Me.Controls.Add(Me.lblEtkiliMadde)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmYasak"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yasaklı Etkili Madde"
        CType(Me.dgYasak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblYasak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblEtkiliMadde As System.Windows.Forms.Label
    Friend WithEvents dgYasak As System.Windows.Forms.DataGridView
    Friend WithEvents cKapsam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNotu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tblYasak As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
End Class
