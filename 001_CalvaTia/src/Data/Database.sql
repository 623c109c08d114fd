-- Schema and a small made-up sample of the program's database (Data/Database.dat).
-- The build turns this script into the database file with sqlite3.
-- Text compares without regard to case, as SQL Server Compact does.

CREATE TABLE tblSystem (DatabaseVersion int NOT NULL PRIMARY KEY);

CREATE TABLE tblEtkiliMadde (EtkiliMaddeID int NOT NULL PRIMARY KEY, EtkiliMadde nvarchar(100) COLLATE NOCASE NOT NULL);
CREATE TABLE tblFormulasyon (FormulasyonID tinyint NOT NULL PRIMARY KEY, Formulasyon nvarchar(10) COLLATE NOCASE NOT NULL, Tanimi nvarchar(250) COLLATE NOCASE);
CREATE TABLE tblGrubu (GrubuID smallint NOT NULL PRIMARY KEY, Grubu nvarchar(50) COLLATE NOCASE NOT NULL);
CREATE TABLE tblKimya (KimyaID smallint NOT NULL PRIMARY KEY, Kimya nvarchar(100) COLLATE NOCASE NOT NULL);
CREATE TABLE tblTipi (TipiID smallint NOT NULL PRIMARY KEY, Tipi nvarchar(50) COLLATE NOCASE NOT NULL);
CREATE TABLE tblFirma (FirmaID smallint NOT NULL PRIMARY KEY, Firma nvarchar(100) COLLATE NOCASE NOT NULL, Adres nvarchar(250) COLLATE NOCASE, Telefon nvarchar(30) COLLATE NOCASE, Faks nvarchar(30) COLLATE NOCASE, Email nvarchar(100) COLLATE NOCASE, Web nvarchar(100) COLLATE NOCASE);

-- A licence (tblRuhsatAna), its label rows per crop and pest (tblRuhsat) and the products sold under it (tblIlac).
CREATE TABLE tblRuhsatAna (RuhsatAnaID int NOT NULL PRIMARY KEY, EtkiliMadde nvarchar(100) COLLATE NOCASE NOT NULL, MaddeMiktari nvarchar(30) COLLATE NOCASE, Formulasyon nvarchar(10) COLLATE NOCASE);
CREATE TABLE tblRuhsat (RuhsatID int NOT NULL PRIMARY KEY, RuhsatAnaID int NOT NULL, EtkiliMaddeID int NOT NULL, MaddeMiktari nvarchar(30) COLLATE NOCASE,
    Bitki nvarchar(50) COLLATE NOCASE NOT NULL, Hastalik nvarchar(100) COLLATE NOCASE NOT NULL, Latince nvarchar(100) COLLATE NOCASE NOT NULL,
    KullanimDozu nvarchar(100) COLLATE NOCASE, HasatSuresi nvarchar(50) COLLATE NOCASE, Resim nvarchar(250) COLLATE NOCASE, Dokuman nvarchar(100) COLLATE NOCASE, Aciklama nvarchar(500) COLLATE NOCASE NOT NULL DEFAULT '');
CREATE TABLE tblIlac (IlacID smallint NOT NULL PRIMARY KEY, Adi nvarchar(100) COLLATE NOCASE NOT NULL, RuhsatAnaID int NOT NULL, EtkiliMaddeID int NOT NULL, MaddeMiktari nvarchar(30) COLLATE NOCASE,
    FormulasyonID tinyint NOT NULL, FirmaID smallint NOT NULL, GrubuID smallint, KimyaID smallint, TipiID smallint NOT NULL, EtkiSekli nvarchar(100) COLLATE NOCASE,
    Ruhsat nvarchar(50) COLLATE NOCASE, Orjinal bit NOT NULL DEFAULT 0, RuhsatIptal nvarchar(250) COLLATE NOCASE);
-- A ban on an active substance: the crops or pests it covers and its note.
CREATE TABLE tblYasaklilar (YasaklilarID int NOT NULL PRIMARY KEY, EtkiliMaddeID int NOT NULL, Kapsam nvarchar(250) COLLATE NOCASE, Notu nvarchar(500) COLLATE NOCASE);

