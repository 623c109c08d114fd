Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.tsMain = New System.Windows.Forms.ToolStrip
        Me.tsbUreticiSec = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmReceteYazdir = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmReceteRaporu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbGorusler = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbBilgiGonder = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbHakkinda = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsddDokumanlar = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmBag = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmKayisi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmTuruncgil = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmCilek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmDomates = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmElma = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmSeftali = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmKiraz = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmArmut = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmErik = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmBiber = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmPatlican = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmKabak = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmKavun = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmHiyar = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmLahana = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmPatates = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmSogan = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbYardim = New System.Windows.Forms.ToolStripButton
        Me.pnMain = New System.Windows.Forms.Panel
        Me.tcMain = New System.Windows.Forms.TabControl
        Me.tpIlac = New System.Windows.Forms.TabPage
        Me.cbMaddeMiktari = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblIlacSayac = New System.Windows.Forms.Label
        Me.btnAktifMadde = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.dgListe = New System.Windows.Forms.DataGridView
        Me.cIlacID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsIlac = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsIlac = New System.Data.DataSet
        Me.tblIlac = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.tblZararli = New System.Data.DataTable
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.tblBitki = New System.Data.DataTable
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.tblFirma = New System.Data.DataTable
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.tblGrubu = New System.Data.DataTable
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.tblReceteUst = New System.Data.DataTable
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DataColumn25 = New System.Data.DataColumn
        Me.DataColumn32 = New System.Data.DataColumn
        Me.DataColumn33 = New System.Data.DataColumn
        Me.DataColumn34 = New System.Data.DataColumn
        Me.DataColumn36 = New System.Data.DataColumn
        Me.tblReceteAlt = New System.Data.DataTable
        Me.DataColumn26 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.DataColumn28 = New System.Data.DataColumn
        Me.DataColumn29 = New System.Data.DataColumn
        Me.DataColumn30 = New System.Data.DataColumn
        Me.DataColumn31 = New System.Data.DataColumn
        Me.DataColumn35 = New System.Data.DataColumn
        Me.cbGrubu = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbBitkiTuru = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAktifMadde = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbFirma = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtIlacAdi = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tpZararli = New System.Windows.Forms.TabPage
        Me.cbMaddeMiktari2 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblZararliSayac = New System.Windows.Forms.Label
        Me.btnLatince = New System.Windows.Forms.Button
        Me.txtLatince = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnAktifMadde2 = New System.Windows.Forms.Button
        Me.txtAktifMadde2 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.dgZararli = New System.Windows.Forms.DataGridView
        Me.HastalikBilgiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cHastalik = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cBitki = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsZararli = New System.Windows.Forms.BindingSource(Me.components)
        Me.cbGrubu2 = New System.Windows.Forms.ComboBox
        Me.dsListe = New System.Data.DataSet
        Me.tblBitki2 = New System.Data.DataTable
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.tblFirma2 = New System.Data.DataTable
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.tblGrubu2 = New System.Data.DataTable
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbBitkiTuru2 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbFirma2 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtZararli = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.ilImage = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrInitalize = New System.Windows.Forms.Timer(Me.components)
        Me.msMenu = New System.Windows.Forms.MenuStrip
        Me.DosyaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.İlaçBilgisindenAraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZararlıBilgisindenAraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GörüşVeÖnerilerinizToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmResimveBilgi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmCheckUpdates = New System.Windows.Forms.ToolStripMenuItem
        Me.ReçeteYazdırToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FirmaVeYetkiBilgilerimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.YedekleYedektenGeriYükleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YedektenGeriYükleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ProgramdanÇıkışToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PencerelerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YardımToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LisansNumarasıKayıdıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LisansSatınAlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CalvaTia2009HakkındaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ssMain = New System.Windows.Forms.StatusStrip
        Me.tssVersion = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssDatabase = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssKurum = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssLisans = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspLisans = New System.Windows.Forms.ToolStripProgressBar
        Me.tmrWebUyelik = New System.Windows.Forms.Timer(Me.components)
        Me.tsMain.SuspendLayout()
        Me.pnMain.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.tpIlac.SuspendLayout()
        CType(Me.dgListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsIlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsIlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblIlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblZararli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblBitki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblGrubu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblReceteUst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblReceteAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpZararli.SuspendLayout()
        CType(Me.dgZararli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsZararli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblBitki2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblFirma2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblGrubu2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msMenu.SuspendLayout()
        Me.ssMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsMain
        '
        Me.tsMain.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbUreticiSec, Me.ToolStripSeparator8, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.tsbGorusler, Me.ToolStripSeparator2, Me.tsbBilgiGonder, Me.ToolStripSeparator4, Me.ToolStripButton2, Me.ToolStripSeparator5, Me.ToolStripButton1, Me.ToolStripSeparator6, Me.tsbHakkinda, Me.ToolStripSeparator7, Me.tsddDokumanlar, Me.ToolStripSeparator10, Me.tsbYardim})
        Me.tsMain.Location = New System.Drawing.Point(0, 24)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(1020, 54)
        Me.tsMain.TabIndex = 2
        Me.tsMain.Text = "ToolStrip1"
        '
        'tsbUreticiSec
        '
        Me.tsbUreticiSec.Image = Global.CalvaTia.My.Resources.Resources.PropertiesHH
        Me.tsbUreticiSec.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbUreticiSec.Name = "tsbUreticiSec"
        Me.tsbUreticiSec.Size = New System.Drawing.Size(76, 51)
        Me.tsbUreticiSec.Text = "Üretici Seçin"
        Me.tsbUreticiSec.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbUreticiSec.ToolTipText = "Reçetenizi Yazdırın"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 54)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmReceteYazdir, Me.tsmReceteRaporu})
        Me.ToolStripDropDownButton1.Image = Global.CalvaTia.My.Resources.Resources.Recete32
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(134, 51)
        Me.ToolStripDropDownButton1.Text = "Reçete İşlemleri"
        '
        'tsmReceteYazdir
        '
        Me.tsmReceteYazdir.Image = Global.CalvaTia.My.Resources.Resources.Recete32
        Me.tsmReceteYazdir.Name = "tsmReceteYazdir"
        Me.tsmReceteYazdir.Size = New System.Drawing.Size(168, 22)
        Me.tsmReceteYazdir.Text = "Reçete Yazdır"
        '
        'tsmReceteRaporu
        '
        Me.tsmReceteRaporu.Image = Global.CalvaTia.My.Resources.Resources.SaveHH
        Me.tsmReceteRaporu.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsmReceteRaporu.Name = "tsmReceteRaporu"
        Me.tsmReceteRaporu.Size = New System.Drawing.Size(168, 22)
        Me.tsmReceteRaporu.Text = "Yazılmış Reçeteler"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 54)
        '
        'tsbGorusler
        '
        Me.tsbGorusler.Image = Global.CalvaTia.My.Resources.Resources.mail32
        Me.tsbGorusler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGorusler.Name = "tsbGorusler"
        Me.tsbGorusler.Size = New System.Drawing.Size(120, 51)
        Me.tsbGorusler.Text = "Görüş ve Önerileriniz"
        Me.tsbGorusler.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbGorusler.ToolTipText = "Görüş ve Önerilerinizi Bize Bildirin"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 54)
        '
        'tsbBilgiGonder
        '
        Me.tsbBilgiGonder.Image = Global.CalvaTia.My.Resources.Resources.NewClassModuleHH
        Me.tsbBilgiGonder.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbBilgiGonder.Name = "tsbBilgiGonder"
        Me.tsbBilgiGonder.Size = New System.Drawing.Size(80, 51)
        Me.tsbBilgiGonder.Text = "Bilgi Paylaşın"
        Me.tsbBilgiGonder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbBilgiGonder.ToolTipText = "Resim ve Bilgilerinizi Gönderin Programa Ekleyelim"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 54)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = Global.CalvaTia.My.Resources.Resources.internetconnection
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(109, 51)
        Me.ToolStripButton2.Text = "Programı Güncelle"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton2.ToolTipText = "CalvaTia © 2013 Yazılımı Programını Güncelle"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 54)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = Global.CalvaTia.My.Resources.Resources.Settings
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(91, 51)
        Me.ToolStripButton1.Text = "Sürüm Geçmişi"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "Sürüm Geçmişi"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 54)
        '
        'tsbHakkinda
        '
        Me.tsbHakkinda.Image = Global.CalvaTia.My.Resources.Resources.CSMedia32
        Me.tsbHakkinda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHakkinda.Name = "tsbHakkinda"
        Me.tsbHakkinda.Size = New System.Drawing.Size(110, 51)
        Me.tsbHakkinda.Text = "Program Hakkında"
        Me.tsbHakkinda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbHakkinda.ToolTipText = "CalvaTia © 2013 Yazılımı Hakkında"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 54)
        '
        'tsddDokumanlar
        '
        Me.tsddDokumanlar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmBag, Me.tsmKayisi, Me.tsmTuruncgil, Me.tsmCilek, Me.tsmDomates, Me.tsmElma, Me.tsmSeftali, Me.tsmKiraz, Me.tsmArmut, Me.tsmErik, Me.tsmBiber, Me.tsmPatlican, Me.tsmKabak, Me.tsmKavun, Me.tsmHiyar, Me.tsmLahana, Me.tsmPatates, Me.tsmSogan})
        Me.tsddDokumanlar.Image = Global.CalvaTia.My.Resources.Resources.Move
        Me.tsddDokumanlar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddDokumanlar.Name = "tsddDokumanlar"
        Me.tsddDokumanlar.Size = New System.Drawing.Size(123, 51)
        Me.tsddDokumanlar.Text = "Online Dökümanlar"
        Me.tsddDokumanlar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmBag
        '
        Me.tsmBag.Image = Global.CalvaTia.My.Resources.Resources.bag32
        Me.tsmBag.Name = "tsmBag"
        Me.tsmBag.Size = New System.Drawing.Size(258, 22)
        Me.tsmBag.Tag = "http://www.docs.example/downloads/CalvaTia/documents/bag_hastaliklari.pdf"
        Me.tsmBag.Text = "Bağ Hastalık ve Zararlıları"
        '
        'tsmKayisi
        '
        Me.tsmKayisi.Image = Global.CalvaTia.My.Resources.Resources.seftali256
        Me.tsmKayisi.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsmKayisi.Name = "tsmKayisi"
        Me.tsmKayisi.Size = New System.Drawing.Size(258, 22)
        Me.tsmKayisi.Tag = "http://www.docs.example/downloads/CalvaTia/documents/kayisi_hastaliklari.pdf"
        Me.tsmKayisi.Text = "Kayısı Hastalık ve Zararlıları"
        '
        'tsmTuruncgil
        '
        Me.tsmTuruncgil.Image = Global.CalvaTia.My.Resources.Resources.portakal32
        Me.tsmTuruncgil.Name = "tsmTuruncgil"
        Me.tsmTuruncgil.Size = New System.Drawing.Size(258, 22)
        Me.tsmTuruncgil.Tag = "http://www.docs.example/downloads/CalvaTia/documents/turuncgil_hastaliklari.pdf"
        Me.tsmTuruncgil.Text = "Turunçgil Hastalık ve Zararlıları"
        '
        'tsmCilek
        '
        Me.tsmCilek.Image = Global.CalvaTia.My.Resources.Resources.cilek32
        Me.tsmCilek.Name = "tsmCilek"
        Me.tsmCilek.Size = New System.Drawing.Size(258, 22)
        Me.tsmCilek.Tag = "http://www.docs.example/downloads/CalvaTia/documents/cilek_hastaliklari.pdf"
        Me.tsmCilek.Text = "Çilek Hastalık ve Zararlıları"
        '
        'tsmDomates
        '
        Me.tsmDomates.Image = Global.CalvaTia.My.Resources.Resources.domates128
        Me.tsmDomates.Name = "tsmDomates"
        Me.tsmDomates.Size = New System.Drawing.Size(258, 22)
        Me.tsmDomates.Tag = "http://www.docs.example/downloads/CalvaTia/documents/domates_hastaliklari.pdf"
        Me.tsmDomates.Text = "Domates Hastalık ve Zararlılar"
        '
        'tsmElma
        '
        Me.tsmElma.Image = Global.CalvaTia.My.Resources.Resources.elma32
        Me.tsmElma.Name = "tsmElma"
        Me.tsmElma.Size = New System.Drawing.Size(258, 22)
        Me.tsmElma.Tag = "http://www.docs.example/downloads/CalvaTia/documents/elma_hastaliklari.pdf"
        Me.tsmElma.Text = "Elma Hastalık ve Zararlıları"
        '
        'tsmSeftali
        '
        Me.tsmSeftali.Image = Global.CalvaTia.My.Resources.Resources.seftali32
        Me.tsmSeftali.Name = "tsmSeftali"
        Me.tsmSeftali.Size = New System.Drawing.Size(258, 22)
        Me.tsmSeftali.Tag = "http://www.docs.example/downloads/CalvaTia/documents/seftali_nektarin_hastaliklari.pdf"
        Me.tsmSeftali.Text = "Şeftali Hastalık ve Zararlıları"
        '
        'tsmKiraz
        '
        Me.tsmKiraz.Image = Global.CalvaTia.My.Resources.Resources.kiraz32
        Me.tsmKiraz.Name = "tsmKiraz"
        Me.tsmKiraz.Size = New System.Drawing.Size(258, 22)
        Me.tsmKiraz.Tag = "http://www.docs.example/downloads/CalvaTia/documents/kiraz_visne_hastaliklari.pdf"
        Me.tsmKiraz.Text = "Kiraz Hastalık ve Zararlıları"
        '
        'tsmArmut
        '
        Me.tsmArmut.Image = Global.CalvaTia.My.Resources.Resources.armut128
        Me.tsmArmut.Name = "tsmArmut"
        Me.tsmArmut.Size = New System.Drawing.Size(258, 22)
        Me.tsmArmut.Tag = "http://www.docs.example/downloads/CalvaTia/documents/armut_hastaliklari.pdf"
        Me.tsmArmut.Text = "Armut Hastalık ve Zararlıları"
        '
        'tsmErik
        '
        Me.tsmErik.Image = Global.CalvaTia.My.Resources.Resources.erik128
        Me.tsmErik.Name = "tsmErik"
        Me.tsmErik.Size = New System.Drawing.Size(258, 22)
        Me.tsmErik.Tag = "http://www.docs.example/downloads/CalvaTia/documents/erik_hastaliklari.pdf"
        Me.tsmErik.Text = "Erik Hastalık ve Zararlıları"
        '
        'tsmBiber
        '
        Me.tsmBiber.Image = Global.CalvaTia.My.Resources.Resources.biber32
        Me.tsmBiber.Name = "tsmBiber"
        Me.tsmBiber.Size = New System.Drawing.Size(258, 22)
        Me.tsmBiber.Tag = "http://www.docs.example/downloads/CalvaTia/documents/biber_hastaliklari.pdf"
        Me.tsmBiber.Text = "Biber Hastalık ve Zararlıları"
        '
        'tsmPatlican
        '
        Me.tsmPatlican.Image = Global.CalvaTia.My.Resources.Resources.patlıcan100
        Me.tsmPatlican.Name = "tsmPatlican"
        Me.tsmPatlican.Size = New System.Drawing.Size(258, 22)
        Me.tsmPatlican.Tag = "http://www.docs.example/downloads/CalvaTia/documents/patlican_hastaliklari.pdf"
        Me.tsmPatlican.Text = "Patlıcan Hastalık ve Zararlıları"
        '
        'tsmKabak
        '
        Me.tsmKabak.Image = Global.CalvaTia.My.Resources.Resources.kabak32
        Me.tsmKabak.Name = "tsmKabak"
        Me.tsmKabak.Size = New System.Drawing.Size(258, 22)
        Me.tsmKabak.Tag = "http://www.docs.example/downloads/CalvaTia/documents/kabak_hastaliklari.pdf"
        Me.tsmKabak.Text = "Kabak Hastalık ve Zararlıları"
        '
        'tsmKavun
        '
        Me.tsmKavun.Image = Global.CalvaTia.My.Resources.Resources.karpuz32
        Me.tsmKavun.Name = "tsmKavun"
        Me.tsmKavun.Size = New System.Drawing.Size(258, 22)
        Me.tsmKavun.Tag = "http://www.docs.example/downloads/CalvaTia/documents/kavun_karpuz_hastaliklari.pdf"
        Me.tsmKavun.Text = "Kavun Karpuz Hastalık ve Zararlıları"
        '
        'tsmHiyar
        '
        Me.tsmHiyar.Image = Global.CalvaTia.My.Resources.Resources.salatalik128
        Me.tsmHiyar.Name = "tsmHiyar"
        Me.tsmHiyar.Size = New System.Drawing.Size(258, 22)
        Me.tsmHiyar.Tag = "http://www.docs.example/downloads/CalvaTia/documents/hiyar_hastaliklari.pdf"
        Me.tsmHiyar.Text = "Hıyar Hastalık ve Zararlıları"
        '
        'tsmLahana
        '
        Me.tsmLahana.Image = Global.CalvaTia.My.Resources.Resources.lahana
        Me.tsmLahana.Name = "tsmLahana"
        Me.tsmLahana.Size = New System.Drawing.Size(258, 22)
        Me.tsmLahana.Tag = "http://www.docs.example/downloads/CalvaTia/documents/lahanagiller_hastaliklari.pdf"
        Me.tsmLahana.Text = "Lahana Hastalık ve Zararlıları"
        '
        'tsmPatates
        '
        Me.tsmPatates.Image = Global.CalvaTia.My.Resources.Resources.patates
        Me.tsmPatates.Name = "tsmPatates"
        Me.tsmPatates.Size = New System.Drawing.Size(258, 22)
        Me.tsmPatates.Tag = "http://www.docs.example/downloads/CalvaTia/documents/patates_hastaliklari.pdf"
        Me.tsmPatates.Text = "Patates Hastalık ve Zararlıları"
        '
        'tsmSogan
        '
        Me.tsmSogan.Image = Global.CalvaTia.My.Resources.Resources.sogan1
        Me.tsmSogan.Name = "tsmSogan"
        Me.tsmSogan.Size = New System.Drawing.Size(258, 22)
        Me.tsmSogan.Tag = "http://www.docs.example/downloads/CalvaTia/documents/sogan_sarimsak_hastaliklari.pdf"
        Me.tsmSogan.Text = "Soğan Hastalık ve Zararlıları"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 54)
        '
        'tsbYardim
        '
        Me.tsbYardim.Image = Global.CalvaTia.My.Resources.Resources.help
        Me.tsbYardim.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbYardim.Name = "tsbYardim"
        Me.tsbYardim.Size = New System.Drawing.Size(61, 51)
        Me.tsbYardim.Tag = "Yardım"
        Me.tsbYardim.Text = "  Yardım  "
        Me.tsbYardim.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.tcMain)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnMain.Location = New System.Drawing.Point(0, 78)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(213, 329)
        Me.pnMain.TabIndex = 3
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpIlac)
        Me.tcMain.Controls.Add(Me.tpZararli)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.HotTrack = True
        Me.tcMain.ImageList = Me.ilImage
        Me.tcMain.Location = New System.Drawing.Point(0, 0)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(213, 329)
        Me.tcMain.TabIndex = 0
        '
        'tpIlac
        '
        Me.tpIlac.BackColor = System.Drawing.Color.Transparent
        Me.tpIlac.Controls.Add(Me.cbMaddeMiktari)
        Me.tpIlac.Controls.Add(Me.Label14)
        Me.tpIlac.Controls.Add(Me.lblIlacSayac)
        Me.tpIlac.Controls.Add(Me.btnAktifMadde)
        Me.tpIlac.Controls.Add(Me.Label6)
        Me.tpIlac.Controls.Add(Me.dgListe)
        Me.tpIlac.Controls.Add(Me.cbGrubu)
        Me.tpIlac.Controls.Add(Me.Label5)
        Me.tpIlac.Controls.Add(Me.cbBitkiTuru)
        Me.tpIlac.Controls.Add(Me.Label4)
        Me.tpIlac.Controls.Add(Me.txtAktifMadde)
        Me.tpIlac.Controls.Add(Me.Label3)
        Me.tpIlac.Controls.Add(Me.cbFirma)
        Me.tpIlac.Controls.Add(Me.Label2)
        Me.tpIlac.Controls.Add(Me.txtIlacAdi)
        Me.tpIlac.Controls.Add(Me.Label1)
        Me.tpIlac.ImageKey = "pill32.ico"
        Me.tpIlac.Location = New System.Drawing.Point(4, 39)
        Me.tpIlac.Name = "tpIlac"
        Me.tpIlac.Padding = New System.Windows.Forms.Padding(3)
        Me.tpIlac.Size = New System.Drawing.Size(205, 286)
        Me.tpIlac.TabIndex = 0
        Me.tpIlac.Text = "İlaçtan Ara"
        Me.tpIlac.UseVisualStyleBackColor = True
        '
        'cbMaddeMiktari
        '
        Me.cbMaddeMiktari.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbMaddeMiktari.DisplayMember = "tblBitki.BitkiID"
        Me.cbMaddeMiktari.DropDownWidth = 250
        Me.cbMaddeMiktari.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cbMaddeMiktari.FormattingEnabled = True
        Me.cbMaddeMiktari.Location = New System.Drawing.Point(70, 58)
        Me.cbMaddeMiktari.MaxDropDownItems = 30
        Me.cbMaddeMiktari.Name = "cbMaddeMiktari"
        Me.cbMaddeMiktari.Size = New System.Drawing.Size(130, 22)
        Me.cbMaddeMiktari.TabIndex = 6
        Me.cbMaddeMiktari.ValueMember = "tblBitki.BitkiID"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.Location = New System.Drawing.Point(-1, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 14)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Madde Miktrı:"
        '
        'lblIlacSayac
        '
        Me.lblIlacSayac.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIlacSayac.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblIlacSayac.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblIlacSayac.ForeColor = System.Drawing.Color.White
        Me.lblIlacSayac.Location = New System.Drawing.Point(4, 259)
        Me.lblIlacSayac.MinimumSize = New System.Drawing.Size(0, 22)
        Me.lblIlacSayac.Name = "lblIlacSayac"
        Me.lblIlacSayac.Size = New System.Drawing.Size(196, 22)
        Me.lblIlacSayac.TabIndex = 15
        Me.lblIlacSayac.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAktifMadde
        '
        Me.btnAktifMadde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAktifMadde.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAktifMadde.Image = Global.CalvaTia.My.Resources.Resources.search16
        Me.btnAktifMadde.Location = New System.Drawing.Point(171, 30)
        Me.btnAktifMadde.Name = "btnAktifMadde"
        Me.btnAktifMadde.Size = New System.Drawing.Size(29, 23)
        Me.btnAktifMadde.TabIndex = 4
        Me.btnAktifMadde.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(4, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(196, 22)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "İlaç Listesi"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgListe
        '
        Me.dgListe.AllowUserToAddRows = False
        Me.dgListe.AllowUserToDeleteRows = False
        Me.dgListe.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.dgListe.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgListe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgListe.AutoGenerateColumns = False
        Me.dgListe.BackgroundColor = System.Drawing.Color.White
        Me.dgListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgListe.ColumnHeadersVisible = False
        Me.dgListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cIlacID, Me.AdiDataGridViewTextBoxColumn})
        Me.dgListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgListe.DataSource = Me.bsIlac
        Me.dgListe.Location = New System.Drawing.Point(4, 190)
        Me.dgListe.Name = "dgListe"
        Me.dgListe.ReadOnly = True
        Me.dgListe.RowHeadersVisible = False
        Me.dgListe.Size = New System.Drawing.Size(196, 66)
        Me.dgListe.TabIndex = 14
        '
        'cIlacID
        '
        Me.cIlacID.DataPropertyName = "IlacID"
        Me.cIlacID.HeaderText = "Barkodu"
        Me.cIlacID.Name = "cIlacID"
        Me.cIlacID.ReadOnly = True
        Me.cIlacID.Visible = False
        '
        'AdiDataGridViewTextBoxColumn
        '
        Me.AdiDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AdiDataGridViewTextBoxColumn.DataPropertyName = "Adi"
        Me.AdiDataGridViewTextBoxColumn.HeaderText = "Adi"
        Me.AdiDataGridViewTextBoxColumn.Name = "AdiDataGridViewTextBoxColumn"
        Me.AdiDataGridViewTextBoxColumn.ReadOnly = True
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
        Me.dsIlac.Tables.AddRange(New System.Data.DataTable() {Me.tblIlac, Me.tblZararli, Me.tblBitki, Me.tblFirma, Me.tblGrubu, Me.tblReceteUst, Me.tblReceteAlt})
        '
        'tblIlac
        '
        Me.tblIlac.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.tblIlac.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"IlacID"}, False)})
        Me.tblIlac.TableName = "tblIlac"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "IlacID"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Adi"
        '
        'tblZararli
        '
        Me.tblZararli.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn6, Me.DataColumn7, Me.DataColumn8})
        Me.tblZararli.TableName = "tblZararli"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "HastalikBilgi"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Hastalik"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Bitki"
        '
        'tblBitki
        '
        Me.tblBitki.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3, Me.DataColumn9})
        Me.tblBitki.TableName = "tblBitki"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Bitki"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "BitkiID"
        Me.DataColumn9.DataType = GetType(Short)
        '
        'tblFirma
        '
        Me.tblFirma.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4, Me.DataColumn10})
        Me.tblFirma.TableName = "tblFirma"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Firma"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "FirmaID"
        Me.DataColumn10.DataType = GetType(Short)
        '
        'tblGrubu
        '
        Me.tblGrubu.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5, Me.DataColumn11})
        Me.tblGrubu.TableName = "tblGrubu"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Grubu"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "GrubuID"
        Me.DataColumn11.DataType = GetType(Short)
        '
        'tblReceteUst
        '
        Me.tblReceteUst.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34, Me.DataColumn36})
        Me.tblReceteUst.TableName = "tblReceteUst"
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Tarih"
        Me.DataColumn18.DataType = GetType(Date)
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "KimlikNo"
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "AdiSoyadi"
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "Ilce"
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "Mahalle"
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "Bitki"
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "Hastalik"
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "Il"
        '
        'DataColumn32
        '
        Me.DataColumn32.ColumnName = "Aciklama"
        '
        'DataColumn33
        '
        Me.DataColumn33.ColumnName = "UreticiNo"
        Me.DataColumn33.DataType = GetType(Integer)
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "AraziMiktari"
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "Telefon"
        '
        'tblReceteAlt
        '
        Me.tblReceteAlt.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn26, Me.DataColumn27, Me.DataColumn28, Me.DataColumn29, Me.DataColumn30, Me.DataColumn31, Me.DataColumn35})
        Me.tblReceteAlt.TableName = "tblReceteAlt"
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "EtkiliMadde"
        '
        'DataColumn27
        '
        Me.DataColumn27.ColumnName = "MaddeMiktari"
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "Formulasyon"
        '
        'DataColumn29
        '
        Me.DataColumn29.ColumnName = "KullanimDozu"
        '
        'DataColumn30
        '
        Me.DataColumn30.ColumnName = "Uygulama"
        '
        'DataColumn31
        '
        Me.DataColumn31.ColumnName = "Toplam"
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "Hasat"
        '
        'cbGrubu
        '
        Me.cbGrubu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbGrubu.DataSource = Me.tblGrubu
        Me.cbGrubu.DisplayMember = "Grubu"
        Me.cbGrubu.DropDownWidth = 200
        Me.cbGrubu.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cbGrubu.FormattingEnabled = True
        Me.cbGrubu.Location = New System.Drawing.Point(70, 140)
        Me.cbGrubu.MaxDropDownItems = 30
        Me.cbGrubu.Name = "cbGrubu"
        Me.cbGrubu.Size = New System.Drawing.Size(129, 22)
        Me.cbGrubu.TabIndex = 12
        Me.cbGrubu.ValueMember = "GrubuID"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(-1, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 14)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Grubu:"
        '
        'cbBitkiTuru
        '
        Me.cbBitkiTuru.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbBitkiTuru.DataSource = Me.tblBitki
        Me.cbBitkiTuru.DisplayMember = "Bitki"
        Me.cbBitkiTuru.DropDownWidth = 250
        Me.cbBitkiTuru.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cbBitkiTuru.FormattingEnabled = True
        Me.cbBitkiTuru.Location = New System.Drawing.Point(70, 86)
        Me.cbBitkiTuru.MaxDropDownItems = 30
        Me.cbBitkiTuru.Name = "cbBitkiTuru"
        Me.cbBitkiTuru.Size = New System.Drawing.Size(130, 22)
        Me.cbBitkiTuru.TabIndex = 8
        Me.cbBitkiTuru.ValueMember = "BitkiID"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(-1, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 14)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Bitki Türü:"
        '
        'txtAktifMadde
        '
        Me.txtAktifMadde.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAktifMadde.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtAktifMadde.Location = New System.Drawing.Point(70, 32)
        Me.txtAktifMadde.Name = "txtAktifMadde"
        Me.txtAktifMadde.Size = New System.Drawing.Size(95, 20)
        Me.txtAktifMadde.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(-1, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Aktif Madde:"
        '
        'cbFirma
        '
        Me.cbFirma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbFirma.DataSource = Me.tblFirma
        Me.cbFirma.DisplayMember = "Firma"
        Me.cbFirma.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cbFirma.FormattingEnabled = True
        Me.cbFirma.Location = New System.Drawing.Point(70, 113)
        Me.cbFirma.MaxDropDownItems = 30
        Me.cbFirma.Name = "cbFirma"
        Me.cbFirma.Size = New System.Drawing.Size(130, 22)
        Me.cbFirma.TabIndex = 10
        Me.cbFirma.ValueMember = "FirmaID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(-1, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 14)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Üretici Firma:"
        '
        'txtIlacAdi
        '
        Me.txtIlacAdi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIlacAdi.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtIlacAdi.Location = New System.Drawing.Point(70, 6)
        Me.txtIlacAdi.Name = "txtIlacAdi"
        Me.txtIlacAdi.Size = New System.Drawing.Size(129, 20)
        Me.txtIlacAdi.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(-1, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "İlaç Adı:"
        '
        'tpZararli
        '
        Me.tpZararli.BackColor = System.Drawing.Color.Transparent
        Me.tpZararli.Controls.Add(Me.cbMaddeMiktari2)
        Me.tpZararli.Controls.Add(Me.Label15)
        Me.tpZararli.Controls.Add(Me.lblZararliSayac)
        Me.tpZararli.Controls.Add(Me.btnLatince)
        Me.tpZararli.Controls.Add(Me.txtLatince)
        Me.tpZararli.Controls.Add(Me.Label13)
        Me.tpZararli.Controls.Add(Me.btnAktifMadde2)
        Me.tpZararli.Controls.Add(Me.txtAktifMadde2)
        Me.tpZararli.Controls.Add(Me.Label10)
        Me.tpZararli.Controls.Add(Me.Label7)
        Me.tpZararli.Controls.Add(Me.dgZararli)
        Me.tpZararli.Controls.Add(Me.cbGrubu2)
        Me.tpZararli.Controls.Add(Me.Label8)
        Me.tpZararli.Controls.Add(Me.cbBitkiTuru2)
        Me.tpZararli.Controls.Add(Me.Label9)
        Me.tpZararli.Controls.Add(Me.cbFirma2)
        Me.tpZararli.Controls.Add(Me.Label11)
        Me.tpZararli.Controls.Add(Me.txtZararli)
        Me.tpZararli.Controls.Add(Me.Label12)
        Me.tpZararli.ImageKey = "Zararli32.ico"
        Me.tpZararli.Location = New System.Drawing.Point(4, 39)
        Me.tpZararli.Name = "tpZararli"
        Me.tpZararli.Padding = New System.Windows.Forms.Padding(3)
        Me.tpZararli.Size = New System.Drawing.Size(205, 286)
        Me.tpZararli.TabIndex = 1
        Me.tpZararli.Text = "Has/Zar Ara"
        Me.tpZararli.UseVisualStyleBackColor = True
        '
        'cbMaddeMiktari2
        '
        Me.cbMaddeMiktari2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbMaddeMiktari2.DisplayMember = "tblBitki.BitkiID"
        Me.cbMaddeMiktari2.DropDownWidth = 250
        Me.cbMaddeMiktari2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cbMaddeMiktari2.FormattingEnabled = True
        Me.cbMaddeMiktari2.Location = New System.Drawing.Point(72, 85)
        Me.cbMaddeMiktari2.MaxDropDownItems = 30
        Me.cbMaddeMiktari2.Name = "cbMaddeMiktari2"
        Me.cbMaddeMiktari2.Size = New System.Drawing.Size(127, 22)
        Me.cbMaddeMiktari2.TabIndex = 8
        Me.cbMaddeMiktari2.ValueMember = "tblBitki.BitkiID"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.Location = New System.Drawing.Point(1, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 14)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Madde Miktrı:"
        '
        'lblZararliSayac
        '
        Me.lblZararliSayac.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblZararliSayac.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblZararliSayac.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblZararliSayac.ForeColor = System.Drawing.Color.White
        Me.lblZararliSayac.Location = New System.Drawing.Point(6, 259)
        Me.lblZararliSayac.Name = "lblZararliSayac"
        Me.lblZararliSayac.Size = New System.Drawing.Size(193, 22)
        Me.lblZararliSayac.TabIndex = 18
        Me.lblZararliSayac.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLatince
        '
        Me.btnLatince.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLatince.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnLatince.Image = Global.CalvaTia.My.Resources.Resources.search16
        Me.btnLatince.Location = New System.Drawing.Point(170, 166)
        Me.btnLatince.Name = "btnLatince"
        Me.btnLatince.Size = New System.Drawing.Size(29, 23)
        Me.btnLatince.TabIndex = 15
        Me.btnLatince.UseVisualStyleBackColor = True
        '
        'txtLatince
        '
        Me.txtLatince.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLatince.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtLatince.Location = New System.Drawing.Point(72, 168)
        Me.txtLatince.Name = "txtLatince"
        Me.txtLatince.Size = New System.Drawing.Size(92, 20)
        Me.txtLatince.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.Location = New System.Drawing.Point(1, 171)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 14)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Latince Hast."
        '
        'btnAktifMadde2
        '
        Me.btnAktifMadde2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAktifMadde2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAktifMadde2.Image = Global.CalvaTia.My.Resources.Resources.search16
        Me.btnAktifMadde2.Location = New System.Drawing.Point(170, 57)
        Me.btnAktifMadde2.Name = "btnAktifMadde2"
        Me.btnAktifMadde2.Size = New System.Drawing.Size(29, 23)
        Me.btnAktifMadde2.TabIndex = 6
        Me.btnAktifMadde2.UseVisualStyleBackColor = True
        '
        'txtAktifMadde2
        '
        Me.txtAktifMadde2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAktifMadde2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtAktifMadde2.Location = New System.Drawing.Point(72, 59)
        Me.txtAktifMadde2.Name = "txtAktifMadde2"
        Me.txtAktifMadde2.Size = New System.Drawing.Size(92, 20)
        Me.txtAktifMadde2.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(1, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 14)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Aktif Madde:"
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(6, 197)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(193, 22)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Zararlılar Listesi"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgZararli
        '
        Me.dgZararli.AllowUserToAddRows = False
        Me.dgZararli.AllowUserToDeleteRows = False
        Me.dgZararli.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.dgZararli.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgZararli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgZararli.AutoGenerateColumns = False
        Me.dgZararli.BackgroundColor = System.Drawing.Color.White
        Me.dgZararli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgZararli.ColumnHeadersVisible = False
        Me.dgZararli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HastalikBilgiDataGridViewTextBoxColumn, Me.cHastalik, Me.cBitki})
        Me.dgZararli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgZararli.DataSource = Me.bsZararli
        Me.dgZararli.Location = New System.Drawing.Point(6, 222)
        Me.dgZararli.Name = "dgZararli"
        Me.dgZararli.ReadOnly = True
        Me.dgZararli.RowHeadersVisible = False
        Me.dgZararli.Size = New System.Drawing.Size(193, 34)
        Me.dgZararli.TabIndex = 17
        '
        'HastalikBilgiDataGridViewTextBoxColumn
        '
        Me.HastalikBilgiDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.HastalikBilgiDataGridViewTextBoxColumn.DataPropertyName = "HastalikBilgi"
        Me.HastalikBilgiDataGridViewTextBoxColumn.HeaderText = "HastalikBilgi"
        Me.HastalikBilgiDataGridViewTextBoxColumn.Name = "HastalikBilgiDataGridViewTextBoxColumn"
        Me.HastalikBilgiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'cHastalik
        '
        Me.cHastalik.DataPropertyName = "Hastalik"
        Me.cHastalik.HeaderText = "Hastalik"
        Me.cHastalik.Name = "cHastalik"
        Me.cHastalik.ReadOnly = True
        Me.cHastalik.Visible = False
        '
        'cBitki
        '
        Me.cBitki.DataPropertyName = "Bitki"
        Me.cBitki.HeaderText = "Bitki"
        Me.cBitki.Name = "cBitki"
        Me.cBitki.ReadOnly = True
        Me.cBitki.Visible = False
        '
        'bsZararli
        '
        Me.bsZararli.AllowNew = False
        Me.bsZararli.DataSource = Me.dsIlac
        Me.bsZararli.DataMember = "tblZararli"
        '
        'cbGrubu2
        '
        Me.cbGrubu2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbGrubu2.DataSource = Me.tblGrubu2
        Me.cbGrubu2.DisplayMember = "Grubu"
        Me.cbGrubu2.DropDownWidth = 200
        Me.cbGrubu2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cbGrubu2.FormattingEnabled = True
        Me.cbGrubu2.Location = New System.Drawing.Point(72, 140)
        Me.cbGrubu2.MaxDropDownItems = 30
        Me.cbGrubu2.Name = "cbGrubu2"
        Me.cbGrubu2.Size = New System.Drawing.Size(127, 22)
        Me.cbGrubu2.TabIndex = 12
        Me.cbGrubu2.ValueMember = "GrubuID"
        '
        'dsListe
        '
        Me.dsListe.DataSetName = "NewDataSet"
        Me.dsListe.Tables.AddRange(New System.Data.DataTable() {Me.tblBitki2, Me.tblFirma2, Me.tblGrubu2})
        '
        'tblBitki2
        '
        Me.tblBitki2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn12, Me.DataColumn13})
        Me.tblBitki2.TableName = "tblBitki2"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "BitkiID"
        Me.DataColumn12.DataType = GetType(Short)
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "Bitki"
        '
        'tblFirma2
        '
        Me.tblFirma2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn14, Me.DataColumn15})
        Me.tblFirma2.TableName = "tblFirma2"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "FirmaID"
        Me.DataColumn14.DataType = GetType(Short)
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "Firma"
        '
        'tblGrubu2
        '
        Me.tblGrubu2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn16, Me.DataColumn17})
        Me.tblGrubu2.TableName = "tblGrubu2"
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "GrubuID"
        Me.DataColumn16.DataType = GetType(Short)
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "Grubu"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(1, 143)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 14)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Grubu:"
        '
        'cbBitkiTuru2
        '
        Me.cbBitkiTuru2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbBitkiTuru2.DataSource = Me.tblBitki2
        Me.cbBitkiTuru2.DisplayMember = "Bitki"
        Me.cbBitkiTuru2.DropDownWidth = 250
        Me.cbBitkiTuru2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cbBitkiTuru2.FormattingEnabled = True
        Me.cbBitkiTuru2.Location = New System.Drawing.Point(72, 32)
        Me.cbBitkiTuru2.MaxDropDownItems = 30
        Me.cbBitkiTuru2.Name = "cbBitkiTuru2"
        Me.cbBitkiTuru2.Size = New System.Drawing.Size(127, 22)
        Me.cbBitkiTuru2.TabIndex = 3
        Me.cbBitkiTuru2.ValueMember = "BitkiID"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(1, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 14)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Bitki Türü:"
        '
        'cbFirma2
        '
        Me.cbFirma2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbFirma2.DataSource = Me.tblFirma2
        Me.cbFirma2.DisplayMember = "Firma"
        Me.cbFirma2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cbFirma2.FormattingEnabled = True
        Me.cbFirma2.Location = New System.Drawing.Point(72, 113)
        Me.cbFirma2.MaxDropDownItems = 30
        Me.cbFirma2.Name = "cbFirma2"
        Me.cbFirma2.Size = New System.Drawing.Size(127, 22)
        Me.cbFirma2.TabIndex = 10
        Me.cbFirma2.ValueMember = "FirmaID"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(1, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 14)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Üretici Firma:"
        '
        'txtZararli
        '
        Me.txtZararli.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZararli.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtZararli.Location = New System.Drawing.Point(72, 6)
        Me.txtZararli.Name = "txtZararli"
        Me.txtZararli.Size = New System.Drawing.Size(124, 20)
        Me.txtZararli.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(1, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 14)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Zararlı Adı:"
        '
        'ilImage
        '
        Me.ilImage.ImageStream = CType(resources.GetObject("ilImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilImage.TransparentColor = System.Drawing.Color.Transparent
        Me.ilImage.Images.SetKeyName(0, "pill32.ico")
        Me.ilImage.Images.SetKeyName(1, "Zararli32.ico")
        '
        'msMenu
        '
        Me.msMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DosyaToolStripMenuItem, Me.PencerelerToolStripMenuItem, Me.YardımToolStripMenuItem})
        Me.msMenu.Location = New System.Drawing.Point(0, 0)
        Me.msMenu.Name = "msMenu"
        Me.msMenu.Size = New System.Drawing.Size(1020, 24)
        Me.msMenu.TabIndex = 5
        Me.msMenu.Text = "MenuStrip1"
        '
        'DosyaToolStripMenuItem
        '
        Me.DosyaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.İlaçBilgisindenAraToolStripMenuItem, Me.ZararlıBilgisindenAraToolStripMenuItem, Me.GörüşVeÖnerilerinizToolStripMenuItem, Me.tsmResimveBilgi, Me.tsmCheckUpdates, Me.ReçeteYazdırToolStripMenuItem, Me.FirmaVeYetkiBilgilerimToolStripMenuItem, Me.ToolStripSeparator1, Me.YedekleYedektenGeriYükleToolStripMenuItem, Me.YedektenGeriYükleToolStripMenuItem, Me.ToolStripSeparator9, Me.ProgramdanÇıkışToolStripMenuItem})
        Me.DosyaToolStripMenuItem.Name = "DosyaToolStripMenuItem"
        Me.DosyaToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.DosyaToolStripMenuItem.Text = "&Dosya"
        '
        'İlaçBilgisindenAraToolStripMenuItem
        '
        Me.İlaçBilgisindenAraToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.İlaçBilgisindenAraToolStripMenuItem.Image = Global.CalvaTia.My.Resources.Resources.pill32
        Me.İlaçBilgisindenAraToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.İlaçBilgisindenAraToolStripMenuItem.Name = "İlaçBilgisindenAraToolStripMenuItem"
        Me.İlaçBilgisindenAraToolStripMenuItem.Size = New System.Drawing.Size(224, 38)
        Me.İlaçBilgisindenAraToolStripMenuItem.Text = "İlaç Bilgisinden Ara"
        '
        'ZararlıBilgisindenAraToolStripMenuItem
        '
        Me.ZararlıBilgisindenAraToolStripMenuItem.Image = Global.CalvaTia.My.Resources.Resources.Zararli32
        Me.ZararlıBilgisindenAraToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ZararlıBilgisindenAraToolStripMenuItem.Name = "ZararlıBilgisindenAraToolStripMenuItem"
        Me.ZararlıBilgisindenAraToolStripMenuItem.Size = New System.Drawing.Size(224, 38)
        Me.ZararlıBilgisindenAraToolStripMenuItem.Text = "Zararlı Bilgisinden Ara"
        '
        'GörüşVeÖnerilerinizToolStripMenuItem
        '
        Me.GörüşVeÖnerilerinizToolStripMenuItem.Image = Global.CalvaTia.My.Resources.Resources.mail32
        Me.GörüşVeÖnerilerinizToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GörüşVeÖnerilerinizToolStripMenuItem.Name = "GörüşVeÖnerilerinizToolStripMenuItem"
        Me.GörüşVeÖnerilerinizToolStripMenuItem.Size = New System.Drawing.Size(224, 38)
        Me.GörüşVeÖnerilerinizToolStripMenuItem.Text = "Görüş ve Önerileriniz"
        '
        'tsmResimveBilgi
        '
        Me.tsmResimveBilgi.Image = Global.CalvaTia.My.Resources.Resources.NewClassModuleHH
        Me.tsmResimveBilgi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmResimveBilgi.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsmResimveBilgi.Name = "tsmResimveBilgi"
        Me.tsmResimveBilgi.Size = New System.Drawing.Size(224, 38)
        Me.tsmResimveBilgi.Text = "Resim ve Bilgi Gönder"
        '
        'tsmCheckUpdates
        '
        Me.tsmCheckUpdates.Image = Global.CalvaTia.My.Resources.Resources.internetconnection
        Me.tsmCheckUpdates.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmCheckUpdates.Name = "tsmCheckUpdates"
        Me.tsmCheckUpdates.Size = New System.Drawing.Size(224, 38)
        Me.tsmCheckUpdates.Text = "Güncellemeleri Kontrol Et"
        '
        'ReçeteYazdırToolStripMenuItem
        '
        Me.ReçeteYazdırToolStripMenuItem.Image = Global.CalvaTia.My.Resources.Resources.Recete32
        Me.ReçeteYazdırToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReçeteYazdırToolStripMenuItem.Name = "ReçeteYazdırToolStripMenuItem"
        Me.ReçeteYazdırToolStripMenuItem.Size = New System.Drawing.Size(224, 38)
        Me.ReçeteYazdırToolStripMenuItem.Text = "Reçete Yazdır"
        '
        'FirmaVeYetkiBilgilerimToolStripMenuItem
        '
        Me.FirmaVeYetkiBilgilerimToolStripMenuItem.Image = Global.CalvaTia.My.Resources.Resources.PropertiesHH
        Me.FirmaVeYetkiBilgilerimToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FirmaVeYetkiBilgilerimToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.FirmaVeYetkiBilgilerimToolStripMenuItem.Name = "FirmaVeYetkiBilgilerimToolStripMenuItem"
        Me.FirmaVeYetkiBilgilerimToolStripMenuItem.Size = New System.Drawing.Size(224, 38)
        Me.FirmaVeYetkiBilgilerimToolStripMenuItem.Text = "Firma ve Yetki Bilgilerim"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(221, 6)
        '
        'YedekleYedektenGeriYükleToolStripMenuItem
        '
        Me.YedekleYedektenGeriYükleToolStripMenuItem.Image = Global.CalvaTia.My.Resources.Resources.Barckup
        Me.YedekleYedektenGeriYükleToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.YedekleYedektenGeriYükleToolStripMenuItem.Name = "YedekleYedektenGeriYükleToolStripMenuItem"
        Me.YedekleYedektenGeriYükleToolStripMenuItem.Size = New System.Drawing.Size(224, 38)
        Me.YedekleYedektenGeriYükleToolStripMenuItem.Text = "Veritabanı Yedekle"
        '
        'YedektenGeriYükleToolStripMenuItem
        '
        Me.YedektenGeriYükleToolStripMenuItem.Enabled = False
        Me.YedektenGeriYükleToolStripMenuItem.Image = Global.CalvaTia.My.Resources.Resources.restore
        Me.YedektenGeriYükleToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.YedektenGeriYükleToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.YedektenGeriYükleToolStripMenuItem.Name = "YedektenGeriYükleToolStripMenuItem"
        Me.YedektenGeriYükleToolStripMenuItem.Size = New System.Drawing.Size(224, 38)
        Me.YedektenGeriYükleToolStripMenuItem.Text = "Yedekten Geri Yükle"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(221, 6)
        '
        'ProgramdanÇıkışToolStripMenuItem
        '
        Me.ProgramdanÇıkışToolStripMenuItem.Image = Global.CalvaTia.My.Resources.Resources.ClosePreviewHH
        Me.ProgramdanÇıkışToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProgramdanÇıkışToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.ProgramdanÇıkışToolStripMenuItem.Name = "ProgramdanÇıkışToolStripMenuItem"
        Me.ProgramdanÇıkışToolStripMenuItem.Size = New System.Drawing.Size(224, 38)
        Me.ProgramdanÇıkışToolStripMenuItem.Text = "Programdan Çıkış"
        '
        'PencerelerToolStripMenuItem
        '
        Me.PencerelerToolStripMenuItem.Name = "PencerelerToolStripMenuItem"
        Me.PencerelerToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.PencerelerToolStripMenuItem.Text = "&Pencereler"
        '
        'YardımToolStripMenuItem
        '
        Me.YardımToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LisansNumarasıKayıdıToolStripMenuItem, Me.LisansSatınAlToolStripMenuItem, Me.CalvaTia2009HakkındaToolStripMenuItem})
        Me.YardımToolStripMenuItem.Name = "YardımToolStripMenuItem"
        Me.YardımToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.YardımToolStripMenuItem.Text = "&Yardım"
        '
        'LisansNumarasıKayıdıToolStripMenuItem
        '
        Me.LisansNumarasıKayıdıToolStripMenuItem.Image = Global.CalvaTia.My.Resources.Resources.Serial
        Me.LisansNumarasıKayıdıToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LisansNumarasıKayıdıToolStripMenuItem.Name = "LisansNumarasıKayıdıToolStripMenuItem"
        Me.LisansNumarasıKayıdıToolStripMenuItem.Size = New System.Drawing.Size(258, 38)
        Me.LisansNumarasıKayıdıToolStripMenuItem.Text = "Lisans Numarası Kayıdı"
        '
        'LisansSatınAlToolStripMenuItem
        '
        Me.LisansSatınAlToolStripMenuItem.Image = Global.CalvaTia.My.Resources.Resources.Recete32
        Me.LisansSatınAlToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LisansSatınAlToolStripMenuItem.Name = "LisansSatınAlToolStripMenuItem"
        Me.LisansSatınAlToolStripMenuItem.Size = New System.Drawing.Size(258, 38)
        Me.LisansSatınAlToolStripMenuItem.Text = "Ödeme Seçenekleri"
        '
        'CalvaTia2009HakkındaToolStripMenuItem
        '
        Me.CalvaTia2009HakkındaToolStripMenuItem.Image = Global.CalvaTia.My.Resources.Resources.CSMedia321
        Me.CalvaTia2009HakkındaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CalvaTia2009HakkındaToolStripMenuItem.Name = "CalvaTia2009HakkındaToolStripMenuItem"
        Me.CalvaTia2009HakkındaToolStripMenuItem.Size = New System.Drawing.Size(258, 38)
        Me.CalvaTia2009HakkındaToolStripMenuItem.Text = "CalvaTia © 2013 Hakkında"
        '
        'ssMain
        '
        Me.ssMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssVersion, Me.tssDatabase, Me.tssKurum, Me.tssLisans, Me.tspLisans})
        Me.ssMain.Location = New System.Drawing.Point(213, 385)
        Me.ssMain.Name = "ssMain"
        Me.ssMain.Size = New System.Drawing.Size(807, 22)
        Me.ssMain.TabIndex = 9
        Me.ssMain.Text = "StatusStrip1"
        '
        'tssVersion
        '
        Me.tssVersion.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssVersion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tssVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tssVersion.IsLink = True
        Me.tssVersion.Name = "tssVersion"
        Me.tssVersion.Size = New System.Drawing.Size(207, 17)
        Me.tssVersion.Spring = True
        '
        'tssDatabase
        '
        Me.tssDatabase.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssDatabase.Name = "tssDatabase"
        Me.tssDatabase.Size = New System.Drawing.Size(4, 17)
        '
        'tssKurum
        '
        Me.tssKurum.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssKurum.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tssKurum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tssKurum.Name = "tssKurum"
        Me.tssKurum.Size = New System.Drawing.Size(207, 17)
        Me.tssKurum.Spring = True
        '
        'tssLisans
        '
        Me.tssLisans.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssLisans.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tssLisans.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tssLisans.Name = "tssLisans"
        Me.tssLisans.Size = New System.Drawing.Size(207, 17)
        Me.tssLisans.Spring = True
        '
        'tspLisans
        '
        Me.tspLisans.Name = "tspLisans"
        Me.tspLisans.Size = New System.Drawing.Size(164, 16)
        '
        'tmrWebUyelik
        '
        Me.tmrWebUyelik.Interval = 4000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 407)
        Me.Controls.Add(Me.ssMain)
        Me.Controls.Add(Me.pnMain)
        Me.Controls.Add(Me.tsMain)
        Me.Controls.Add(Me.msMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CalvaTia - 2013 İnteraktif Zirai İlaç Bilgi Kaynağı"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.pnMain.ResumeLayout(False)
        Me.tcMain.ResumeLayout(False)
        Me.tpIlac.ResumeLayout(False)
        Me.tpIlac.PerformLayout()
        CType(Me.dgListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsIlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsIlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblIlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblZararli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblBitki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblGrubu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblReceteUst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblReceteAlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpZararli.ResumeLayout(False)
        Me.tpZararli.PerformLayout()
        CType(Me.dgZararli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsZararli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblBitki2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblFirma2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblGrubu2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msMenu.ResumeLayout(False)
        Me.msMenu.PerformLayout()
        Me.ssMain.ResumeLayout(False)
        Me.ssMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
