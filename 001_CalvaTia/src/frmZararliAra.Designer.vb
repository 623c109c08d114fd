<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZararliAra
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZararliAra))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ilTree = New System.Windows.Forms.ImageList(Me.components)
        Me.lblSolZararli = New System.Windows.Forms.Label()
        Me.lblIlacSayac = New System.Windows.Forms.Label()
        Me.lblIlacBaslik = New System.Windows.Forms.Label()
        Me.dgMuadil = New System.Windows.Forms.DataGridView()
        Me.cYasak = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.cAdi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFirma = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.cEtkiliMadde = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.cMaddeMiktari = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFormulasyon = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.cKullanimDozu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cHasatSuresi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cResim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cLatince = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIlacID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cRuhsatID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEkle = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.cRuhsatAnaID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bsIlac = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsIlac = New System.Data.DataSet()
        Me.tblIlac = New System.Data.DataTable()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DataColumn21 = New System.Data.DataColumn()
        Me.DataColumn26 = New System.Data.DataColumn()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.tblBitki = New System.Data.DataTable()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.tblResim = New System.Data.DataTable()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.ilImage = New System.Windows.Forms.ImageList(Me.components)
        Me.scMain = New System.Windows.Forms.SplitContainer()
        Me.bnResim = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.bsResim = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.lblBitkiBaslik = New System.Windows.Forms.Label()
        Me.dgBitki = New System.Windows.Forms.DataGridView()
        Me.cBitki = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.cBitkiID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pbZararli = New System.Windows.Forms.PictureBox()
        Me.lblExpired = New System.Windows.Forms.Label()
        Me.lblLatince = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pbDokuman = New System.Windows.Forms.PictureBox()
        Me.lblIlacAdi = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblEtkiSekli = New System.Windows.Forms.Label()
        Me.lblGrubu = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblZararli = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ttDokuman = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.dgMuadil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsIlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsIlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblIlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblBitki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblResim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scMain.Panel1.SuspendLayout()
        Me.scMain.Panel2.SuspendLayout()
        Me.scMain.SuspendLayout()
        CType(Me.bnResim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnResim.SuspendLayout()
        CType(Me.bsResim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgBitki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbZararli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDokuman, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ilTree
        '
        Me.ilTree.ImageStream = CType(resources.GetObject("ilTree.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTree.TransparentColor = System.Drawing.Color.Transparent
        Me.ilTree.Images.SetKeyName(0, "Plant")
        Me.ilTree.Images.SetKeyName(1, "HasatSuresi")
        Me.ilTree.Images.SetKeyName(2, "KullanimDozu")
        Me.ilTree.Images.SetKeyName(3, "Latince")
        Me.ilTree.Images.SetKeyName(4, "Zararli")
        '
        'lblSolZararli
        '
        Me.lblSolZararli.Font = New System.Drawing.Font("Georgia", 13.0!)
        Me.lblSolZararli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSolZararli.Location = New System.Drawing.Point(3, 7)
        Me.lblSolZararli.Name = "lblSolZararli"
        Me.lblSolZararli.Size = New System.Drawing.Size(184, 23)
        Me.lblSolZararli.TabIndex = 3
        Me.lblSolZararli.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIlacSayac
        '
        Me.lblIlacSayac.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIlacSayac.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblIlacSayac.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblIlacSayac.ForeColor = System.Drawing.Color.White
        Me.lblIlacSayac.Location = New System.Drawing.Point(568, 112)
        Me.lblIlacSayac.Name = "lblIlacSayac"
        Me.lblIlacSayac.Size = New System.Drawing.Size(110, 22)
        Me.lblIlacSayac.TabIndex = 13
        Me.lblIlacSayac.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIlacBaslik
        '
        Me.lblIlacBaslik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIlacBaslik.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblIlacBaslik.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblIlacBaslik.ForeColor = System.Drawing.Color.White
        Me.lblIlacBaslik.Location = New System.Drawing.Point(10, 112)
        Me.lblIlacBaslik.Name = "lblIlacBaslik"
        Me.lblIlacBaslik.Size = New System.Drawing.Size(560, 22)
        Me.lblIlacBaslik.TabIndex = 12
        Me.lblIlacBaslik.Text = "Zararlıya Karşı İlaçlar Listesi"
        Me.lblIlacBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgMuadil
        '
        Me.dgMuadil.AllowUserToAddRows = False
        Me.dgMuadil.AllowUserToDeleteRows = False
        Me.dgMuadil.AllowUserToOrderColumns = True
        Me.dgMuadil.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.dgMuadil.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMuadil.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgMuadil.AutoGenerateColumns = False
        Me.dgMuadil.BackgroundColor = System.Drawing.Color.White
        Me.dgMuadil.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgMuadil.ColumnHeadersHeight = 40
        Me.dgMuadil.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cYasak, Me.cAdi, Me.cFirma, Me.cEtkiliMadde, Me.cMaddeMiktari, Me.cFormulasyon, Me.cKullanimDozu, Me.cHasatSuresi, Me.cResim, Me.cLatince, Me.cIlacID, Me.cRuhsatID, Me.cEkle, Me.cRuhsatAnaID})
        Me.dgMuadil.DataSource = Me.bsIlac
        Me.dgMuadil.Location = New System.Drawing.Point(10, 137)
        Me.dgMuadil.MultiSelect = False
        Me.dgMuadil.Name = "dgMuadil"
        Me.dgMuadil.ReadOnly = True
        Me.dgMuadil.RowHeadersVisible = False
        Me.dgMuadil.RowTemplate.Height = 32
        Me.dgMuadil.Size = New System.Drawing.Size(668, 306)
        Me.dgMuadil.TabIndex = 1
        '
        'cYasak
        '
        Me.cYasak.DataPropertyName = "Yasak"
        Me.cYasak.HeaderText = "Yasak"
        Me.cYasak.LinkColor = System.Drawing.Color.Red
        Me.cYasak.Name = "cYasak"
        Me.cYasak.ReadOnly = True
        Me.cYasak.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cYasak.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cYasak.VisitedLinkColor = System.Drawing.Color.Purple
        Me.cYasak.Width = 47
        '
        'cAdi
        '
        Me.cAdi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cAdi.DataPropertyName = "Adi"
        Me.cAdi.HeaderText = "İlaç Adı"
        Me.cAdi.Name = "cAdi"
        Me.cAdi.ReadOnly = True
        '
        'cFirma
        '
        Me.cFirma.DataPropertyName = "Firma"
        Me.cFirma.HeaderText = "Üretici Firma"
        Me.cFirma.Name = "cFirma"
        Me.cFirma.ReadOnly = True
        Me.cFirma.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cFirma.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cFirma.Width = 60
        '
        'cEtkiliMadde
        '
        Me.cEtkiliMadde.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cEtkiliMadde.DataPropertyName = "EtkiliMadde"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cEtkiliMadde.DefaultCellStyle = DataGridViewCellStyle2
        Me.cEtkiliMadde.HeaderText = "Etkili Madde"
        Me.cEtkiliMadde.Name = "cEtkiliMadde"
        Me.cEtkiliMadde.ReadOnly = True
        Me.cEtkiliMadde.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cEtkiliMadde.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cMaddeMiktari
        '
        Me.cMaddeMiktari.DataPropertyName = "MaddeMiktari"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.cMaddeMiktari.DefaultCellStyle = DataGridViewCellStyle3
        Me.cMaddeMiktari.HeaderText = "Madde Mik."
        Me.cMaddeMiktari.Name = "cMaddeMiktari"
        Me.cMaddeMiktari.ReadOnly = True
        Me.cMaddeMiktari.Width = 60
        '
        'cFormulasyon
        '
        Me.cFormulasyon.DataPropertyName = "Formulasyon"
        Me.cFormulasyon.HeaderText = "Form"
        Me.cFormulasyon.Name = "cFormulasyon"
        Me.cFormulasyon.ReadOnly = True
        Me.cFormulasyon.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cFormulasyon.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cFormulasyon.Width = 60
        '
        'cKullanimDozu
        '
        Me.cKullanimDozu.DataPropertyName = "KullanimDozu"
        Me.cKullanimDozu.HeaderText = "Kulanım Dozu"
        Me.cKullanimDozu.Name = "cKullanimDozu"
        Me.cKullanimDozu.ReadOnly = True
        Me.cKullanimDozu.Width = 80
        '
        'cHasatSuresi
        '
        Me.cHasatSuresi.DataPropertyName = "HasatSuresi"
        Me.cHasatSuresi.HeaderText = "Hasat Suresi"
        Me.cHasatSuresi.Name = "cHasatSuresi"
        Me.cHasatSuresi.ReadOnly = True
        Me.cHasatSuresi.Width = 55
        '
        'cResim
        '
        Me.cResim.DataPropertyName = "Resim"
        Me.cResim.HeaderText = "Resim"
        Me.cResim.Name = "cResim"
        Me.cResim.ReadOnly = True
        Me.cResim.Visible = False
        '
        'cLatince
        '
        Me.cLatince.DataPropertyName = "Latince"
        Me.cLatince.HeaderText = "Latince"
        Me.cLatince.Name = "cLatince"
        Me.cLatince.ReadOnly = True
        Me.cLatince.Visible = False
        '
        'cIlacID
        '
        Me.cIlacID.DataPropertyName = "IlacID"
        Me.cIlacID.HeaderText = "Barkodu"
        Me.cIlacID.Name = "cIlacID"
        Me.cIlacID.ReadOnly = True
        Me.cIlacID.Visible = False
        '
        'cRuhsatID
        '
        Me.cRuhsatID.DataPropertyName = "RuhsatID"
        Me.cRuhsatID.HeaderText = "RuhsatID"
        Me.cRuhsatID.Name = "cRuhsatID"
        Me.cRuhsatID.ReadOnly = True
        Me.cRuhsatID.Visible = False
        '
        'cEkle
        '
        Me.cEkle.HeaderText = "Ekle"
        Me.cEkle.Name = "cEkle"
        Me.cEkle.ReadOnly = True
        Me.cEkle.Text = "Reçete"
        Me.cEkle.ToolTipText = "Reçeteye Ekle"
        Me.cEkle.UseColumnTextForLinkValue = True
        Me.cEkle.VisitedLinkColor = System.Drawing.Color.Blue
        Me.cEkle.Width = 45
        '
        'cRuhsatAnaID
        '
        Me.cRuhsatAnaID.DataPropertyName = "RuhsatAnaID"
        Me.cRuhsatAnaID.HeaderText = "RuhsatAnaID"
        Me.cRuhsatAnaID.Name = "cRuhsatAnaID"
        Me.cRuhsatAnaID.ReadOnly = True
        Me.cRuhsatAnaID.Visible = False
        '
        'bsIlac
        '
        Me.bsIlac.AllowNew = False
        Me.bsIlac.DataSource = Me.dsIlac
        Me.bsIlac.DataMember = "tblIlac"
        '
        'dsIlac
        '
        Me.dsIlac.DataSetName = "NewDataSet"
        Me.dsIlac.Tables.AddRange(New System.Data.DataTable() {Me.tblIlac, Me.tblBitki, Me.tblResim})
        '
        'tblIlac
        '
        Me.tblIlac.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn10, Me.DataColumn16, Me.DataColumn17, Me.DataColumn21, Me.DataColumn26, Me.DataColumn1, Me.DataColumn7, Me.DataColumn8, Me.DataColumn11, Me.DataColumn12, Me.DataColumn15})
        Me.tblIlac.TableName = "tblIlac"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Adi"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Firma"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "EtkiliMadde"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "MaddeMiktari"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Formulasyon"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "IlacID"
        Me.DataColumn10.DataType = GetType(Short)
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "KullanimDozu"
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "HasatSuresi"
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "Resim"
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "Yasak"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Latince"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Dokuman"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Aciklama"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "EtkiSekli"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "RuhsatID"
        Me.DataColumn12.DataType = GetType(Integer)
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "RuhsatAnaID"
        Me.DataColumn15.DataType = GetType(Integer)
        '
        'tblBitki
        '
        Me.tblBitki.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn14, Me.DataColumn9})
        Me.tblBitki.TableName = "tblBitki"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Bitki"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "BitkiID"
        Me.DataColumn9.DataType = GetType(Short)
        '
        'tblResim
        '
        Me.tblResim.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn13})
        Me.tblResim.TableName = "tblResim"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "ImagePath"
        '
        'ilImage
        '
        Me.ilImage.ImageStream = CType(resources.GetObject("ilImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilImage.TransparentColor = System.Drawing.Color.Transparent
        Me.ilImage.Images.SetKeyName(0, "Benzer.ico")
        Me.ilImage.Images.SetKeyName(1, "Muadil.ico")
        Me.ilImage.Images.SetKeyName(2, "Uretici.ico")
        '
        'scMain
        '
        Me.scMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.scMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scMain.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.scMain.Location = New System.Drawing.Point(0, 0)
        Me.scMain.Name = "scMain"
        '
        'scMain.Panel1
        '
        Me.scMain.Panel1.BackColor = System.Drawing.Color.White
        Me.scMain.Panel1.Controls.Add(Me.bnResim)
        Me.scMain.Panel1.Controls.Add(Me.lblBitkiBaslik)
        Me.scMain.Panel1.Controls.Add(Me.dgBitki)
        Me.scMain.Panel1.Controls.Add(Me.pbZararli)
        Me.scMain.Panel1.Controls.Add(Me.lblSolZararli)
        '
        'scMain.Panel2
        '
        Me.scMain.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.scMain.Panel2.Controls.Add(Me.lblExpired)
        Me.scMain.Panel2.Controls.Add(Me.lblLatince)
        Me.scMain.Panel2.Controls.Add(Me.Label6)
        Me.scMain.Panel2.Controls.Add(Me.Label7)
        Me.scMain.Panel2.Controls.Add(Me.Label3)
        Me.scMain.Panel2.Controls.Add(Me.Label5)
        Me.scMain.Panel2.Controls.Add(Me.pbDokuman)
        Me.scMain.Panel2.Controls.Add(Me.lblIlacSayac)
        Me.scMain.Panel2.Controls.Add(Me.lblIlacBaslik)
        Me.scMain.Panel2.Controls.Add(Me.dgMuadil)
        Me.scMain.Panel2.Controls.Add(Me.lblIlacAdi)
        Me.scMain.Panel2.Controls.Add(Me.Label4)
        Me.scMain.Panel2.Controls.Add(Me.Label8)
        Me.scMain.Panel2.Controls.Add(Me.lblEtkiSekli)
        Me.scMain.Panel2.Controls.Add(Me.lblGrubu)
        Me.scMain.Panel2.Controls.Add(Me.Label2)
        Me.scMain.Panel2.Controls.Add(Me.Label1)
        Me.scMain.Panel2.Controls.Add(Me.lblZararli)
        Me.scMain.Panel2.Controls.Add(Me.ShapeContainer1)
        Me.scMain.Size = New System.Drawing.Size(881, 454)
        Me.scMain.SplitterDistance = 194
        Me.scMain.SplitterIncrement = 2
        Me.scMain.SplitterWidth = 2
        Me.scMain.TabIndex = 6
        '
        'bnResim
        '
        Me.bnResim.AddNewItem = Nothing
        Me.bnResim.BindingSource = Me.bsResim
        Me.bnResim.CountItem = Me.BindingNavigatorCountItem
        Me.bnResim.CountItemFormat = "{0} kayıt"
        Me.bnResim.DeleteItem = Nothing
        Me.bnResim.Dock = System.Windows.Forms.DockStyle.None
        Me.bnResim.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.bnResim.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorCountItem, Me.BindingNavigatorPositionItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem})
        Me.bnResim.Location = New System.Drawing.Point(7, 240)
        Me.bnResim.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnResim.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnResim.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnResim.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnResim.Name = "bnResim"
        Me.bnResim.PositionItem = Me.BindingNavigatorPositionItem
        Me.bnResim.Size = New System.Drawing.Size(183, 25)
        Me.bnResim.TabIndex = 15
        Me.bnResim.Text = "BindingNavigator1"
        '
        'bsResim
        '
        Me.bsResim.AllowNew = False
        Me.bsResim.DataSource = Me.dsIlac
        Me.bsResim.DataMember = "tblResim"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(49, 22)
        Me.BindingNavigatorCountItem.Text = "{0} kayıt"
        Me.BindingNavigatorCountItem.ToolTipText = "Toplam Resim"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "İlk Resim"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Önceki Resim"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(25, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BindingNavigatorPositionItem.ToolTipText = "Şuanki Resim"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Sonraki Resim"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Son Resim"
        '
        'lblBitkiBaslik
        '
        Me.lblBitkiBaslik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBitkiBaslik.BackColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.lblBitkiBaslik.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBitkiBaslik.ForeColor = System.Drawing.Color.Navy
        Me.lblBitkiBaslik.Location = New System.Drawing.Point(6, 268)
        Me.lblBitkiBaslik.Name = "lblBitkiBaslik"
        Me.lblBitkiBaslik.Size = New System.Drawing.Size(182, 22)
        Me.lblBitkiBaslik.TabIndex = 14
        Me.lblBitkiBaslik.Text = "Bu Zararlının Görüldüğü Diğer Bitkiler"
        Me.lblBitkiBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgBitki
        '
        Me.dgBitki.AllowUserToAddRows = False
        Me.dgBitki.AllowUserToDeleteRows = False
        Me.dgBitki.AllowUserToResizeRows = False
        Me.dgBitki.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgBitki.AutoGenerateColumns = False
        Me.dgBitki.BackgroundColor = System.Drawing.Color.White
        Me.dgBitki.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgBitki.ColumnHeadersVisible = False
        Me.dgBitki.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cBitki, Me.cBitkiID})
        Me.dgBitki.DataSource = Me.tblBitki
        Me.dgBitki.Location = New System.Drawing.Point(6, 293)
        Me.dgBitki.Name = "dgBitki"
        Me.dgBitki.ReadOnly = True
        Me.dgBitki.RowHeadersVisible = False
        Me.dgBitki.Size = New System.Drawing.Size(181, 150)
        Me.dgBitki.TabIndex = 6
        '
        'cBitki
        '
        Me.cBitki.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cBitki.DataPropertyName = "Bitki"
        Me.cBitki.HeaderText = "Bitki"
        Me.cBitki.Name = "cBitki"
        Me.cBitki.ReadOnly = True
        Me.cBitki.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cBitki.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cBitkiID
        '
        Me.cBitkiID.DataPropertyName = "BitkiID"
        Me.cBitkiID.HeaderText = "BitkiID"
        Me.cBitkiID.Name = "cBitkiID"
        Me.cBitkiID.ReadOnly = True
        Me.cBitkiID.Visible = False
        '
        'pbZararli
        '
        Me.pbZararli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbZararli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbZararli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbZararli.Location = New System.Drawing.Point(6, 36)
        Me.pbZararli.Name = "pbZararli"
        Me.pbZararli.Size = New System.Drawing.Size(181, 201)
        Me.pbZararli.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbZararli.TabIndex = 5
        Me.pbZararli.TabStop = False
        '
        'lblExpired
        '
        Me.lblExpired.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExpired.BackColor = System.Drawing.Color.Transparent
        Me.lblExpired.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblExpired.ForeColor = System.Drawing.Color.Red
        Me.lblExpired.Location = New System.Drawing.Point(63, 317)
        Me.lblExpired.Name = "lblExpired"
        Me.lblExpired.Size = New System.Drawing.Size(565, 50)
        Me.lblExpired.TabIndex = 32
        Me.lblExpired.Text = "Programınız kullanım süresi dolduğu için bazı kayıtlar gösterilmektedir.  Lütfen " & _
            "programı satın almak için 0 500 000 0000 numaralı telefonu arayınız."
        Me.lblExpired.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblExpired.Visible = False
        '
        'lblLatince
        '
        Me.lblLatince.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLatince.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsIlac, "Latince", True))
        Me.lblLatince.Font = New System.Drawing.Font("Georgia", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblLatince.Location = New System.Drawing.Point(511, 7)
        Me.lblLatince.Name = "lblLatince"
        Me.lblLatince.Size = New System.Drawing.Size(167, 23)
        Me.lblLatince.TabIndex = 31
        Me.lblLatince.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsIlac, "MaddeMiktari", True))
        Me.Label6.Font = New System.Drawing.Font("Georgia", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(129, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 23)
        Me.Label6.TabIndex = 29
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(129, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Madde Mik."
        '
        'Label3
        '
        Me.Label3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsIlac, "EtkiliMadde", True))
        Me.Label3.Font = New System.Drawing.Font("Georgia", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 27
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(11, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Etkili Madde"
        '
        'pbDokuman
        '
        Me.pbDokuman.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbDokuman.Image = My.Resources.Resources.Stuffed_Folder
        Me.pbDokuman.Location = New System.Drawing.Point(10, 7)
        Me.pbDokuman.Name = "pbDokuman"
        Me.pbDokuman.Size = New System.Drawing.Size(38, 50)
        Me.pbDokuman.TabIndex = 24
        Me.pbDokuman.TabStop = False
        Me.pbDokuman.Visible = False
        '
        'lblIlacAdi
        '
        Me.lblIlacAdi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIlacAdi.Font = New System.Drawing.Font("Georgia", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblIlacAdi.ForeColor = System.Drawing.Color.Black
        Me.lblIlacAdi.Location = New System.Drawing.Point(10, 36)
        Me.lblIlacAdi.Name = "lblIlacAdi"
        Me.lblIlacAdi.Size = New System.Drawing.Size(481, 23)
        Me.lblIlacAdi.TabIndex = 23
        Me.lblIlacAdi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsIlac, "Aciklama", True))
        Me.Label4.Font = New System.Drawing.Font("Georgia", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(426, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(252, 26)
        Me.Label4.TabIndex = 22
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(426, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Açıklama"
        '
        'lblEtkiSekli
        '
        Me.lblEtkiSekli.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsIlac, "EtkiSekli", True))
        Me.lblEtkiSekli.Font = New System.Drawing.Font("Georgia", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblEtkiSekli.Location = New System.Drawing.Point(305, 86)
        Me.lblEtkiSekli.Name = "lblEtkiSekli"
        Me.lblEtkiSekli.Size = New System.Drawing.Size(115, 26)
        Me.lblEtkiSekli.TabIndex = 16
        Me.lblEtkiSekli.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGrubu
        '
        Me.lblGrubu.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsIlac, "KullanimDozu", True))
        Me.lblGrubu.Font = New System.Drawing.Font("Georgia", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblGrubu.Location = New System.Drawing.Point(213, 86)
        Me.lblGrubu.Name = "lblGrubu"
        Me.lblGrubu.Size = New System.Drawing.Size(86, 23)
        Me.lblGrubu.TabIndex = 15
        Me.lblGrubu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(305, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Etki Şekli"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(213, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Kullanım Dozu"
        '
        'lblZararli
        '
        Me.lblZararli.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblZararli.Font = New System.Drawing.Font("Georgia", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblZararli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblZararli.Location = New System.Drawing.Point(54, 7)
        Me.lblZararli.Name = "lblZararli"
        Me.lblZararli.Size = New System.Drawing.Size(451, 23)
        Me.lblZararli.TabIndex = 4
        Me.lblZararli.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(681, 450)
        Me.ShapeContainer1.TabIndex = 6
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LineShape1.BorderColor = System.Drawing.Color.Gray
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = -2
        Me.LineShape1.X2 = 678
        Me.LineShape1.Y1 = 65
        Me.LineShape1.Y2 = 65
        '
        'LineShape2
        '
        Me.LineShape2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LineShape2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = -2
        Me.LineShape2.X2 = 684
        Me.LineShape2.Y1 = 66
        Me.LineShape2.Y2 = 66
        '
        'ttDokuman
        '
        Me.ttDokuman.IsBalloon = True
        Me.ttDokuman.OwnerDraw = True
        Me.ttDokuman.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttDokuman.ToolTipTitle = "Teknik Döküman"
        '
        'frmZararliAra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(881, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.scMain)
        Me.Name = "frmZararliAra"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zararlıdan İlaç Arama"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgMuadil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsIlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsIlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblIlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblBitki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblResim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scMain.Panel1.ResumeLayout(False)
        Me.scMain.Panel1.PerformLayout()
        Me.scMain.Panel2.ResumeLayout(False)
        Me.scMain.Panel2.PerformLayout()
        Me.scMain.ResumeLayout(False)
        CType(Me.bnResim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnResim.ResumeLayout(False)
        Me.bnResim.PerformLayout()
        CType(Me.bsResim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgBitki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbZararli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDokuman, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ilTree As System.Windows.Forms.ImageList
    Friend WithEvents lblIlacSayac As System.Windows.Forms.Label
    Private WithEvents bsIlac As System.Windows.Forms.BindingSource
    Private WithEvents dsIlac As System.Data.DataSet
    Private WithEvents tblIlac As System.Data.DataTable
    Private WithEvents DataColumn2 As System.Data.DataColumn
    Private WithEvents DataColumn3 As System.Data.DataColumn
    Private WithEvents DataColumn4 As System.Data.DataColumn
    Private WithEvents DataColumn5 As System.Data.DataColumn
    Private WithEvents DataColumn6 As System.Data.DataColumn
    Private WithEvents DataColumn10 As System.Data.DataColumn
    Private WithEvents ilImage As System.Windows.Forms.ImageList
    Friend WithEvents pbZararli As System.Windows.Forms.PictureBox
    Friend WithEvents scMain As System.Windows.Forms.SplitContainer
    Friend WithEvents lblZararli As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblEtkiSekli As System.Windows.Forms.Label
    Friend WithEvents lblGrubu As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents dgMuadil As System.Windows.Forms.DataGridView
    Friend WithEvents dgBitki As System.Windows.Forms.DataGridView
    Friend WithEvents tblBitki As System.Data.DataTable
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents lblBitkiBaslik As System.Windows.Forms.Label
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Private WithEvents lblIlacAdi As System.Windows.Forms.Label
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents pbDokuman As System.Windows.Forms.PictureBox
    Private WithEvents ttDokuman As System.Windows.Forms.ToolTip
    Private WithEvents lblSolZararli As System.Windows.Forms.Label
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Private WithEvents lblIlacBaslik As System.Windows.Forms.Label
    Friend WithEvents cBitki As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents cBitkiID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents tblResim As System.Data.DataTable
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Private WithEvents bnResim As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Private WithEvents bsResim As System.Windows.Forms.BindingSource
    Friend WithEvents lblLatince As System.Windows.Forms.Label
    Friend WithEvents lblExpired As System.Windows.Forms.Label
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents cYasak As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents cAdi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFirma As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents cEtkiliMadde As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents cMaddeMiktari As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFormulasyon As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents cKullanimDozu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHasatSuresi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cResim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cLatince As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIlacID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRuhsatID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEkle As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents cRuhsatAnaID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