CREATE TABLE tblIl (IlID tinyint NOT NULL PRIMARY KEY, Il nvarchar(50) COLLATE NOCASE NOT NULL);
CREATE TABLE tblIlce (IlceID smallint NOT NULL PRIMARY KEY, IlID tinyint NOT NULL, Ilce nvarchar(50) COLLATE NOCASE NOT NULL);

-- Growers, prescriptions (header and lines) and the issuer.
CREATE TABLE tblUretici (UreticiNo int NOT NULL PRIMARY KEY, AdiSoyadi nvarchar(100) COLLATE NOCASE, KimlikNo nvarchar(11) COLLATE NOCASE, BabaAdi nvarchar(50) COLLATE NOCASE, DogumYeri nvarchar(50) COLLATE NOCASE);
CREATE TABLE tblReceteUst (ReceteUstID int NOT NULL PRIMARY KEY, Tarih datetime NOT NULL, UreticiNo int NOT NULL, IlceID smallint, MahalleKoy nvarchar(100) COLLATE NOCASE,
    Bitki nvarchar(50) COLLATE NOCASE, Hastalik nvarchar(250) COLLATE NOCASE, AraziMiktari nvarchar(30) COLLATE NOCASE, Aciklama nvarchar(500) COLLATE NOCASE, SeriNo nvarchar(30) COLLATE NOCASE);
CREATE TABLE tblReceteAlt (ReceteAltID int NOT NULL PRIMARY KEY, ReceteUstID int NOT NULL, EtkiliMaddeID int, MaddeMiktari nvarchar(30) COLLATE NOCASE, FormulasyonID tinyint,
    KullanimDozu nvarchar(100) COLLATE NOCASE, Uygulama nvarchar(100) COLLATE NOCASE, Toplam nvarchar(100) COLLATE NOCASE, Hasat nvarchar(50) COLLATE NOCASE);
CREATE TABLE tblYetkili (YetkiliID int NOT NULL PRIMARY KEY, AdiSoyadi nvarchar(100) COLLATE NOCASE, KurumAdi nvarchar(100) COLLATE NOCASE, BelgeNo nvarchar(50) COLLATE NOCASE);

INSERT INTO tblSystem VALUES (1);

INSERT INTO tblEtkiliMadde VALUES (1, 'Deltamethrin'), (2, 'Imidacloprid'), (3, 'Mancozeb'), (4, 'Abamectin'),
    (5, 'Bakır oksiklorür'), (6, 'Chlorpyrifos-ethyl'), (7, 'Kükürt'), (8, 'Glyphosate');
INSERT INTO tblFormulasyon VALUES
    (1, 'EC', 'Emülsiyon konsantre: suyla karıştırıldığında süt görünümlü emülsiyon oluşturan sıvı.'),
    (2, 'SC', 'Süspansiyon konsantre: suda seyreltilerek kullanılan, katı etkili maddenin sıvıdaki süspansiyonu.'),
    (3, 'WP', 'Islanabilir toz: suda süspansiyon oluşturarak kullanılan toz.'),
    (4, 'WG', 'Suda dağılabilen granül: suda dağılarak süspansiyon oluşturan granül.'),
    (5, 'SL', 'Suda çözünen konsantre: suyla berrak çözelti oluşturan sıvı.');
INSERT INTO tblGrubu VALUES (1, 'İnsektisit'), (2, 'Fungisit'), (3, 'Akarisit'), (4, 'Herbisit');
INSERT INTO tblKimya VALUES (1, 'Sentetik piretroit'), (2, 'Neonikotinoid'), (3, 'Ditiyokarbamat'), (4, 'Avermektin'), (5, 'İnorganik bakır'), (6, 'Organik fosfat'), (7, 'İnorganik kükürt'), (8, 'Fosfonoglisin');
INSERT INTO tblTipi VALUES (1, 'Sıvı'), (2, 'Toz'), (3, 'Granül');
INSERT INTO tblFirma VALUES
    (1, 'Anadolu Tarım Kimya A.Ş.', 'Organize Sanayi Bölgesi 3. Cadde No:12 Seyhan/Adana', '0322 555 10 10', '0322 555 10 11', 'info@anadolutarim.example', 'www.anadolutarim.example'),
    (2, 'Ege Zirai Ürünler Ltd. Şti.', 'Atatürk Caddesi No:145 Bornova/İzmir', '0232 555 20 20', '0232 555 20 21', 'destek@egezirai.example', 'www.egezirai.example'),
    (3, 'Toros Bitki Koruma San. Tic. A.Ş.', 'Mersin Yolu 7. km Tarsus/Mersin', '0324 555 30 30', '0324 555 30 31', 'satis@torosbitki.example', 'www.torosbitki.example'),
    (4, 'Başkent Agro Ltd. Şti.', 'İvedik OSB 1453. Sokak No:7 Yenimahalle/Ankara', '0312 555 40 40', '0312 555 40 41', 'bilgi@baskentagro.example', 'www.baskentagro.example'),
    (5, 'Akdeniz Tarımsal İlaç A.Ş.', 'Serik Yolu No:88 Aksu/Antalya', '0242 555 50 50', '0242 555 50 51', 'iletisim@akdeniztarim.example', 'www.akdeniztarim.example');

