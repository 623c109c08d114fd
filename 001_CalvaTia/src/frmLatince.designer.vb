<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLatince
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
        Me.rbIcinde = New System.Windows.Forms.RadioButton
        Me.rbTam = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.dgListe = New System.Windows.Forms.DataGridView
        Me.cLatince = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dsIlac = New System.Data.DataSet
        Me.tblLatince = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLatince = New System.Windows.Forms.TextBox
        CType(Me.dgListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsIlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblLatince, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbIcinde
        '
        Me.rbIcinde.AutoSize = True
        Me.rbIcinde.Checked = True
        Me.rbIcinde.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rbIcinde.Location = New System.Drawing.Point(76, 35)
        Me.rbIcinde.Name = "rbIcinde"
        Me.rbIcinde.Size = New System.Drawing.Size(92, 18)
        Me.rbIcinde.TabIndex = 23
        Me.rbIcinde.TabStop = True
        Me.rbIcinde.Text = "İçerisinde &Ara"
        Me.rbIcinde.UseVisualStyleBackColor = True
        '
        'rbTam
        '
        Me.rbTam.AutoSize = True
        Me.rbTam.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rbTam.Location = New System.Drawing.Point(8, 35)
        Me.rbTam.Name = "rbTam"
        Me.rbTam.Size = New System.Drawing.Size(66, 18)
        Me.rbTam.TabIndex = 22
        Me.rbTam.Text = "&Tam Ara"
        Me.rbTam.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(8, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(209, 22)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Hastalık Latince Listesi"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgListe
        '
        Me.dgListe.AllowUserToAddRows = False
        Me.dgListe.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgListe.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgListe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgListe.AutoGenerateColumns = False
        Me.dgListe.BackgroundColor = System.Drawing.Color.White
        Me.dgListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgListe.ColumnHeadersVisible = False
        Me.dgListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cLatince})
        Me.dgListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgListe.DataMember = "tblLatince"
        Me.dgListe.DataSource = Me.dsIlac
        Me.dgListe.Location = New System.Drawing.Point(8, 87)
        Me.dgListe.Name = "dgListe"
        Me.dgListe.ReadOnly = True
        Me.dgListe.RowHeadersVisible = False
        Me.dgListe.Size = New System.Drawing.Size(209, 439)
        Me.dgListe.TabIndex = 20
        '
        'cLatince
        '
        Me.cLatince.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cLatince.DataPropertyName = "Latince"
        Me.cLatince.HeaderText = "Latince"
        Me.cLatince.Name = "cLatince"
        Me.cLatince.ReadOnly = True
        '
        'dsIlac
        '
        Me.dsIlac.DataSetName = "NewDataSet"
        Me.dsIlac.Tables.AddRange(New System.Data.DataTable() {Me.tblLatince})
        '
        'tblLatince
        '
        Me.tblLatince.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1})
        Me.tblLatince.TableName = "tblLatince"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Latince"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 14)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Hast. Latince:"
        '
        'txtLatince
        '
        Me.txtLatince.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLatince.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtLatince.Location = New System.Drawing.Point(84, 9)
        Me.txtLatince.Name = "txtLatince"
        Me.txtLatince.Size = New System.Drawing.Size(133, 20)
        Me.txtLatince.TabIndex = 19
        '
        'frmLatince
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(223, 534)
        Me.Controls.Add(Me.rbIcinde)
        Me.Controls.Add(Me.rbTam)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dgListe)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtLatince)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(100, 50)
        Me.Name = "frmLatince"
        Me.Text = "Zararli Latinceleri"
        CType(Me.dgListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsIlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLatince, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbIcinde As System.Windows.Forms.RadioButton
    Friend WithEvents rbTam As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dgListe As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLatince As System.Windows.Forms.TextBox
    Friend WithEvents dsIlac As System.Data.DataSet
    Friend WithEvents tblLatince As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents cLatince As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
