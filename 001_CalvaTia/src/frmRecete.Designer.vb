<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecete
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ssStript = New System.Windows.Forms.StatusStrip
        Me.dsRecete = New System.Data.DataSet
        Me.tblReceteUst = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.tblReceteAlt = New System.Data.DataTable
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.tblIl = New System.Data.DataTable
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.tblIlce = New System.Data.DataTable
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.dgRecete = New System.Windows.Forms.DataGridView
        Me.bsReceteAlt = New System.Windows.Forms.BindingSource(Me.components)
        Me.tsBar = New System.Windows.Forms.ToolStrip
        Me.tsbIptal = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.tsbGorusler = New System.Windows.Forms.ToolStripButton
        Me.tsbReceteYazdir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.bsReceteUst = New System.Windows.Forms.BindingSource(Me.components)
        Me.gbUretici = New System.Windows.Forms.GroupBox
        Me.txtAraziMiktari = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblUreticiNo = New System.Windows.Forms.Label
        Me.txtAciklama = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtTarih = New System.Windows.Forms.DateTimePicker
        Me.lblZararli = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblBitki = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtKimlikNo = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAdiSoyadi = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMahalle = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbIlce = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbIl = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCaption = New System.Windows.Forms.Label
        Me.DataColumn21 = New System.Data.DataColumn
        Me.EtkiliMaddeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaddeMiktariDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FormulasyonDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KullanimDozuDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cHasat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UygulamaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToplamDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dsRecete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblReceteUst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblReceteAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblIl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblIlce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgRecete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsReceteAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsBar.SuspendLayout()
        CType(Me.bsReceteUst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbUretici.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssStript
        '
        Me.ssStript.Location = New System.Drawing.Point(0, 497)
        Me.ssStript.Name = "ssStript"
        Me.ssStript.Size = New System.Drawing.Size(846, 22)
        Me.ssStript.TabIndex = 0
        Me.ssStript.Text = "StatusStrip1"
        '
        'dsRecete
        '
        Me.dsRecete.DataSetName = "NewDataSet"
        Me.dsRecete.Tables.AddRange(New System.Data.DataTable() {Me.tblReceteUst, Me.tblReceteAlt, Me.tblIl, Me.tblIlce})
        '
        'tblReceteUst
        '
        Me.tblReceteUst.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn19, Me.DataColumn27, Me.DataColumn20})
        Me.tblReceteUst.TableName = "tblReceteUst"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Tarih"
        Me.DataColumn1.DataType = GetType(Date)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "KimlikNo"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "AdiSoyadi"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Il"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Ilce"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Mahalle"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Bitki"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Hastalik"
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "Aciklama"
        '
        'DataColumn27
        '
        Me.DataColumn27.ColumnName = "UreticiNo"
        Me.DataColumn27.DataType = GetType(Integer)
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "AraziMiktari"
        '
        'tblReceteAlt
        '
        Me.tblReceteAlt.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn21})
        Me.tblReceteAlt.TableName = "tblReceteAlt"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "EtkiliMadde"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "MaddeMiktari"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "Formulasyon"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "KullanimDozu"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "Uygulama"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Toplam"
        '
        'tblIl
        '
        Me.tblIl.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn15, Me.DataColumn16})
        Me.tblIl.TableName = "tblIl"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "IlID"
        Me.DataColumn15.DataType = GetType(Byte)
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "Il"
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
        'dgRecete
        '
        Me.dgRecete.AllowUserToAddRows = False
        Me.dgRecete.AllowUserToDeleteRows = False
        Me.dgRecete.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dgRecete.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgRecete.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgRecete.AutoGenerateColumns = False
        Me.dgRecete.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dgRecete.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRecete.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EtkiliMaddeDataGridViewTextBoxColumn, Me.MaddeMiktariDataGridViewTextBoxColumn, Me.FormulasyonDataGridViewTextBoxColumn, Me.KullanimDozuDataGridViewTextBoxColumn, Me.cHasat, Me.UygulamaDataGridViewTextBoxColumn, Me.ToplamDataGridViewTextBoxColumn})
        Me.dgRecete.DataSource = Me.bsReceteAlt
        Me.dgRecete.Location = New System.Drawing.Point(12, 223)
        Me.dgRecete.Name = "dgRecete"
        Me.dgRecete.Size = New System.Drawing.Size(818, 271)
        Me.dgRecete.TabIndex = 1
        '
        'bsReceteAlt
        '
        Me.bsReceteAlt.AllowNew = False
        Me.bsReceteAlt.DataSource = Me.dsRecete
        Me.bsReceteAlt.DataMember = "tblReceteAlt"
        '
        'tsBar
        '
        Me.tsBar.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbIptal, Me.ToolStripButton2, Me.tsbGorusler, Me.tsbReceteYazdir, Me.ToolStripButton1})
        Me.tsBar.Location = New System.Drawing.Point(0, 0)
        Me.tsBar.Name = "tsBar"
        Me.tsBar.Size = New System.Drawing.Size(846, 39)
        Me.tsBar.TabIndex = 3
        Me.tsBar.Text = "ToolStrip1"
        '
        'tsbIptal
        '
        Me.tsbIptal.Image = My.Resources.Resources.Cikis32
        Me.tsbIptal.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbIptal.Name = "tsbIptal"
        Me.tsbIptal.Size = New System.Drawing.Size(102, 36)
        Me.tsbIptal.Tag = "{F4}"
        Me.tsbIptal.Text = "İptal Et - F4"
        Me.tsbIptal.ToolTipText = "Bu reçeteyi iptal et."
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.Delete_tableHH
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(104, 36)
        Me.ToolStripButton2.Tag = "{F6}"
        Me.ToolStripButton2.Text = "Satır Sil - F6"
        Me.ToolStripButton2.ToolTipText = "Reçetedeki 1 satırı sil"
        '
        'tsbGorusler
        '
        Me.tsbGorusler.Image = My.Resources.Resources.SaveHH
        Me.tsbGorusler.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbGorusler.Name = "tsbGorusler"
        Me.tsbGorusler.Size = New System.Drawing.Size(102, 36)
        Me.tsbGorusler.Tag = "{F5}"
        Me.tsbGorusler.Text = "Kaydet - F5"
        Me.tsbGorusler.ToolTipText = "Reçeteyi Kaydet"
        '
        'tsbReceteYazdir
        '
        Me.tsbReceteYazdir.Image = My.Resources.Resources.PrintHH
        Me.tsbReceteYazdir.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbReceteYazdir.Name = "tsbReceteYazdir"
        Me.tsbReceteYazdir.Size = New System.Drawing.Size(136, 36)
        Me.tsbReceteYazdir.Tag = "{F9}"
        Me.tsbReceteYazdir.Text = "Reçete Yazdır - F9"
        Me.tsbReceteYazdir.ToolTipText = "Reçeteyi Yazdır"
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
        'bsReceteUst
        '
        Me.bsReceteUst.AllowNew = False
        Me.bsReceteUst.DataSource = Me.dsRecete
        Me.bsReceteUst.DataMember = "tblReceteUst"
        '
        'gbUretici
        '
        Me.gbUretici.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbUretici.Controls.Add(Me.txtAraziMiktari)
        Me.gbUretici.Controls.Add(Me.Label10)
        Me.gbUretici.Controls.Add(Me.lblUreticiNo)
        Me.gbUretici.Controls.Add(Me.txtAciklama)
        Me.gbUretici.Controls.Add(Me.Label9)
        Me.gbUretici.Controls.Add(Me.Label7)
        Me.gbUretici.Controls.Add(Me.dtTarih)
        Me.gbUretici.Controls.Add(Me.lblZararli)
        Me.gbUretici.Controls.Add(Me.Label8)
        Me.gbUretici.Controls.Add(Me.lblBitki)
        Me.gbUretici.Controls.Add(Me.Label6)
        Me.gbUretici.Controls.Add(Me.txtKimlikNo)
        Me.gbUretici.Controls.Add(Me.Label5)
        Me.gbUretici.Controls.Add(Me.txtAdiSoyadi)
        Me.gbUretici.Controls.Add(Me.Label4)
        Me.gbUretici.Controls.Add(Me.txtMahalle)
        Me.gbUretici.Controls.Add(Me.Label3)
        Me.gbUretici.Controls.Add(Me.cbIlce)
        Me.gbUretici.Controls.Add(Me.Label2)
        Me.gbUretici.Controls.Add(Me.cbIl)
        Me.gbUretici.Controls.Add(Me.Label1)
        Me.gbUretici.Location = New System.Drawing.Point(12, 42)
        Me.gbUretici.Name = "gbUretici"
        Me.gbUretici.Size = New System.Drawing.Size(818, 155)
        Me.gbUretici.TabIndex = 0
        Me.gbUretici.TabStop = False
        Me.gbUretici.Text = "Üretici Bilgileri"
        '
        'txtAraziMiktari
        '
        Me.txtAraziMiktari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAraziMiktari.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsReceteUst, "AraziMiktari", True))
        Me.txtAraziMiktari.Location = New System.Drawing.Point(655, 128)
        Me.txtAraziMiktari.Name = "txtAraziMiktari"
        Me.txtAraziMiktari.Size = New System.Drawing.Size(158, 20)
        Me.txtAraziMiktari.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(528, 131)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Arazi Miktarı:"
        '
        'lblUreticiNo
        '
        Me.lblUreticiNo.BackColor = System.Drawing.Color.White
        Me.lblUreticiNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUreticiNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsReceteUst, "UreticiNo", True))
        Me.lblUreticiNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUreticiNo.Location = New System.Drawing.Point(261, 23)
        Me.lblUreticiNo.Name = "lblUreticiNo"
        Me.lblUreticiNo.Size = New System.Drawing.Size(54, 20)
        Me.lblUreticiNo.TabIndex = 20
        Me.lblUreticiNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAciklama
        '
        Me.txtAciklama.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAciklama.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsReceteUst, "Aciklama", True))
        Me.txtAciklama.Location = New System.Drawing.Point(121, 127)
        Me.txtAciklama.MaxLength = 200
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Size = New System.Drawing.Size(397, 20)
        Me.txtAciklama.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Adres:"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(528, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Reçete Tarihi:"
        '
        'dtTarih
        '
        Me.dtTarih.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtTarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtTarih.Location = New System.Drawing.Point(655, 22)
        Me.dtTarih.Name = "dtTarih"
        Me.dtTarih.Size = New System.Drawing.Size(157, 20)
        Me.dtTarih.TabIndex = 11
        '
        'lblZararli
        '
        Me.lblZararli.BackColor = System.Drawing.Color.White
        Me.lblZararli.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsReceteUst, "Hastalik", True))
        Me.lblZararli.Location = New System.Drawing.Point(121, 101)
        Me.lblZararli.Name = "lblZararli"
        Me.lblZararli.Size = New System.Drawing.Size(194, 20)
        Me.lblZararli.TabIndex = 9
        Me.lblZararli.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Zararlı Organizma:"
        '
        'lblBitki
        '
        Me.lblBitki.BackColor = System.Drawing.Color.White
        Me.lblBitki.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsReceteUst, "Bitki", True))
        Me.lblBitki.Location = New System.Drawing.Point(121, 75)
        Me.lblBitki.Name = "lblBitki"
        Me.lblBitki.Size = New System.Drawing.Size(194, 20)
        Me.lblBitki.TabIndex = 7
        Me.lblBitki.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Bitkinin Adı:"
        '
        'txtKimlikNo
        '
        Me.txtKimlikNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsReceteUst, "KimlikNo", True))
        Me.txtKimlikNo.Location = New System.Drawing.Point(121, 23)
        Me.txtKimlikNo.MaxLength = 11
        Me.txtKimlikNo.Name = "txtKimlikNo"
        Me.txtKimlikNo.Size = New System.Drawing.Size(134, 20)
        Me.txtKimlikNo.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Üretici Kimlik No:"
        '
        'txtAdiSoyadi
        '
        Me.txtAdiSoyadi.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsReceteUst, "AdiSoyadi", True))
        Me.txtAdiSoyadi.Location = New System.Drawing.Point(121, 49)
        Me.txtAdiSoyadi.Name = "txtAdiSoyadi"
        Me.txtAdiSoyadi.Size = New System.Drawing.Size(194, 20)
        Me.txtAdiSoyadi.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Üretici Adı Soyadı:"
        '
        'txtMahalle
        '
        Me.txtMahalle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMahalle.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsReceteUst, "Mahalle", True))
        Me.txtMahalle.Location = New System.Drawing.Point(655, 102)
        Me.txtMahalle.Name = "txtMahalle"
        Me.txtMahalle.Size = New System.Drawing.Size(158, 20)
        Me.txtMahalle.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(528, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Mahalle/Köy"
        '
        'cbIlce
        '
        Me.cbIlce.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbIlce.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsReceteUst, "Ilce", True))
        Me.cbIlce.DataSource = Me.tblIlce
        Me.cbIlce.DisplayMember = "Ilce"
        Me.cbIlce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIlce.FormattingEnabled = True
        Me.cbIlce.Location = New System.Drawing.Point(655, 75)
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
        Me.Label2.Location = New System.Drawing.Point(528, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Arazinin Bulunduğu İlçe:"
        '
        'cbIl
        '
        Me.cbIl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbIl.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsReceteUst, "Il", True))
        Me.cbIl.DataSource = Me.tblIl
        Me.cbIl.DisplayMember = "Il"
        Me.cbIl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIl.FormattingEnabled = True
        Me.cbIl.Location = New System.Drawing.Point(655, 48)
        Me.cbIl.MaxDropDownItems = 30
        Me.cbIl.Name = "cbIl"
        Me.cbIl.Size = New System.Drawing.Size(158, 21)
        Me.cbIl.TabIndex = 13
        Me.cbIl.ValueMember = "IlID"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(528, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Arazinin Bulunduğu İl:"
        '
        'lblCaption
        '
        Me.lblCaption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCaption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCaption.ForeColor = System.Drawing.Color.White
        Me.lblCaption.Location = New System.Drawing.Point(12, 200)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(818, 20)
        Me.lblCaption.TabIndex = 10
        Me.lblCaption.Text = "Kullanılan Bitki Koruma Ürünleri"
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "Hasat"
        '
        'EtkiliMaddeDataGridViewTextBoxColumn
        '
        Me.EtkiliMaddeDataGridViewTextBoxColumn.DataPropertyName = "EtkiliMadde"
        Me.EtkiliMaddeDataGridViewTextBoxColumn.HeaderText = "Etkili Madde"
        Me.EtkiliMaddeDataGridViewTextBoxColumn.Name = "EtkiliMaddeDataGridViewTextBoxColumn"
        Me.EtkiliMaddeDataGridViewTextBoxColumn.ReadOnly = True
        Me.EtkiliMaddeDataGridViewTextBoxColumn.Width = 140
        '
        'MaddeMiktariDataGridViewTextBoxColumn
        '
        Me.MaddeMiktariDataGridViewTextBoxColumn.DataPropertyName = "MaddeMiktari"
        Me.MaddeMiktariDataGridViewTextBoxColumn.HeaderText = "Madde Miktarı"
        Me.MaddeMiktariDataGridViewTextBoxColumn.Name = "MaddeMiktariDataGridViewTextBoxColumn"
        Me.MaddeMiktariDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FormulasyonDataGridViewTextBoxColumn
        '
        Me.FormulasyonDataGridViewTextBoxColumn.DataPropertyName = "Formulasyon"
        Me.FormulasyonDataGridViewTextBoxColumn.HeaderText = "Form"
        Me.FormulasyonDataGridViewTextBoxColumn.Name = "FormulasyonDataGridViewTextBoxColumn"
        Me.FormulasyonDataGridViewTextBoxColumn.ReadOnly = True
        Me.FormulasyonDataGridViewTextBoxColumn.Width = 60
        '
        'KullanimDozuDataGridViewTextBoxColumn
        '
        Me.KullanimDozuDataGridViewTextBoxColumn.DataPropertyName = "KullanimDozu"
        Me.KullanimDozuDataGridViewTextBoxColumn.HeaderText = "Kullanım Dozu"
        Me.KullanimDozuDataGridViewTextBoxColumn.Name = "KullanimDozuDataGridViewTextBoxColumn"
        Me.KullanimDozuDataGridViewTextBoxColumn.ReadOnly = True
        '
        'cHasat
        '
        Me.cHasat.DataPropertyName = "Hasat"
        Me.cHasat.HeaderText = "Hasat Sü."
        Me.cHasat.Name = "cHasat"
        Me.cHasat.Width = 82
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
        Me.ToplamDataGridViewTextBoxColumn.Width = 150
        '
        'frmRecete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(846, 519)
        Me.Controls.Add(Me.lblCaption)
        Me.Controls.Add(Me.dgRecete)
        Me.Controls.Add(Me.gbUretici)
        Me.Controls.Add(Me.tsBar)
        Me.Controls.Add(Me.ssStript)
        Me.KeyPreview = True
        Me.Name = "frmRecete"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reçete Bilgileri"
        CType(Me.dsRecete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblReceteUst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblReceteAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblIl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblIlce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgRecete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsReceteAlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsBar.ResumeLayout(False)
        Me.tsBar.PerformLayout()
        CType(Me.bsReceteUst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbUretici.ResumeLayout(False)
        Me.gbUretici.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ssStript As System.Windows.Forms.StatusStrip
    Friend WithEvents tblReceteUst As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents tblReceteAlt As System.Data.DataTable
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents tsBar As System.Windows.Forms.ToolStrip
    Private WithEvents tsbGorusler As System.Windows.Forms.ToolStripButton
    Private WithEvents tsbReceteYazdir As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Private WithEvents bsReceteUst As System.Windows.Forms.BindingSource
    Private WithEvents gbUretici As System.Windows.Forms.GroupBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents tsbIptal As System.Windows.Forms.ToolStripButton
    Private WithEvents lblBitki As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents lblZararli As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents tblIl As System.Data.DataTable
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Private WithEvents tblIlce As System.Data.DataTable
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Private WithEvents cbIl As System.Windows.Forms.ComboBox
    Private WithEvents txtMahalle As System.Windows.Forms.TextBox
    Private WithEvents cbIlce As System.Windows.Forms.ComboBox
    Private WithEvents txtKimlikNo As System.Windows.Forms.TextBox
    Private WithEvents txtAdiSoyadi As System.Windows.Forms.TextBox
    Private WithEvents dgRecete As System.Windows.Forms.DataGridView
    Private WithEvents bsReceteAlt As System.Windows.Forms.BindingSource
    Private WithEvents dtTarih As System.Windows.Forms.DateTimePicker
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents dsRecete As System.Data.DataSet
    Private WithEvents txtAciklama As System.Windows.Forms.TextBox
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Private WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataColumn27 As System.Data.DataColumn
    Friend WithEvents lblUreticiNo As System.Windows.Forms.Label
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Private WithEvents txtAraziMiktari As System.Windows.Forms.TextBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents EtkiliMaddeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaddeMiktariDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormulasyonDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KullanimDozuDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHasat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UygulamaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToplamDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