INSERT INTO tblRuhsatAna VALUES (1, 'Deltamethrin', '25 g/l', 'EC'), (2, 'Imidacloprid', '350 g/l', 'SC'), (3, 'Mancozeb', '%80', 'WP'), (4, 'Abamectin', '18 g/l', 'EC'),
    (5, 'Bakır oksiklorür', '%50', 'WP'), (6, 'Chlorpyrifos-ethyl', '480 g/l', 'EC'), (7, 'Kükürt', '%80', 'WG'), (8, 'Glyphosate', '360 g/l', 'SL');
INSERT INTO tblRuhsat VALUES
    (1, 1, 1, '25 g/l', 'Elma', 'Elma iç kurdu', 'Cydia pomonella', '40 ml/100 l su', '7 gün', 'cydia_pomonella.jpg|cydia_pomonella2.jpg', 'elma_ic_kurdu.pdf', ''),
    (2, 1, 1, '25 g/l', 'Elma', 'Yaprak biti', 'Aphis pomi', '30 ml/100 l su', '7 gün', 'aphis_pomi.jpg', '', ''),
    (3, 1, 1, '25 g/l', 'Domates', 'Domates güvesi', 'Tuta absoluta', '50 ml/100 l su', '3 gün', 'tuta_absoluta.jpg||tuta_absoluta2.jpg', 'domates_guvesi.pdf', 'Arılara zehirlidir; çiçeklenme döneminde uygulanmamalıdır.'),
    (4, 2, 2, '350 g/l', 'Elma', 'Yaprak biti', 'Aphis pomi', '20 ml/100 l su', '14 gün', 'aphis_pomi.jpg', '', ''),
    (5, 2, 2, '350 g/l', 'Hıyar', 'Beyazsinek', 'Trialeurodes vaporariorum', '50 ml/100 l su', '3 gün', 'trialeurodes.jpg', '', ''),
    (6, 2, 2, '350 g/l', 'Patates', 'Patates böceği', 'Leptinotarsa decemlineata', '30 ml/da', '21 gün', NULL, '', ''),
    (7, 3, 3, '%80', 'Bağ', 'Mildiyö', 'Plasmopara viticola', '250 g/100 l su', '21 gün', 'plasmopara.jpg', 'mildiyo.pdf', ''),
    (8, 3, 3, '%80', 'Domates', 'Mildiyö', 'Phytophthora infestans', '250 g/100 l su', '7 gün', 'phytophthora.jpg', '', ''),
    (9, 3, 3, '%80', 'Elma', 'Karaleke', 'Venturia inaequalis', '200 g/100 l su', '30 gün', 'venturia.jpg', '', ''),
    (10, 4, 4, '18 g/l', 'Domates', 'Kırmızı örümcek', 'Tetranychus urticae', '50 ml/100 l su', '3 gün', 'tetranychus.jpg', '', ''),
    (11, 4, 4, '18 g/l', 'Turunçgiller', 'Kırmızı örümcek', 'Tetranychus urticae', '40 ml/100 l su', '7 gün', 'tetranychus.jpg', '', ''),
    (12, 5, 5, '%50', 'Bağ', 'Mildiyö', 'Plasmopara viticola', '300 g/100 l su', '14 gün', 'plasmopara.jpg', 'mildiyo.pdf', ''),
    (13, 5, 5, '%50', 'Turunçgiller', 'Uçkurutan', 'Phoma tracheiphila', '400 g/100 l su', '14 gün', NULL, '', ''),
    (14, 6, 6, '480 g/l', 'Elma', 'Elma iç kurdu', 'Cydia pomonella', '150 ml/100 l su', '21 gün', 'cydia_pomonella.jpg|cydia_pomonella2.jpg', 'elma_ic_kurdu.pdf', ''),
    (15, 7, 7, '%80', 'Bağ', 'Külleme', 'Erysiphe necator', '300 g/100 l su', '3 gün', 'erysiphe.jpg', '', ''),
    (16, 7, 7, '%80', 'Hıyar', 'Külleme', 'Sphaerotheca fuliginea', '200 g/100 l su', '1 gün', NULL, '', ''),
    (17, 8, 8, '360 g/l', 'Bağ', 'Tek yıllık yabancı otlar', 'Amaranthus retroflexus', '300 ml/da', '-', NULL, '', '');
