<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIlarcAra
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIlarcAra))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.scMain = New System.Windows.Forms.SplitContainer
        Me.pbBar = New System.Windows.Forms.ProgressBar
        Me.tvBilgi = New System.Windows.Forms.TreeView
        Me.ilTree = New System.Windows.Forms.ImageList(Me.components)
        Me.lblSolIlac = New System.Windows.Forms.Label
        Me.pbEtiket = New System.Windows.Forms.PictureBox
        Me.llEtiket = New System.Windows.Forms.LinkLabel
        Me.lblExpired = New System.Windows.Forms.Label
        Me.lblIlacSayac = New System.Windows.Forms.Label
        Me.lblKimya = New System.Windows.Forms.Label
        Me.lblBenzer = New System.Windows.Forms.Label
        Me.dgMuadil = New System.Windows.Forms.DataGridView
        Me.cYasak = New System.Windows.Forms.DataGridViewLinkColumn
        Me.cAdi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFirma = New System.Windows.Forms.DataGridViewLinkColumn
        Me.cEtkiliMadde = New System.Windows.Forms.DataGridViewLinkColumn
        Me.cFormulasyon = New System.Windows.Forms.DataGridViewLinkColumn
        Me.cMaddeMiktari = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIlacID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cEtkiSekli = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cEkle = New System.Windows.Forms.DataGridViewLinkColumn
        Me.bsMuadil = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsIlac = New System.Data.DataSet
        Me.tblMuadil = New System.Data.DataTable
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.lblRuhsat = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblFormulasyonu = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblTipi = New System.Windows.Forms.Label
        Me.lblGrubu = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblAktifMadde = New System.Windows.Forms.Label
        Me.lblIlacAdi = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.ilImage = New System.Windows.Forms.ImageList(Me.components)
        Me.ttDokuman = New System.Windows.Forms.ToolTip(Me.components)
        Me.scMain.Panel1.SuspendLayout()
        Me.scMain.Panel2.SuspendLayout()
        Me.scMain.SuspendLayout()
        CType(Me.pbEtiket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgMuadil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsMuadil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsIlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblMuadil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.scMain.Panel1.Controls.Add(Me.pbBar)
        Me.scMain.Panel1.Controls.Add(Me.tvBilgi)
        Me.scMain.Panel1.Controls.Add(Me.lblSolIlac)
        '
        'scMain.Panel2
        '
        Me.scMain.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.scMain.Panel2.Controls.Add(Me.pbEtiket)
        Me.scMain.Panel2.Controls.Add(Me.llEtiket)
        Me.scMain.Panel2.Controls.Add(Me.lblExpired)
        Me.scMain.Panel2.Controls.Add(Me.lblIlacSayac)
        Me.scMain.Panel2.Controls.Add(Me.lblKimya)
        Me.scMain.Panel2.Controls.Add(Me.lblBenzer)
        Me.scMain.Panel2.Controls.Add(Me.dgMuadil)
        Me.scMain.Panel2.Controls.Add(Me.lblRuhsat)
        Me.scMain.Panel2.Controls.Add(Me.Label7)
        Me.scMain.Panel2.Controls.Add(Me.lblFormulasyonu)
        Me.scMain.Panel2.Controls.Add(Me.Label5)
        Me.scMain.Panel2.Controls.Add(Me.lblTipi)
        Me.scMain.Panel2.Controls.Add(Me.lblGrubu)
        Me.scMain.Panel2.Controls.Add(Me.Label2)
        Me.scMain.Panel2.Controls.Add(Me.Label1)
        Me.scMain.Panel2.Controls.Add(Me.lblAktifMadde)
        Me.scMain.Panel2.Controls.Add(Me.lblIlacAdi)
        Me.scMain.Panel2.Controls.Add(Me.ShapeContainer1)
        Me.scMain.Size = New System.Drawing.Size(893, 446)
        Me.scMain.SplitterDistance = 214
        Me.scMain.SplitterIncrement = 2
        Me.scMain.SplitterWidth = 2
        Me.scMain.TabIndex = 0
        '
        'pbBar
        '
        Me.pbBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbBar.Location = New System.Drawing.Point(6, 416)
        Me.pbBar.Name = "pbBar"
        Me.pbBar.Size = New System.Drawing.Size(201, 23)
        Me.pbBar.TabIndex = 5
        '
        'tvBilgi
        '
        Me.tvBilgi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvBilgi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvBilgi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tvBilgi.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tvBilgi.HotTracking = True
        Me.tvBilgi.ImageIndex = 0
        Me.tvBilgi.ImageList = Me.ilTree
        Me.tvBilgi.Indent = 12
        Me.tvBilgi.Location = New System.Drawing.Point(3, 33)
        Me.tvBilgi.Name = "tvBilgi"
        Me.tvBilgi.SelectedImageIndex = 0
        Me.tvBilgi.ShowLines = False
        Me.tvBilgi.ShowPlusMinus = False
        Me.tvBilgi.ShowRootLines = False
        Me.tvBilgi.Size = New System.Drawing.Size(204, 377)
        Me.tvBilgi.TabIndex = 4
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
        'lblSolIlac
        '
        Me.lblSolIlac.Font = New System.Drawing.Font("Georgia", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblSolIlac.ForeColor = System.Drawing.Color.Blue
        Me.lblSolIlac.Location = New System.Drawing.Point(3, 7)
        Me.lblSolIlac.Name = "lblSolIlac"
        Me.lblSolIlac.Size = New System.Drawing.Size(204, 23)
        Me.lblSolIlac.TabIndex = 3
        Me.lblSolIlac.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbEtiket
        '
        Me.pbEtiket.Image = My.Resources.Resources.Settings
        Me.pbEtiket.Location = New System.Drawing.Point(328, 30)
        Me.pbEtiket.Name = "pbEtiket"
        Me.pbEtiket.Size = New System.Drawing.Size(36, 28)
        Me.pbEtiket.TabIndex = 36
        Me.pbEtiket.TabStop = False
        '
        'llEtiket
        '
        Me.llEtiket.AutoSize = True
        Me.llEtiket.Font = New System.Drawing.Font("Georgia", 10.0!)
        Me.llEtiket.LinkColor = System.Drawing.Color.Blue
        Me.llEtiket.Location = New System.Drawing.Point(362, 33)
        Me.llEtiket.Name = "llEtiket"
        Me.llEtiket.Size = New System.Drawing.Size(98, 17)
        Me.llEtiket.TabIndex = 35
        Me.llEtiket.TabStop = True
        Me.llEtiket.Text = "Etiket Bilgileri"
        Me.llEtiket.VisitedLinkColor = System.Drawing.Color.Red
        '
        'lblExpired
        '
        Me.lblExpired.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExpired.BackColor = System.Drawing.Color.Transparent
        Me.lblExpired.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblExpired.ForeColor = System.Drawing.Color.Red
        Me.lblExpired.Location = New System.Drawing.Point(64, 309)
        Me.lblExpired.Name = "lblExpired"
        Me.lblExpired.Size = New System.Drawing.Size(565, 49)
        Me.lblExpired.TabIndex = 34
        Me.lblExpired.Text = "Programınız kullanım süresi dolduğu için bazı kayıtlar gösterilmektedir.  Lütfen " & _
            "programı satın almak için 0 555 010 0000 numaralı telefonu arayınız."
        Me.lblExpired.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblExpired.Visible = False
        '
        'lblIlacSayac
        '
        Me.lblIlacSayac.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIlacSayac.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblIlacSayac.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblIlacSayac.ForeColor = System.Drawing.Color.White
        Me.lblIlacSayac.Location = New System.Drawing.Point(508, 107)
        Me.lblIlacSayac.Name = "lblIlacSayac"
        Me.lblIlacSayac.Size = New System.Drawing.Size(157, 22)
        Me.lblIlacSayac.TabIndex = 32
        Me.lblIlacSayac.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKimya
        '
        Me.lblKimya.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKimya.Font = New System.Drawing.Font("Georgia", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblKimya.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKimya.Location = New System.Drawing.Point(212, 7)
        Me.lblKimya.Name = "lblKimya"
        Me.lblKimya.Size = New System.Drawing.Size(406, 23)
        Me.lblKimya.TabIndex = 13
        Me.lblKimya.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBenzer
        '
        Me.lblBenzer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBenzer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblBenzer.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBenzer.ForeColor = System.Drawing.Color.White
        Me.lblBenzer.Location = New System.Drawing.Point(12, 107)
        Me.lblBenzer.Name = "lblBenzer"
        Me.lblBenzer.Size = New System.Drawing.Size(606, 22)
        Me.lblBenzer.TabIndex = 12
        Me.lblBenzer.Text = "Benzer İlaçlar Listesi"
        Me.lblBenzer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.dgMuadil.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cYasak, Me.cAdi, Me.cFirma, Me.cEtkiliMadde, Me.cFormulasyon, Me.cMaddeMiktari, Me.cIlacID, Me.cEtkiSekli, Me.cEkle})
        Me.dgMuadil.DataSource = Me.bsMuadil
        Me.dgMuadil.Location = New System.Drawing.Point(12, 132)
        Me.dgMuadil.MultiSelect = False
        Me.dgMuadil.Name = "dgMuadil"
        Me.dgMuadil.ReadOnly = True
        Me.dgMuadil.RowHeadersVisible = False
        Me.dgMuadil.RowTemplate.Height = 32
        Me.dgMuadil.Size = New System.Drawing.Size(653, 310)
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
        Me.cYasak.VisitedLinkColor = System.Drawing.Color.Red
        Me.cYasak.Width = 47
        '
        'cAdi
        '
        Me.cAdi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cAdi.DataPropertyName = "Adi"
        Me.cAdi.HeaderText = "Adi"
        Me.cAdi.Name = "cAdi"
        Me.cAdi.ReadOnly = True
        '
        'cFirma
        '
        Me.cFirma.DataPropertyName = "Firma"
        Me.cFirma.HeaderText = "Firma"
        Me.cFirma.Name = "cFirma"
        Me.cFirma.ReadOnly = True
        Me.cFirma.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cFirma.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cFirma.Width = 90
        '
        'cEtkiliMadde
        '
        Me.cEtkiliMadde.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cEtkiliMadde.DataPropertyName = "EtkiliMadde"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cEtkiliMadde.DefaultCellStyle = DataGridViewCellStyle2
        Me.cEtkiliMadde.HeaderText = "Etkili Madde"
        Me.cEtkiliMadde.Name = "cEtkiliMadde"
        Me.cEtkiliMadde.ReadOnly = True
        Me.cEtkiliMadde.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cEtkiliMadde.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cFormulasyon
        '
        Me.cFormulasyon.DataPropertyName = "Formulasyon"
        Me.cFormulasyon.HeaderText = "Form."
        Me.cFormulasyon.Name = "cFormulasyon"
        Me.cFormulasyon.ReadOnly = True
        Me.cFormulasyon.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cFormulasyon.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cFormulasyon.Width = 50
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
        'cIlacID
        '
        Me.cIlacID.DataPropertyName = "IlacID"
        Me.cIlacID.HeaderText = "Barkodu"
        Me.cIlacID.Name = "cIlacID"
        Me.cIlacID.ReadOnly = True
        Me.cIlacID.Visible = False
        '
        'cEtkiSekli
        '
        Me.cEtkiSekli.DataPropertyName = "EtkiSekli"
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cEtkiSekli.DefaultCellStyle = DataGridViewCellStyle4
        Me.cEtkiSekli.HeaderText = "Etki Şekli"
        Me.cEtkiSekli.Name = "cEtkiSekli"
        Me.cEtkiSekli.ReadOnly = True
        Me.cEtkiSekli.Width = 130
        '
        'cEkle
        '
        Me.cEkle.HeaderText = "Ekle"
        Me.cEkle.Name = "cEkle"
        Me.cEkle.ReadOnly = True
        Me.cEkle.Text = "Ekle"
        Me.cEkle.ToolTipText = "Reçeteye Ekle"
        Me.cEkle.UseColumnTextForLinkValue = True
        Me.cEkle.Visible = False
        Me.cEkle.Width = 45
        '
        'bsMuadil
        '
        Me.bsMuadil.AllowNew = False
        Me.bsMuadil.DataSource = Me.dsIlac
        Me.bsMuadil.DataMember = "tblMuadil"
        '
        'dsIlac
        '
        Me.dsIlac.DataSetName = "NewDataSet"
        Me.dsIlac.Tables.AddRange(New System.Data.DataTable() {Me.tblMuadil})
        '
        'tblMuadil
        '
        Me.tblMuadil.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn10, Me.DataColumn15, Me.DataColumn11, Me.DataColumn1, Me.DataColumn7})
        Me.tblMuadil.TableName = "tblMuadil"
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
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "Yasak"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "Tipi"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Ruhsat"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "EtkiSekli"
        '
        'lblRuhsat
        '
        Me.lblRuhsat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsMuadil, "Ruhsat", True))
        Me.lblRuhsat.Font = New System.Drawing.Font("Georgia", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblRuhsat.Location = New System.Drawing.Point(443, 84)
        Me.lblRuhsat.Name = "lblRuhsat"
        Me.lblRuhsat.Size = New System.Drawing.Size(222, 23)
        Me.lblRuhsat.TabIndex = 12
        Me.lblRuhsat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(443, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Ruhsat Bilgisi"
        '
        'lblFormulasyonu
        '
        Me.lblFormulasyonu.Font = New System.Drawing.Font("Georgia", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblFormulasyonu.Location = New System.Drawing.Point(388, 84)
        Me.lblFormulasyonu.Name = "lblFormulasyonu"
        Me.lblFormulasyonu.Size = New System.Drawing.Size(49, 23)
        Me.lblFormulasyonu.TabIndex = 10
        Me.lblFormulasyonu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(388, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Formul."
        '
        'lblTipi
        '
        Me.lblTipi.Font = New System.Drawing.Font("Georgia", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblTipi.Location = New System.Drawing.Point(209, 84)
        Me.lblTipi.Name = "lblTipi"
        Me.lblTipi.Size = New System.Drawing.Size(173, 23)
        Me.lblTipi.TabIndex = 8
        Me.lblTipi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGrubu
        '
        Me.lblGrubu.Font = New System.Drawing.Font("Georgia", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblGrubu.Location = New System.Drawing.Point(16, 84)
        Me.lblGrubu.Name = "lblGrubu"
        Me.lblGrubu.Size = New System.Drawing.Size(173, 23)
        Me.lblGrubu.TabIndex = 7
        Me.lblGrubu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(209, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Etki Şekli"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(16, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "İlaç Grubu"
        '
        'lblAktifMadde
        '
        Me.lblAktifMadde.Font = New System.Drawing.Font("Georgia", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblAktifMadde.Location = New System.Drawing.Point(12, 30)
        Me.lblAktifMadde.Name = "lblAktifMadde"
        Me.lblAktifMadde.Size = New System.Drawing.Size(298, 23)
        Me.lblAktifMadde.TabIndex = 2
        Me.lblAktifMadde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIlacAdi
        '
        Me.lblIlacAdi.Font = New System.Drawing.Font("Georgia", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblIlacAdi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblIlacAdi.Location = New System.Drawing.Point(12, 7)
        Me.lblIlacAdi.Name = "lblIlacAdi"
        Me.lblIlacAdi.Size = New System.Drawing.Size(194, 23)
        Me.lblIlacAdi.TabIndex = 1
        Me.lblIlacAdi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(673, 442)
        Me.ShapeContainer1.TabIndex = 4
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LineShape2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 0
        Me.LineShape2.X2 = 664
        Me.LineShape2.Y1 = 60
        Me.LineShape2.Y2 = 62
        '
        'LineShape1
        '
        Me.LineShape1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LineShape1.BorderColor = System.Drawing.Color.Gray
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 0
        Me.LineShape1.X2 = 667
        Me.LineShape1.Y1 = 59
        Me.LineShape1.Y2 = 59
        '
        'ilImage
        '
        Me.ilImage.ImageStream = CType(resources.GetObject("ilImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilImage.TransparentColor = System.Drawing.Color.Transparent
        Me.ilImage.Images.SetKeyName(0, "Benzer.ico")
        Me.ilImage.Images.SetKeyName(1, "Muadil.ico")
        Me.ilImage.Images.SetKeyName(2, "Uretici.ico")
        '
        'ttDokuman
        '
        Me.ttDokuman.IsBalloon = True
        Me.ttDokuman.OwnerDraw = True
        Me.ttDokuman.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttDokuman.ToolTipTitle = "İlaç Etiketi"
        '
        'frmIlarcAra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(893, 446)
        Me.ControlBox = False
        Me.Controls.Add(Me.scMain)
        Me.Name = "frmIlarcAra"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zirai İlaç Arama"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.scMain.Panel1.ResumeLayout(False)
        Me.scMain.Panel2.ResumeLayout(False)
        Me.scMain.Panel2.PerformLayout()
        Me.scMain.ResumeLayout(False)
        CType(Me.pbEtiket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgMuadil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsMuadil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsIlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblMuadil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents scMain As System.Windows.Forms.SplitContainer
    Private WithEvents dsIlac As System.Data.DataSet
    Private WithEvents bsMuadil As System.Windows.Forms.BindingSource
    Friend WithEvents lblIlacAdi As System.Windows.Forms.Label
    Friend WithEvents lblAktifMadde As System.Windows.Forms.Label
    Private WithEvents ilImage As System.Windows.Forms.ImageList
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGrubu As System.Windows.Forms.Label
    Friend WithEvents lblBenzer As System.Windows.Forms.Label
    Friend WithEvents lblSolIlac As System.Windows.Forms.Label
    Private WithEvents ilTree As System.Windows.Forms.ImageList
    Private WithEvents tvBilgi As System.Windows.Forms.TreeView
    Private WithEvents tblMuadil As System.Data.DataTable
    Private WithEvents DataColumn2 As System.Data.DataColumn
    Private WithEvents DataColumn3 As System.Data.DataColumn
    Private WithEvents DataColumn4 As System.Data.DataColumn
    Private WithEvents DataColumn5 As System.Data.DataColumn
    Private WithEvents DataColumn6 As System.Data.DataColumn
    Private WithEvents DataColumn10 As System.Data.DataColumn
    Private WithEvents dgMuadil As System.Windows.Forms.DataGridView
    Friend WithEvents lblRuhsat As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents pbBar As System.Windows.Forms.ProgressBar
    Private WithEvents lblTipi As System.Windows.Forms.Label
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents lblKimya As System.Windows.Forms.Label
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents lblIlacSayac As System.Windows.Forms.Label
    Friend WithEvents lblFormulasyonu As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cYasak As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents cAdi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFirma As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents cEtkiliMadde As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents cFormulasyon As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents cMaddeMiktari As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIlacID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEtkiSekli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEkle As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents llEtiket As System.Windows.Forms.LinkLabel
    Private WithEvents ttDokuman As System.Windows.Forms.ToolTip
    Friend WithEvents pbEtiket As System.Windows.Forms.PictureBox
    Private WithEvents lblExpired As System.Windows.Forms.Label

End Class
