-- The lab database (SQLite): the tables that 001_App reads and writes, and the views that 002_Cyritia's DsGrafik fills from.
-- A test or a try makes a fresh database from this file. Guid and DateTime values are stored as text.

-- ===== 001_App: tables =====
-- 001_App: the records LabDataSync sends (ckanabilir: "1" sent, "0" refused. Tarih: the time a row was written, read
-- against the server's last query time), the sync lock, the audit rows, the update statistics and the settings.
CREATE TABLE Raporlar (
    RaporNo TEXT PRIMARY KEY, NumuneNo TEXT, Aciklama TEXT, Ada TEXT, AnaNumuneNo TEXT, AnaRaporNo TEXT, BrNo TEXT,
    Cins INTEGER, Idx TEXT, MusteriNo TEXT, Onaylayan TEXT, RaporGun INTEGER, RaporTarih DATETIME, Yapan TEXT,
    ckanabilir TEXT, Tarih DATETIME DEFAULT (datetime('now', 'localtime')));
CREATE TABLE NumuneNo (
    NumuneKayitTipi TEXT PRIMARY KEY, Aciklama TEXT, Ada TEXT, AlimTarihi DATETIME, AnaNumuneNo TEXT, Cesit INTEGER,
    MusteriNo TEXT, Personel TEXT, TarihAlim DATETIME, Yer TEXT,
    ckanabilir TEXT, Tarih DATETIME DEFAULT (datetime('now', 'localtime')));
CREATE TABLE Beton (NumuneKayitTipi TEXT PRIMARY KEY, BetonSinifi TEXT);
CREATE TABLE BetonNumune (Id INTEGER PRIMARY KEY AUTOINCREMENT, NumuneKayitTipi TEXT NOT NULL, Yas INTEGER, Dayanim DOUBLE);
CREATE TABLE Celik (NumuneKayitTipi TEXT PRIMARY KEY, CelikSinifi TEXT);
CREATE TABLE CelikNumune (Id INTEGER PRIMARY KEY AUTOINCREMENT, NumuneKayitTipi TEXT NOT NULL, Cap INTEGER, CekmeDayanimi DOUBLE);
CREATE TABLE Karot (NumuneKayitTipi TEXT PRIMARY KEY, KarotYeri TEXT);
CREATE TABLE KarotNumune (Id INTEGER PRIMARY KEY AUTOINCREMENT, NumuneKayitTipi TEXT NOT NULL, Boy DOUBLE, Dayanim DOUBLE);
CREATE TABLE Musteri (
    MusteriNo TEXT PRIMARY KEY, Mstr_Unvan TEXT, Adres TEXT, KullaniciAdi TEXT, Tel1 TEXT, YdkNo INTEGER,
    ckanabilir TEXT NOT NULL DEFAULT '0');
CREATE TABLE Yapi (
    Yapi_Isim TEXT PRIMARY KEY, Ada TEXT, Adres TEXT, Belediye TEXT, Durum TEXT, Idare TEXT, MalSahibi TEXT,
    MusteriNo TEXT, Muteahhit TEXT, Sehir TEXT, Yibf INTEGER, ckanabilir TEXT NOT NULL DEFAULT '0');
CREATE TABLE YapiUsers (
    UserName TEXT NOT NULL, YapiAdi TEXT NOT NULL, Ada TEXT, ckanabilir INTEGER NOT NULL DEFAULT 0,
    PRIMARY KEY (UserName, YapiAdi));
CREATE TABLE SilinenKayitlar (
    Id INTEGER PRIMARY KEY AUTOINCREMENT, Aciklama TEXT, tableName TEXT, RaporNoAlanAdi TEXT, RaporNoAlanAdiDegeri TEXT,
    ckanabilir INTEGER NOT NULL DEFAULT 1, Tarih DATETIME DEFAULT (datetime('now', 'localtime')));
CREATE TABLE Bilgisayar (BilgisayarAdi TEXT PRIMARY KEY, IslemPeriyod INTEGER NOT NULL, GuncellemeTarihi DATETIME);
CREATE TABLE YapilanIslemler (
    Id INTEGER PRIMARY KEY AUTOINCREMENT, RaporNo TEXT, TabloAdi TEXT, AlanAdi TEXT, ePostaGonder INTEGER, Tarih DATETIME,
    Aciklama TEXT);
CREATE TABLE GuncellemeIstatistik (Id INTEGER PRIMARY KEY AUTOINCREMENT, Tip INTEGER, BilgisayarAdi TEXT, Tarih DATETIME);
CREATE TABLE Ayarlar (Anahtar TEXT PRIMARY KEY, Deger TEXT);

-- (end of 001_App tables)
--
--
--
-- ===== 002_Cyritia: DsGrafik views =====
-- Each DsGrafik table is filled from the view of the same name (RaporNo selects the report). The views read one table
-- per test kind. Dates are text (yyyy-MM-dd). vwGrafikKarot holds each column once: its lower-case twins (onaylayan, aks,
-- dosya, karotno) cannot sit beside Onaylayan, Aks, Dosya, KarotNo in SQLite, which compares names case-insensitively.

CREATE TABLE BetonDeney (
    "LabNo" TEXT,
    "RaporNo" TEXT,
    "BakRNo" TEXT,
    "RaporTarihi" TEXT,
    "AdaPaftaParsel" TEXT,
    "SantiyeAdresi" TEXT,
    "YibfNo" INTEGER,
    "MuteahhitFirma" TEXT,
    "YapiSahibi" TEXT,
    "DeneyIsteyenFirma" TEXT,
    "UreticiFirma" TEXT,
    "Sinifi" TEXT,
    "AlinisTarihi" TEXT,
    "SekliVeBoyutu" TEXT,
    "AlindigiYer" TEXT,
    "AlinisSaati" TEXT,
    "OrtamSicaklik" REAL,
    "BetonSicaklik" REAL,
    "BetonYasi" REAL,
    "DeneyTarihi" TEXT,
    "KirilmaYuku" REAL,
    "BasincDayanimi" REAL,
    "Fck" REAL,
    "Fck-1" REAL,
    "Fck-3" REAL,
    "DeneyiYapan" TEXT,
    "AciklamaId" REAL,
    "Aciklama" TEXT,
    "DosyaSira" TEXT,
    "DosyaProgram" TEXT,
    "NumuneyiAlan" TEXT,
    "Baslik1" TEXT NOT NULL DEFAULT '',
    "Slamp" REAL NOT NULL DEFAULT 0,
    "irsaliye" TEXT,
    "Agirlik" REAL,
    "CokmeSinifi" TEXT,
    "MikserOrtalama" REAL,
    "Belediye" TEXT,
    "NumuneAdet" INTEGER,
    "KontrolFirma" TEXT,
    "BirimAgirlik" REAL,
    "MikserPlaka" TEXT,
    "MikserCikisSaati" TEXT,
    "MikserSantral" TEXT,
    "Miktar" REAL,
    "Onaylayan" TEXT,
    "Dosya" TEXT
);

-- The chart readers take the program code (Program), the data file (MuayeneSiraNo), the sample number (SiraNo) and
-- the age in days (Gun) by these names.
CREATE VIEW vwGrafik AS
    SELECT *, CAST(DosyaProgram AS INTEGER) AS Program, Dosya AS MuayeneSiraNo, CAST(DosyaSira AS INTEGER) AS SiraNo,
        CAST(BetonYasi AS INTEGER) AS Gun
    FROM BetonDeney;

CREATE TABLE CelikDeney (
    "LabNo" TEXT,
    "RaporNo" TEXT,
    "BakRNo" TEXT,
    "RaporTarihi" TEXT,
    "AdaPaftaParsel" TEXT,
    "SantiyeAdresi" TEXT,
    "YibfNo" INTEGER,
    "MuteahhitFirma" TEXT,
    "YapiSahibi" TEXT,
    "DeneyIsteyenFirma" TEXT,
    "DeneyiYapan" TEXT,
    "Onaylayan" TEXT,
    "NumuneyiAlan" TEXT,
    "AlinmaTarihi" TEXT,
    "Irsaliye" TEXT,
    "KullanildigiYer" TEXT,
    "TeminYeri" TEXT,
    "Ihzarat" REAL,
    "AnmaCap" REAL,
    "Tipi" TEXT,
    "Akma" REAL,
    "Cekme" REAL,
    "CekmeAkmaOrani" REAL,
    "Ract" REAL,
    "Kopuz" REAL,
    "Kutle" REAL,
    "AkmaMin" REAL,
    "CekmeMin" REAL,
    "CekmeAkmaMin" REAL,
    "RactMax" REAL,
    "KopuzMin" REAL,
    "AnkutMin" REAL,
    "AnkutMax" REAL,
    "Dosya" TEXT,
    "DosyaSira" TEXT,
    "DosyaProgram" TEXT,
    "Baslik1" TEXT,
    "numune_notu" TEXT,
    "UzamaMiktari" REAL,
    "HesapCap" REAL,
    "Belediye" TEXT,
    "NumuneAdet" INTEGER,
    "KontrolFirma" TEXT,
    "ToplamIhzarat" REAL
);

CREATE VIEW vwGrafikCelik AS SELECT * FROM CelikDeney;

CREATE TABLE KarotDeney (
    "LabNo" TEXT,
    "RaporNo" TEXT,
    "BakRNo" TEXT,
    "RaporTarihi" TEXT,
    "AdaPaftaParsel" TEXT,
    "SantiyeAdresi" TEXT,
    "YibfNo" INTEGER,
    "MuteahhitFirma" TEXT,
    "YapiSahibi" TEXT,
    "DeneyIsteyenFirma" TEXT,
    "DeneyiYapan" TEXT,
    "Onaylayan" TEXT,
    "IlgiliIdare" TEXT,
    "NumuneyiAlan" TEXT,
    "AlinmaTarihi" TEXT,
    "BetonSinifi" TEXT,
    "NumuneCapi" REAL,
    "BlokKat" TEXT,
    "Aks" TEXT,
    "BlokKatAks" TEXT,
    "KirilmaYükü" REAL,
    "BasincMukavemeti" REAL,
    "Ortalama" REAL,
    "Dosya" TEXT,
    "DosyaSira" TEXT,
    "DosyaProgram" TEXT,
    "Baslik1" TEXT,
    "DokumTarihi" TEXT,
    "BetonFirma" TEXT,
    "KarotNo" INTEGER,
    "Belediye" TEXT,
    "NumuneAdet" INTEGER,
    "KontrolFirma" TEXT,
    "KarotKatOrtalama" REAL,
    "KarotEleman" TEXT,
    "KirimTarih" TEXT
);

CREATE VIEW vwGrafikKarot AS SELECT * FROM KarotDeney;

CREATE TABLE TestCekiciDeney (
    "TNSayi" INTEGER NOT NULL PRIMARY KEY,
    "Belediye" TEXT,
    "LabNo" TEXT,
    "RaporNo" TEXT,
    "BakRNo" TEXT,
    "RaporTarihi" TEXT,
    "AdaPaftaParsel" TEXT,
    "SantiyeAdresi" TEXT,
    "YibfNo" INTEGER,
    "MuteahhitFirma" TEXT,
    "YapiSahibi" TEXT,
    "DeneyIsteyenFirma" TEXT,
    "DeneyiYapan" TEXT,
    "Onaylayan" TEXT,
    "IlgiliIdare" TEXT,
    "NumuneyiAlan" TEXT,
    "AlinmaTarihi" TEXT,
    "DeneyTarihi" TEXT,
    "BetonYasi" REAL,
    "BlokKat" TEXT,
    "Aks" TEXT,
    "BlokKatAks" TEXT,
    "VurusAcisi" TEXT,
    "ROrtalama" REAL,
    "OrtalamaBasincDayanimi" REAL,
    "Baslik1" TEXT,
    "deneyno" REAL,
    "KontrolFirma" TEXT,
    "MinimumBasincDayanimi" REAL
);

CREATE VIEW vwGrafikTestCekici AS SELECT * FROM TestCekiciDeney;

-- Report footnotes (Tip: 1 Beton, 2 Celik, 3 Karot, 4 TestCekici) and, in file_content, a stored report layout (file_type 4).
CREATE TABLE RaporDipNot (
    "Id" INTEGER PRIMARY KEY,
    "RaporNo" TEXT,
    "Tip" INTEGER,
    "GrafikNo" INTEGER,
    "FirmaId" TEXT,
    "DipNot" TEXT,
    "file_type" INTEGER NOT NULL DEFAULT 0,
    "file_content" BLOB
);

CREATE VIEW vwRaporDipNot AS SELECT * FROM RaporDipNot;

-- (end of 002_Cyritia views)