INSERT INTO tblIlac VALUES
    (1, 'Deltaguard 25 EC', 1, 1, '25 g/l', 1, 1, 1, 1, 1, 'Kontakt ve mide zehiri', 'ZR-01-2009', 1, NULL),
    (2, 'Delta-Star 2.5 EC', 1, 1, '25 g/l', 1, 2, 1, 1, 1, 'Kontakt ve mide zehiri', 'ZR-02-2011', 0, NULL),
    (3, 'Kalkan 25 EC', 1, 1, '25 g/l', 1, 3, 1, 1, 1, 'Kontakt ve mide zehiri', 'ZR-03-2010', 0, 'Ruhsatı 2013 yılında iptal edilmiştir.'),
    (4, 'Nikotek 350 SC', 2, 2, '350 g/l', 2, 2, 1, 2, 1, 'Sistemik', 'ZR-04-2008', 1, NULL),
    (5, 'Imidasan 350 SC', 2, 2, '350 g/l', 2, 4, 1, 2, 1, 'Sistemik', 'ZR-05-2012', 0, NULL),
    (6, 'Mankoks 80 WP', 3, 3, '%80', 3, 3, 2, 3, 2, 'Koruyucu', 'ZR-06-2007', 1, NULL),
    (7, 'Abamix 18 EC', 4, 4, '18 g/l', 1, 5, 3, 4, 1, 'Translaminar', 'ZR-07-2010', 1, NULL),
    (8, 'Bakırsan 50 WP', 5, 5, '%50', 3, 1, 2, 5, 2, 'Koruyucu', 'ZR-08-2006', 1, NULL),
    (9, 'Klorfos 48 EC', 6, 6, '480 g/l', 1, 4, 1, 6, 1, 'Kontakt, mide ve solunum zehiri', 'ZR-09-2005', 1, NULL),
    (10, 'Kükürtsan 80 WG', 7, 7, '%80', 4, 5, 2, 7, 3, 'Kontakt', 'ZR-10-2009', 1, NULL),
    (11, 'Glifotar 360 SL', 8, 8, '360 g/l', 5, 2, 4, 8, 1, 'Sistemik', 'ZR-11-2011', 1, NULL),
    (12, 'Tekmilt 80 WP', 3, 3, '%80', 3, 4, 2, 3, 2, 'Koruyucu', 'ZR-12-2013', 0, NULL);
INSERT INTO tblYasaklilar VALUES (1, 6, 'Tüm bitkiler ve zararlılar', 'Bu etkili maddeyi içeren ürünlerin ruhsatları iptal edilmiş, kullanımı yasaklanmıştır.');

INSERT INTO tblIl VALUES (1, 'Adana'), (6, 'Ankara'), (7, 'Antalya'), (33, 'Mersin'), (35, 'İzmir');
INSERT INTO tblIlce VALUES (101, 1, 'Seyhan'), (102, 1, 'Ceyhan'), (103, 1, 'Kozan'), (601, 6, 'Çankaya'), (602, 6, 'Polatlı'), (603, 6, 'Beypazarı'),
    (701, 7, 'Serik'), (702, 7, 'Kumluca'), (703, 7, 'Aksu'), (3301, 33, 'Tarsus'), (3302, 33, 'Erdemli'), (3501, 35, 'Bornova'), (3502, 35, 'Ödemiş'), (3503, 35, 'Menemen');

INSERT INTO tblUretici VALUES (1, 'Mehmet Yılmaz', '12345678901', 'Ali', 'Tarsus'), (2, 'Ayşe Demir', '23456789012', 'Hasan', 'Serik');
