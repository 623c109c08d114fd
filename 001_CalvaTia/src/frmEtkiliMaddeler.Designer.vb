<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEtkiliMaddeler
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dgListe = New System.Windows.Forms.DataGridView()
        Me.cMadde = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMaddeMiktari = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFormulasyonu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dsIlac = New System.Data.DataSet()
        Me.tblMadde = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAktifMadde = New System.Windows.Forms.TextBox()
        Me.rbTam = New System.Windows.Forms.RadioButton()
        Me.rbIcinde = New System.Windows.Forms.RadioButton()
        CType(Me.dgListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsIlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblMadde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(12, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(378, 22)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Aktif Maddeler Listesi"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgListe
        '
        Me.dgListe.AllowUserToAddRows = False
        Me.dgListe.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgListe.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgListe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgListe.AutoGenerateColumns = False
        Me.dgListe.BackgroundColor = System.Drawing.Color.White
        Me.dgListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgListe.ColumnHeadersVisible = False
        Me.dgListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cMadde, Me.cMaddeMiktari, Me.cFormulasyonu})
        Me.dgListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgListe.DataMember = "tblMadde"
        Me.dgListe.DataSource = Me.dsIlac
        Me.dgListe.Location = New System.Drawing.Point(12, 93)
        Me.dgListe.Name = "dgListe"
        Me.dgListe.ReadOnly = True
        Me.dgListe.RowHeadersVisible = False
        Me.dgListe.Size = New System.Drawing.Size(378, 439)
        Me.dgListe.TabIndex = 14
        '
        'cMadde
        '
        Me.cMadde.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cMadde.DataPropertyName = "Madde"
        Me.cMadde.HeaderText = "Madde"
        Me.cMadde.Name = "cMadde"
        Me.cMadde.ReadOnly = True
        '
        'cMaddeMiktari
        '
        Me.cMaddeMiktari.DataPropertyName = "MaddeMiktari"
        Me.cMaddeMiktari.HeaderText = "MaddeMiktari"
        Me.cMaddeMiktari.Name = "cMaddeMiktari"
        Me.cMaddeMiktari.ReadOnly = True
        '
        'cFormulasyonu
        '
        Me.cFormulasyonu.DataPropertyName = "Formulasyon"
        Me.cFormulasyonu.HeaderText = "Formulasyonu"
        Me.cFormulasyonu.Name = "cFormulasyonu"
        Me.cFormulasyonu.ReadOnly = True
        Me.cFormulasyonu.Width = 35
        '
        'dsIlac
        '
        Me.dsIlac.DataSetName = "NewDataSet"
        Me.dsIlac.Tables.AddRange(New System.Data.DataTable() {Me.tblMadde})
        '
        'tblMadde
        '
        Me.tblMadde.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3})
        Me.tblMadde.TableName = "tblMadde"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Madde"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "MaddeMiktari"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Formulasyon"
        Me.DataColumn3.ColumnName = "Formulasyon"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 14)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Aktif Madde:"
        '
        'txtAktifMadde
        '
        Me.txtAktifMadde.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAktifMadde.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtAktifMadde.Location = New System.Drawing.Point(80, 15)
        Me.txtAktifMadde.Name = "txtAktifMadde"
        Me.txtAktifMadde.Size = New System.Drawing.Size(310, 20)
        Me.txtAktifMadde.TabIndex = 13
        '
        'rbTam
        '
        Me.rbTam.AutoSize = True
        Me.rbTam.Checked = True
        Me.rbTam.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rbTam.Location = New System.Drawing.Point(12, 41)
        Me.rbTam.Name = "rbTam"
        Me.rbTam.Size = New System.Drawing.Size(64, 18)
        Me.rbTam.TabIndex = 16
        Me.rbTam.TabStop = True
        Me.rbTam.Text = "&Tam Ara"
        Me.rbTam.UseVisualStyleBackColor = True
        '
        'rbIcinde
        '
        Me.rbIcinde.AutoSize = True
        Me.rbIcinde.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rbIcinde.Location = New System.Drawing.Point(80, 41)
        Me.rbIcinde.Name = "rbIcinde"
        Me.rbIcinde.Size = New System.Drawing.Size(91, 18)
        Me.rbIcinde.TabIndex = 17
        Me.rbIcinde.Text = "İçerisinde &Ara"
        Me.rbIcinde.UseVisualStyleBackColor = True
        '
        'frmEtkiliMaddeler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 544)
        Me.Controls.Add(Me.rbIcinde)
        Me.Controls.Add(Me.rbTam)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dgListe)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAktifMadde)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(100, 50)
        Me.MinimizeBox = False
        Me.Name = "frmEtkiliMaddeler"
        Me.Text = "Aktif Maddeler"
        CType(Me.dgListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsIlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblMadde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dgListe As System.Windows.Forms.DataGridView
    Friend WithEvents dsIlac As System.Data.DataSet
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAktifMadde As System.Windows.Forms.TextBox
    Friend WithEvents tblMadde As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents rbTam As System.Windows.Forms.RadioButton
    Friend WithEvents rbIcinde As System.Windows.Forms.RadioButton
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents cMadde As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMaddeMiktari As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFormulasyonu As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
