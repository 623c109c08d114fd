<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUreticiListesi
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
        Me.txtAra = New System.Windows.Forms.TextBox
        Me.dgUretici = New System.Windows.Forms.DataGridView
        Me.cUreticiNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAdiSoyadi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cKimlikNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cBabaAdi = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgUretici, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Üretici Adı Soyadı:"
        '
        'txtAra
        '
        Me.txtAra.Location = New System.Drawing.Point(120, 12)
        Me.txtAra.Name = "txtAra"
        Me.txtAra.Size = New System.Drawing.Size(250, 20)
        Me.txtAra.TabIndex = 1
        '
        'dgUretici
        '
        Me.dgUretici.AllowUserToAddRows = False
        Me.dgUretici.AllowUserToDeleteRows = False
        Me.dgUretici.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgUretici.AutoGenerateColumns = False
        Me.dgUretici.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgUretici.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUretici.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cUreticiNo, Me.cAdiSoyadi, Me.cKimlikNo, Me.cBabaAdi})
        Me.dgUretici.Location = New System.Drawing.Point(12, 40)
        Me.dgUretici.MultiSelect = False
        Me.dgUretici.Name = "dgUretici"
        Me.dgUretici.ReadOnly = True
        Me.dgUretici.RowHeadersVisible = False
        Me.dgUretici.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgUretici.Size = New System.Drawing.Size(510, 300)
        Me.dgUretici.TabIndex = 2
        '
        'cUreticiNo
        '
        Me.cUreticiNo.DataPropertyName = "UreticiNo"
        Me.cUreticiNo.HeaderText = "Üretici No"
        Me.cUreticiNo.Name = "cUreticiNo"
        Me.cUreticiNo.Width = 70
        '
        'cAdiSoyadi
        '
        Me.cAdiSoyadi.DataPropertyName = "AdiSoyadi"
        Me.cAdiSoyadi.HeaderText = "Adı Soyadı"
        Me.cAdiSoyadi.Name = "cAdiSoyadi"
        Me.cAdiSoyadi.Width = 190
        '
        'cKimlikNo
        '
        Me.cKimlikNo.DataPropertyName = "KimlikNo"
        Me.cKimlikNo.HeaderText = "Kimlik No"
        Me.cKimlikNo.Name = "cKimlikNo"
        '
        'cBabaAdi
        '
        Me.cBabaAdi.DataPropertyName = "BabaAdi"
        Me.cBabaAdi.HeaderText = "Baba Adı"
        Me.cBabaAdi.Name = "cBabaAdi"
        '
        'frmUreticiListesi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 352)
        Me.Controls.Add(Me.dgUretici)
        Me.Controls.Add(Me.txtAra)
        Me.Controls.Add(Me.Label1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUreticiListesi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Üretici Listesi"
        CType(Me.dgUretici, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAra As System.Windows.Forms.TextBox
    Friend WithEvents dgUretici As System.Windows.Forms.DataGridView
    Private WithEvents cUreticiNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents cAdiSoyadi As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents cKimlikNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents cBabaAdi As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
