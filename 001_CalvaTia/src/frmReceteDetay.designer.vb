<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceteDetay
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tsBar = New System.Windows.Forms.ToolStrip
        Me.tsbSil = New System.Windows.Forms.ToolStripButton
        Me.tsbKaydet = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.dgReceteAlt = New System.Windows.Forms.DataGridView
        Me.EtkiliMaddeIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dsRecete = New System.Data.DataSet
        Me.tblRecete = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.tblEtkiliMadde = New System.Data.DataTable
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.tblFormulasyon = New System.Data.DataTable
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.MaddeMiktariDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FormulasyonIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cKullanimDozu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UygulamaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToplamDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReceteAltIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsRecete = New System.Windows.Forms.BindingSource(Me.components)
        Me.ssStript = New System.Windows.Forms.StatusStrip
        Me.gbUretici = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblBabaAdi = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblIlce = New System.Windows.Forms.Label
        Me.lblMevki = New System.Windows.Forms.Label
        Me.lblZararli = New System.Windows.Forms.Label
        Me.lblBitki = New System.Windows.Forms.Label
        Me.lblUreticiNo = New System.Windows.Forms.Label
        Me.lblAdiSoyadi = New System.Windows.Forms.Label
        Me.lblKimlikNo = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblCaption = New System.Windows.Forms.Label
        Me.lblAraziMiktari = New System.Windows.Forms.Label
        Me.tsBar.SuspendLayout()
        CType(Me.dgReceteAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsRecete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblRecete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblEtkiliMadde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblFormulasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsRecete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbUretici.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsBar
        '
        Me.tsBar.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSil, Me.tsbKaydet, Me.ToolStripButton1})
        Me.tsBar.Location = New System.Drawing.Point(0, 0)
        Me.tsBar.Name = "tsBar"
        Me.tsBar.Size = New System.Drawing.Size(793, 39)
        Me.tsBar.TabIndex = 5
        Me.tsBar.Text = "ToolStrip1"
        '
        'tsbSil
        '
        Me.tsbSil.Image = My.Resources.Resources.Cikis32
        Me.tsbSil.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbSil.Name = "tsbSil"
        Me.tsbSil.Size = New System.Drawing.Size(78, 36)
        Me.tsbSil.Tag = "{F4}"
        Me.tsbSil.Text = "Sil - F4"
        Me.tsbSil.ToolTipText = "Reçeteyi Sil"
        '
        'tsbKaydet
        '
        Me.tsbKaydet.Image = My.Resources.Resources.SaveHH
        Me.tsbKaydet.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbKaydet.Name = "tsbKaydet"
        Me.tsbKaydet.Size = New System.Drawing.Size(102, 36)
        Me.tsbKaydet.Tag = "{F5}"
        Me.tsbKaydet.Text = "Kaydet - F5"
        Me.tsbKaydet.ToolTipText = "Reçeteyi Kaydet"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.ClosePreviewHH
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(104, 36)
        Me.ToolStripButton1.Tag = "{ESC}"
        Me.ToolStripButton1.Text = "Kapat - ESC"
        Me.ToolStripButton1.ToolTipText = "Pencereyi Kapat"
        '
        'dgReceteAlt
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgReceteAlt.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgReceteAlt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgReceteAlt.AutoGenerateColumns = False
        Me.dgReceteAlt.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgReceteAlt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgReceteAlt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EtkiliMaddeIDDataGridViewTextBoxColumn, Me.MaddeMiktariDataGridViewTextBoxColumn, Me.FormulasyonIDDataGridViewTextBoxColumn, Me.cKullanimDozu, Me.UygulamaDataGridViewTextBoxColumn, Me.ToplamDataGridViewTextBoxColumn, Me.ReceteAltIDDataGridViewTextBoxColumn})
        Me.dgReceteAlt.DataSource = Me.bsRecete
        Me.dgReceteAlt.Location = New System.Drawing.Point(12, 205)
        Me.dgReceteAlt.Name = "dgReceteAlt"
        Me.dgReceteAlt.Size = New System.Drawing.Size(768, 166)
        Me.dgReceteAlt.TabIndex = 6
        '
        'EtkiliMaddeIDDataGridViewTextBoxColumn
        '
        Me.EtkiliMaddeIDDataGridViewTextBoxColumn.DataPropertyName = "EtkiliMaddeID"
        Me.EtkiliMaddeIDDataGridViewTextBoxColumn.DataSource = Me.tblEtkiliMadde
        Me.EtkiliMaddeIDDataGridViewTextBoxColumn.DisplayMember = "EtkiliMadde"
        Me.EtkiliMaddeIDDataGridViewTextBoxColumn.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.EtkiliMaddeIDDataGridViewTextBoxColumn.HeaderText = "Etkili Madde"
        Me.EtkiliMaddeIDDataGridViewTextBoxColumn.Name = "EtkiliMaddeIDDataGridViewTextBoxColumn"
        Me.EtkiliMaddeIDDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EtkiliMaddeIDDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.EtkiliMaddeIDDataGridViewTextBoxColumn.ValueMember = "EtkiliMaddeID"
        Me.EtkiliMaddeIDDataGridViewTextBoxColumn.Width = 180
        '
        'dsRecete
        '
        Me.dsRecete.DataSetName = "NewDataSet"
        Me.dsRecete.Tables.AddRange(New System.Data.DataTable() {Me.tblRecete, Me.tblEtkiliMadde, Me.tblFormulasyon})
        '
        'tblRecete
        '
        Me.tblRecete.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7})
        Me.tblRecete.TableName = "tblRecete"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "EtkiliMaddeID"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "MaddeMiktari"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "FormulasyonID"
        Me.DataColumn3.DataType = GetType(Byte)
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "KullanimDozu"
        Me.DataColumn4.ColumnName = "KullanimDozu"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Uygulama"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Toplam"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "ReceteAltID"
        Me.DataColumn7.DataType = GetType(Integer)
        '
        'tblEtkiliMadde
        '
        Me.tblEtkiliMadde.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn8, Me.DataColumn9})
        Me.tblEtkiliMadde.TableName = "tblEtkiliMadde"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "EtkiliMaddeID"
        Me.DataColumn8.DataType = GetType(Integer)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "EtkiliMadde"
        '
        'tblFormulasyon
        '
        Me.tblFormulasyon.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn10, Me.DataColumn11})
        Me.tblFormulasyon.TableName = "tblFormulasyon"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "FormulasyonID"
        Me.DataColumn10.DataType = GetType(Byte)
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "Formulasyon"
        '
        'MaddeMiktariDataGridViewTextBoxColumn
        '
        Me.MaddeMiktariDataGridViewTextBoxColumn.DataPropertyName = "MaddeMiktari"
        Me.MaddeMiktariDataGridViewTextBoxColumn.HeaderText = "Madde Miktarı"
        Me.MaddeMiktariDataGridViewTextBoxColumn.Name = "MaddeMiktariDataGridViewTextBoxColumn"
        '
        'FormulasyonIDDataGridViewTextBoxColumn
        '
        Me.FormulasyonIDDataGridViewTextBoxColumn.DataPropertyName = "FormulasyonID"
        Me.FormulasyonIDDataGridViewTextBoxColumn.DataSource = Me.tblFormulasyon
        Me.FormulasyonIDDataGridViewTextBoxColumn.DisplayMember = "Formulasyon"
        Me.FormulasyonIDDataGridViewTextBoxColumn.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.FormulasyonIDDataGridViewTextBoxColumn.HeaderText = "Form"
        Me.FormulasyonIDDataGridViewTextBoxColumn.Name = "FormulasyonIDDataGridViewTextBoxColumn"
        Me.FormulasyonIDDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FormulasyonIDDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.FormulasyonIDDataGridViewTextBoxColumn.ValueMember = "FormulasyonID"
        Me.FormulasyonIDDataGridViewTextBoxColumn.Width = 65
        '
        'cKullanimDozu
        '
        Me.cKullanimDozu.DataPropertyName = "KullanimDozu"
        Me.cKullanimDozu.HeaderText = "Kullanım Dozu"
        Me.cKullanimDozu.Name = "cKullanimDozu"
        '
        'UygulamaDataGridViewTextBoxColumn
        '
        Me.UygulamaDataGridViewTextBoxColumn.DataPropertyName = "Uygulama"
        Me.UygulamaDataGridViewTextBoxColumn.HeaderText = "Uygulama Adedi ve Tipi"
        Me.UygulamaDataGridViewTextBoxColumn.Name = "UygulamaDataGridViewTextBoxColumn"
        Me.UygulamaDataGridViewTextBoxColumn.Width = 150
        '
        'ToplamDataGridViewTextBoxColumn
        '
        Me.ToplamDataGridViewTextBoxColumn.DataPropertyName = "Toplam"
        Me.ToplamDataGridViewTextBoxColumn.HeaderText = "Toplam Miktar"
        Me.ToplamDataGridViewTextBoxColumn.Name = "ToplamDataGridViewTextBoxColumn"
        '
        'ReceteAltIDDataGridViewTextBoxColumn
        '
        Me.ReceteAltIDDataGridViewTextBoxColumn.DataPropertyName = "ReceteAltID"
        Me.ReceteAltIDDataGridViewTextBoxColumn.HeaderText = "ReceteAltID"
        Me.ReceteAltIDDataGridViewTextBoxColumn.Name = "ReceteAltIDDataGridViewTextBoxColumn"
        Me.ReceteAltIDDataGridViewTextBoxColumn.Visible = False
        '
        'bsRecete
        '
        Me.bsRecete.AllowNew = False
        Me.bsRecete.DataSource = Me.dsRecete
        Me.bsRecete.DataMember = "tblRecete"
        '
        'ssStript
        '
        Me.ssStript.Location = New System.Drawing.Point(0, 374)
        Me.ssStript.Name = "ssStript"
        Me.ssStript.Size = New System.Drawing.Size(793, 22)
        Me.ssStript.TabIndex = 7
        Me.ssStript.Text = "StatusStrip1"
        '
        'gbUretici
        '
        Me.gbUretici.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbUretici.Controls.Add(Me.lblAraziMiktari)
        Me.gbUretici.Controls.Add(Me.Label13)
        Me.gbUretici.Controls.Add(Me.lblBabaAdi)
        Me.gbUretici.Controls.Add(Me.Label12)
        Me.gbUretici.Controls.Add(Me.lblIlce)
        Me.gbUretici.Controls.Add(Me.lblMevki)
        Me.gbUretici.Controls.Add(Me.lblZararli)
        Me.gbUretici.Controls.Add(Me.lblBitki)
        Me.gbUretici.Controls.Add(Me.lblUreticiNo)
        Me.gbUretici.Controls.Add(Me.lblAdiSoyadi)
        Me.gbUretici.Controls.Add(Me.lblKimlikNo)
        Me.gbUretici.Controls.Add(Me.Label8)
        Me.gbUretici.Controls.Add(Me.Label6)
        Me.gbUretici.Controls.Add(Me.Label5)
        Me.gbUretici.Controls.Add(Me.Label4)
        Me.gbUretici.Controls.Add(Me.Label3)
        Me.gbUretici.Controls.Add(Me.Label2)
        Me.gbUretici.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbUretici.Location = New System.Drawing.Point(12, 42)
        Me.gbUretici.Name = "gbUretici"
        Me.gbUretici.Size = New System.Drawing.Size(768, 137)
        Me.gbUretici.TabIndex = 8
        Me.gbUretici.TabStop = False
        Me.gbUretici.Text = "Üretici Bilgileri"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(16, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Baba Adı:"
        '
        'lblBabaAdi
        '
        Me.lblBabaAdi.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBabaAdi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBabaAdi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBabaAdi.Location = New System.Drawing.Point(82, 104)
        Me.lblBabaAdi.Name = "lblBabaAdi"
        Me.lblBabaAdi.Size = New System.Drawing.Size(161, 20)
        Me.lblBabaAdi.TabIndex = 32
        Me.lblBabaAdi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(16, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Kimlik No:"
        '
        'lblIlce
        '
        Me.lblIlce.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIlce.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblIlce.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIlce.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIlce.Location = New System.Drawing.Point(575, 77)
        Me.lblIlce.Name = "lblIlce"
        Me.lblIlce.Size = New System.Drawing.Size(172, 20)
        Me.lblIlce.TabIndex = 30
        Me.lblIlce.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMevki
        '
        Me.lblMevki.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMevki.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMevki.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMevki.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMevki.Location = New System.Drawing.Point(575, 103)
        Me.lblMevki.Name = "lblMevki"
        Me.lblMevki.Size = New System.Drawing.Size(99, 20)
        Me.lblMevki.TabIndex = 29
        Me.lblMevki.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZararli
        '
        Me.lblZararli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblZararli.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblZararli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZararli.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZararli.Location = New System.Drawing.Point(575, 50)
        Me.lblZararli.Name = "lblZararli"
        Me.lblZararli.Size = New System.Drawing.Size(172, 20)
        Me.lblZararli.TabIndex = 28
        Me.lblZararli.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBitki
        '
        Me.lblBitki.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBitki.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBitki.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBitki.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBitki.Location = New System.Drawing.Point(575, 24)
        Me.lblBitki.Name = "lblBitki"
        Me.lblBitki.Size = New System.Drawing.Size(172, 20)
        Me.lblBitki.TabIndex = 27
        Me.lblBitki.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUreticiNo
        '
        Me.lblUreticiNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUreticiNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUreticiNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUreticiNo.Location = New System.Drawing.Point(82, 24)
        Me.lblUreticiNo.Name = "lblUreticiNo"
        Me.lblUreticiNo.Size = New System.Drawing.Size(161, 20)
        Me.lblUreticiNo.TabIndex = 26
        Me.lblUreticiNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdiSoyadi
        '
        Me.lblAdiSoyadi.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAdiSoyadi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdiSoyadi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAdiSoyadi.Location = New System.Drawing.Point(82, 50)
        Me.lblAdiSoyadi.Name = "lblAdiSoyadi"
        Me.lblAdiSoyadi.Size = New System.Drawing.Size(161, 20)
        Me.lblAdiSoyadi.TabIndex = 20
        Me.lblAdiSoyadi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKimlikNo
        '
        Me.lblKimlikNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblKimlikNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKimlikNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKimlikNo.Location = New System.Drawing.Point(82, 77)
        Me.lblKimlikNo.Name = "lblKimlikNo"
        Me.lblKimlikNo.Size = New System.Drawing.Size(161, 20)
        Me.lblKimlikNo.TabIndex = 21
        Me.lblKimlikNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(476, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Zararlı Organizma:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(476, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Bitkinin Adı:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Üretici No:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Adı Soyadı:"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(476, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Mevkisi:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(476, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Bulunduğu İlçe:"
        '
        'lblCaption
        '
        Me.lblCaption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCaption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCaption.ForeColor = System.Drawing.Color.White
        Me.lblCaption.Location = New System.Drawing.Point(12, 182)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(768, 20)
        Me.lblCaption.TabIndex = 9
        Me.lblCaption.Text = "Kullanılan Bitki Koruma Ürünleri"
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAraziMiktari
        '
        Me.lblAraziMiktari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAraziMiktari.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAraziMiktari.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAraziMiktari.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAraziMiktari.Location = New System.Drawing.Point(680, 103)
        Me.lblAraziMiktari.Name = "lblAraziMiktari"
        Me.lblAraziMiktari.Size = New System.Drawing.Size(67, 20)
        Me.lblAraziMiktari.TabIndex = 34
        Me.lblAraziMiktari.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReceteDetay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(793, 396)
        Me.Controls.Add(Me.lblCaption)
        Me.Controls.Add(Me.gbUretici)
        Me.Controls.Add(Me.ssStript)
        Me.Controls.Add(Me.dgReceteAlt)
        Me.Controls.Add(Me.tsBar)
        Me.KeyPreview = True
        Me.Name = "frmReceteDetay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reçete Detayı"
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        CType(Me.dgReceteAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsRecete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblRecete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblEtkiliMadde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblFormulasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsRecete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbUretici.ResumeLayout(False)
        Me.gbUretici.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Private WithEvents tsbSil As System.Windows.Forms.ToolStripButton
    Private WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgReceteAlt As System.Windows.Forms.DataGridView
    Friend WithEvents ssStript As System.Windows.Forms.StatusStrip
    Friend WithEvents gbUretici As System.Windows.Forms.GroupBox
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblBabaAdi As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblIlce As System.Windows.Forms.Label
    Friend WithEvents lblMevki As System.Windows.Forms.Label
    Friend WithEvents lblZararli As System.Windows.Forms.Label
    Friend WithEvents lblBitki As System.Windows.Forms.Label
    Friend WithEvents lblUreticiNo As System.Windows.Forms.Label
    Friend WithEvents lblAdiSoyadi As System.Windows.Forms.Label
    Friend WithEvents lblKimlikNo As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bsRecete As System.Windows.Forms.BindingSource
    Friend WithEvents dsRecete As System.Data.DataSet
    Friend WithEvents tblRecete As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents tblEtkiliMadde As System.Data.DataTable
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents tblFormulasyon As System.Data.DataTable
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents EtkiliMaddeIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents MaddeMiktariDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormulasyonIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cKullanimDozu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UygulamaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToplamDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceteAltIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblAraziMiktari As System.Windows.Forms.Label
End Class
