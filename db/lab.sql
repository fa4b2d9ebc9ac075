-- The lab database (SQLite): the tables that 001_App reads and writes, and the views that 002_Cyritia's DsGrafik fills from.
-- A test or a try makes a fresh database from this file; Guid and DateTime values are stored as text.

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
CREATE TABLE BetonNumune (Id INTEGER PRIMARY KEY AUTOINCREMENT, NumuneKayitTipi TEXT NOT NULL, Yas INTEGER, Dayanim REAL);
CREATE TABLE Celik (NumuneKayitTipi TEXT PRIMARY KEY, CelikSinifi TEXT);
CREATE TABLE CelikNumune (Id INTEGER PRIMARY KEY AUTOINCREMENT, NumuneKayitTipi TEXT NOT NULL, Cap INTEGER, CekmeDayanimi REAL);
CREATE TABLE Karot (NumuneKayitTipi TEXT PRIMARY KEY, KarotYeri TEXT);
CREATE TABLE KarotNumune (Id INTEGER PRIMARY KEY AUTOINCREMENT, NumuneKayitTipi TEXT NOT NULL, Boy REAL, Dayanim REAL);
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

-- (end of 002_Cyritia views)
