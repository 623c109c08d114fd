<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceteRaporu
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
        Me.components = New System.ComponentModel.Container()
        Me.dsRecete = New System.Data.DataSet()
        Me.tblIlce = New System.Data.DataTable()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DataColumn18 = New System.Data.DataColumn()
        Me.tblGecmis = New System.Data.DataTable()
        Me.DataColumn20 = New System.Data.DataColumn()
        Me.DataColumn21 = New System.Data.DataColumn()
        Me.DataColumn22 = New System.Data.DataColumn()
        Me.DataColumn23 = New System.Data.DataColumn()
        Me.DataColumn24 = New System.Data.DataColumn()
        Me.DataColumn25 = New System.Data.DataColumn()
        Me.DataColumn26 = New System.Data.DataColumn()
        Me.DataColumn28 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.tblUretici = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.bsGecmis = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgGecmis = New System.Windows.Forms.DataGridView()
        Me.cDetay = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.TarihDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUretici = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.MahalleKoyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BitkiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HastalikDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AciklamaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IlceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReceteUstID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbUretici = New System.Windows.Forms.GroupBox()
        Me.txtUreticiNo = New System.Windows.Forms.TextBox()
        Me.lblAdiSoyadi = New System.Windows.Forms.Label()
        Me.cbMevki = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtTarih2 = New System.Windows.Forms.DateTimePicker()
        Me.cbHastalik = New System.Windows.Forms.ComboBox()
        Me.cbBitki = New System.Windows.Forms.ComboBox()
        Me.btnAra = New System.Windows.Forms.Button()
        Me.lblBabaAdi = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtTarih1 = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbIlce = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tsBar = New System.Windows.Forms.ToolStrip()
        Me.tsbIptal = New System.Windows.Forms.ToolStripButton()
        Me.tsbSil = New System.Windows.Forms.ToolStripButton()
        Me.tsbKaydet = New System.Windows.Forms.ToolStripButton()
        Me.tsbReceteYazdir = New System.Windows.Forms.ToolStripButton()
        Me.tsbRapor = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblCaption = New System.Windows.Forms.Label()
        CType(Me.dsRecete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblIlce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblGecmis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblUretici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsGecmis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgGecmis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbUretici.SuspendLayout()
        Me.tsBar.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dsRecete
        '
        Me.dsRecete.DataSetName = "NewDataSet"
        Me.dsRecete.Tables.AddRange(New System.Data.DataTable() {Me.tblIlce, Me.tblGecmis, Me.tblUretici})
        '
        'tblIlce
        '
        Me.tblIlce.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn17, Me.DataColumn18})
        Me.tblIlce.TableName = "tblIlce"
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "IlceID"
        Me.DataColumn17.DataType = GetType(Short)
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Ilce"
        '
        'tblGecmis
        '
        Me.tblGecmis.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn28, Me.DataColumn3})
        Me.tblGecmis.TableName = "tblGecmis"
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "Tarih"
        Me.DataColumn20.DataType = GetType(Date)
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "Il"
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "IlceID"
        Me.DataColumn22.DataType = GetType(Short)
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "MahalleKoy"
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "Bitki"
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "Hastalik"
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "Aciklama"
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "ReceteUstID"
        Me.DataColumn28.DataType = GetType(Integer)
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "UreticiNo"
        Me.DataColumn3.DataType = GetType(Integer)
        '
        'tblUretici
        '
        Me.tblUretici.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.tblUretici.TableName = "tblUretici"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "UreticiNo"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "AdiSoyadi"
        '
        'bsGecmis
        '
        Me.bsGecmis.AllowNew = False
        Me.bsGecmis.DataSource = Me.dsRecete
        Me.bsGecmis.DataMember = "tblGecmis"
        '
        'dgGecmis
        '
        Me.dgGecmis.AllowUserToAddRows = False
        Me.dgGecmis.AllowUserToOrderColumns = True
        Me.dgGecmis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgGecmis.AutoGenerateColumns = False
        Me.dgGecmis.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgGecmis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGecmis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cDetay, Me.TarihDataGridViewTextBoxColumn, Me.cUretici, Me.MahalleKoyDataGridViewTextBoxColumn, Me.BitkiDataGridViewTextBoxColumn, Me.HastalikDataGridViewTextBoxColumn, Me.AciklamaDataGridViewTextBoxColumn, Me.IlceDataGridViewTextBoxColumn, Me.cReceteUstID})
        Me.dgGecmis.DataSource = Me.bsGecmis
        Me.dgGecmis.Location = New System.Drawing.Point(12, 209)
        Me.dgGecmis.Name = "dgGecmis"
        Me.dgGecmis.Size = New System.Drawing.Size(847, 271)
        Me.dgGecmis.TabIndex = 1
        '
        'cDetay
        '
        Me.cDetay.HeaderText = "Detay"
        Me.cDetay.Name = "cDetay"
        Me.cDetay.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cDetay.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cDetay.Text = "Detay"
        Me.cDetay.ToolTipText = "Reçete detayı için tıklayınız"
        Me.cDetay.UseColumnTextForLinkValue = True
        Me.cDetay.Width = 50
        '
        'TarihDataGridViewTextBoxColumn
        '
        Me.TarihDataGridViewTextBoxColumn.DataPropertyName = "Tarih"
        Me.TarihDataGridViewTextBoxColumn.HeaderText = "Tarih"
        Me.TarihDataGridViewTextBoxColumn.Name = "TarihDataGridViewTextBoxColumn"
        Me.TarihDataGridViewTextBoxColumn.Width = 75
        '
        'cUretici
        '
        Me.cUretici.DataPropertyName = "UreticiNo"
        Me.cUretici.DataSource = Me.tblUretici
        Me.cUretici.DisplayMember = "AdiSoyadi"
        Me.cUretici.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.cUretici.HeaderText = "Üretici"
        Me.cUretici.Name = "cUretici"
        Me.cUretici.ValueMember = "UreticiNo"
        '
        'MahalleKoyDataGridViewTextBoxColumn
        '
        Me.MahalleKoyDataGridViewTextBoxColumn.DataPropertyName = "MahalleKoy"
        Me.MahalleKoyDataGridViewTextBoxColumn.HeaderText = "Mevki"
        Me.MahalleKoyDataGridViewTextBoxColumn.Name = "MahalleKoyDataGridViewTextBoxColumn"
        Me.MahalleKoyDataGridViewTextBoxColumn.Width = 80
        '
        'BitkiDataGridViewTextBoxColumn
        '
        Me.BitkiDataGridViewTextBoxColumn.DataPropertyName = "Bitki"
        Me.BitkiDataGridViewTextBoxColumn.HeaderText = "Bitki"
        Me.BitkiDataGridViewTextBoxColumn.Name = "BitkiDataGridViewTextBoxColumn"
        '
        'HastalikDataGridViewTextBoxColumn
        '
        Me.HastalikDataGridViewTextBoxColumn.DataPropertyName = "Hastalik"
        Me.HastalikDataGridViewTextBoxColumn.HeaderText = "Hastalık"
        Me.HastalikDataGridViewTextBoxColumn.Name = "HastalikDataGridViewTextBoxColumn"
        '
        'AciklamaDataGridViewTextBoxColumn
        '
        Me.AciklamaDataGridViewTextBoxColumn.DataPropertyName = "Aciklama"
        Me.AciklamaDataGridViewTextBoxColumn.HeaderText = "Açıklama"
        Me.AciklamaDataGridViewTextBoxColumn.Name = "AciklamaDataGridViewTextBoxColumn"
        Me.AciklamaDataGridViewTextBoxColumn.Width = 200
        '
        'IlceDataGridViewTextBoxColumn
        '
        Me.IlceDataGridViewTextBoxColumn.DataPropertyName = "IlceID"
        Me.IlceDataGridViewTextBoxColumn.HeaderText = "İlçesi"
        Me.IlceDataGridViewTextBoxColumn.Name = "IlceDataGridViewTextBoxColumn"
        Me.IlceDataGridViewTextBoxColumn.Width = 75
        '
        'cReceteUstID
        '
        Me.cReceteUstID.DataPropertyName = "ReceteUstID"
        Me.cReceteUstID.HeaderText = "ReceteUstID"
        Me.cReceteUstID.Name = "cReceteUstID"
        Me.cReceteUstID.Visible = False
        '
        'gbUretici
        '
        Me.gbUretici.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbUretici.Controls.Add(Me.txtUreticiNo)
        Me.gbUretici.Controls.Add(Me.lblAdiSoyadi)
        Me.gbUretici.Controls.Add(Me.cbMevki)
        Me.gbUretici.Controls.Add(Me.Label1)
        Me.gbUretici.Controls.Add(Me.dtTarih2)
        Me.gbUretici.Controls.Add(Me.cbHastalik)
        Me.gbUretici.Controls.Add(Me.cbBitki)
        Me.gbUretici.Controls.Add(Me.btnAra)
        Me.gbUretici.Controls.Add(Me.lblBabaAdi)
        Me.gbUretici.Controls.Add(Me.Label7)
        Me.gbUretici.Controls.Add(Me.dtTarih1)
        Me.gbUretici.Controls.Add(Me.Label8)
        Me.gbUretici.Controls.Add(Me.Label6)
        Me.gbUretici.Controls.Add(Me.Label5)
        Me.gbUretici.Controls.Add(Me.Label4)
        Me.gbUretici.Controls.Add(Me.Label3)
        Me.gbUretici.Controls.Add(Me.cbIlce)
        Me.gbUretici.Controls.Add(Me.Label2)
        Me.gbUretici.ForeColor = System.Drawing.Color.Maroon
        Me.gbUretici.Location = New System.Drawing.Point(12, 42)
        Me.gbUretici.Name = "gbUretici"
        Me.gbUretici.Size = New System.Drawing.Size(847, 141)
        Me.gbUretici.TabIndex = 0
        Me.gbUretici.TabStop = False
        Me.gbUretici.Text = "Üretici Bilgileri"
        '
        'txtUreticiNo
        '
        Me.txtUreticiNo.Location = New System.Drawing.Point(121, 23)
        Me.txtUreticiNo.Name = "txtUreticiNo"
        Me.txtUreticiNo.Size = New System.Drawing.Size(134, 20)
        Me.txtUreticiNo.TabIndex = 1
        '
        'lblAdiSoyadi
        '
        Me.lblAdiSoyadi.BackColor = System.Drawing.Color.White
        Me.lblAdiSoyadi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdiSoyadi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAdiSoyadi.Location = New System.Drawing.Point(121, 48)
        Me.lblAdiSoyadi.Name = "lblAdiSoyadi"
        Me.lblAdiSoyadi.Size = New System.Drawing.Size(134, 20)
        Me.lblAdiSoyadi.TabIndex = 4
        Me.lblAdiSoyadi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMevki
        '
        Me.cbMevki.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbMevki.DataSource = Me.dsRecete
        Me.cbMevki.DisplayMember = "tblIlce.Ilce"
        Me.cbMevki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMevki.FormattingEnabled = True
        Me.cbMevki.Location = New System.Drawing.Point(683, 102)
        Me.cbMevki.MaxDropDownItems = 30
        Me.cbMevki.Name = "cbMevki"
        Me.cbMevki.Size = New System.Drawing.Size(158, 21)
        Me.cbMevki.TabIndex = 17
        Me.cbMevki.ValueMember = "tblIlce.IlceID"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(557, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Reçete Son Tarihi:"
        '
        'dtTarih2
        '
        Me.dtTarih2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtTarih2.Checked = False
        Me.dtTarih2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtTarih2.Location = New System.Drawing.Point(684, 48)
        Me.dtTarih2.Name = "dtTarih2"
        Me.dtTarih2.ShowCheckBox = True
        Me.dtTarih2.Size = New System.Drawing.Size(157, 20)
        Me.dtTarih2.TabIndex = 13
        '
        'cbHastalik
        '
        Me.cbHastalik.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbHastalik.DataSource = Me.dsRecete
        Me.cbHastalik.DisplayMember = "tblIlce.Ilce"
        Me.cbHastalik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHastalik.FormattingEnabled = True
        Me.cbHastalik.Location = New System.Drawing.Point(121, 102)
        Me.cbHastalik.MaxDropDownItems = 30
        Me.cbHastalik.Name = "cbHastalik"
        Me.cbHastalik.Size = New System.Drawing.Size(241, 21)
        Me.cbHastalik.TabIndex = 9
        Me.cbHastalik.ValueMember = "tblIlce.IlceID"
        '
        'cbBitki
        '
        Me.cbBitki.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbBitki.DataSource = Me.dsRecete
        Me.cbBitki.DisplayMember = "tblIlce.Ilce"
        Me.cbBitki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBitki.FormattingEnabled = True
        Me.cbBitki.Location = New System.Drawing.Point(121, 76)
        Me.cbBitki.MaxDropDownItems = 30
        Me.cbBitki.Name = "cbBitki"
        Me.cbBitki.Size = New System.Drawing.Size(241, 21)
        Me.cbBitki.TabIndex = 7
        Me.cbBitki.ValueMember = "tblIlce.IlceID"
        '
        'btnAra
        '
        Me.btnAra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAra.Image = My.Resources.Resources.search16
        Me.btnAra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAra.Location = New System.Drawing.Point(261, 21)
        Me.btnAra.Name = "btnAra"
        Me.btnAra.Size = New System.Drawing.Size(101, 23)
        Me.btnAra.TabIndex = 2
        Me.btnAra.Text = "Üretici Ara"
        Me.btnAra.UseVisualStyleBackColor = True
        '
        'lblBabaAdi
        '
        Me.lblBabaAdi.BackColor = System.Drawing.Color.White
        Me.lblBabaAdi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBabaAdi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBabaAdi.Location = New System.Drawing.Point(261, 48)
        Me.lblBabaAdi.Name = "lblBabaAdi"
        Me.lblBabaAdi.Size = New System.Drawing.Size(101, 20)
        Me.lblBabaAdi.TabIndex = 5
        Me.lblBabaAdi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(557, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Reçete İlk Tarihi:"
        '
        'dtTarih1
        '
        Me.dtTarih1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtTarih1.Checked = False
        Me.dtTarih1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtTarih1.Location = New System.Drawing.Point(684, 22)
        Me.dtTarih1.Name = "dtTarih1"
        Me.dtTarih1.ShowCheckBox = True
        Me.dtTarih1.Size = New System.Drawing.Size(157, 20)
        Me.dtTarih1.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(22, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Zararlı Organizma:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(22, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Bitkinin Adı:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(22, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Üretici No:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(22, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Üretici Adı Soyadı:"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(557, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Mevkisi:"
        '
        'cbIlce
        '
        Me.cbIlce.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbIlce.DataSource = Me.tblIlce
        Me.cbIlce.DisplayMember = "Ilce"
        Me.cbIlce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIlce.FormattingEnabled = True
        Me.cbIlce.Location = New System.Drawing.Point(684, 75)
        Me.cbIlce.MaxDropDownItems = 30
        Me.cbIlce.Name = "cbIlce"
        Me.cbIlce.Size = New System.Drawing.Size(158, 21)
        Me.cbIlce.TabIndex = 15
        Me.cbIlce.ValueMember = "IlceID"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(557, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Arazinin Bulunduğu İlçe:"
        '
        'tsBar
        '
        Me.tsBar.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbIptal, Me.tsbSil, Me.tsbKaydet, Me.tsbReceteYazdir, Me.tsbRapor, Me.ToolStripButton1})
        Me.tsBar.Location = New System.Drawing.Point(0, 0)
        Me.tsBar.Name = "tsBar"
        Me.tsBar.Size = New System.Drawing.Size(871, 39)
        Me.tsBar.TabIndex = 4
        Me.tsBar.Text = "ToolStrip1"
        '
        'tsbIptal
        '
        Me.tsbIptal.Image = My.Resources.Resources.search32
        Me.tsbIptal.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbIptal.Name = "tsbIptal"
        Me.tsbIptal.Size = New System.Drawing.Size(121, 36)
        Me.tsbIptal.Tag = "{F2}"
        Me.tsbIptal.Text = "Üretici Ara - F2"
        Me.tsbIptal.ToolTipText = "Bu reçeteyi iptal et."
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
        'tsbReceteYazdir
        '
        Me.tsbReceteYazdir.Image = My.Resources.Resources.PrintHH
        Me.tsbReceteYazdir.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbReceteYazdir.Name = "tsbReceteYazdir"
        Me.tsbReceteYazdir.Size = New System.Drawing.Size(136, 36)
        Me.tsbReceteYazdir.Tag = "{F8}"
        Me.tsbReceteYazdir.Text = "Reçete Yazdır - F8"
        Me.tsbReceteYazdir.ToolTipText = "Reçeteyi Yazdır"
        '
        'tsbRapor
        '
        Me.tsbRapor.Image = My.Resources.Resources.Settings
        Me.tsbRapor.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbRapor.Name = "tsbRapor"
        Me.tsbRapor.Size = New System.Drawing.Size(97, 36)
        Me.tsbRapor.Tag = "{F9}"
        Me.tsbRapor.Text = "Rapor - F9"
        Me.tsbRapor.ToolTipText = "Reçeteyi Yazdır"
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 493)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(871, 24)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(731, 19)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(125, 19)
        '
        'lblCaption
        '
        Me.lblCaption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCaption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCaption.ForeColor = System.Drawing.Color.White
        Me.lblCaption.Location = New System.Drawing.Point(12, 186)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(847, 20)
        Me.lblCaption.TabIndex = 10
        Me.lblCaption.Text = "Kayıtlı Reçeteler"
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmReceteRaporu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(871, 517)
        Me.Controls.Add(Me.lblCaption)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tsBar)
        Me.Controls.Add(Me.gbUretici)
        Me.Controls.Add(Me.dgGecmis)
        Me.KeyPreview = True
        Me.Name = "frmReceteRaporu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daha Önce Yazılmış Reçeteler Raporu"
        CType(Me.dsRecete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblIlce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblGecmis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblUretici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsGecmis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgGecmis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbUretici.ResumeLayout(False)
        Me.gbUretici.PerformLayout()
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents dsRecete As System.Data.DataSet
    Private WithEvents tblIlce As System.Data.DataTable
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents tblGecmis As System.Data.DataTable
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents DataColumn23 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn25 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents DataColumn28 As System.Data.DataColumn
    Friend WithEvents dgGecmis As System.Windows.Forms.DataGridView
    Private WithEvents gbUretici As System.Windows.Forms.GroupBox
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents dtTarih1 As System.Windows.Forms.DateTimePicker
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Private WithEvents tsbKaydet As System.Windows.Forms.ToolStripButton
    Private WithEvents tsbReceteYazdir As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Private WithEvents tsbIptal As System.Windows.Forms.ToolStripButton
    Private WithEvents tsbRapor As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents btnAra As System.Windows.Forms.Button
    Friend WithEvents bsGecmis As System.Windows.Forms.BindingSource
    Friend WithEvents tblUretici As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents lblBabaAdi As System.Windows.Forms.Label
    Private WithEvents cbBitki As System.Windows.Forms.ComboBox
    Private WithEvents cbHastalik As System.Windows.Forms.ComboBox
    Private WithEvents cbMevki As System.Windows.Forms.ComboBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents dtTarih2 As System.Windows.Forms.DateTimePicker
    Private WithEvents cbIlce As System.Windows.Forms.ComboBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblAdiSoyadi As System.Windows.Forms.Label
    Private WithEvents tsbSil As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtUreticiNo As System.Windows.Forms.TextBox
    Friend WithEvents cDetay As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents TarihDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUretici As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents MahalleKoyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BitkiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HastalikDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AciklamaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IlceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReceteUstID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCaption As System.Windows.Forms.Label
End Class
