-- dotnetKargo database: run inside the database dotnetKargo.
CREATE TABLE merkezlersubeler (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Adi nvarchar(50) NOT NULL,
    ustMerkez int NOT NULL,
    kademe int NOT NULL,
    ustMerkezMesafe int NULL,
    merkezmi bit NOT NULL,
    kullaniciadi nvarchar(50) NULL,
    sifre nvarchar(50) NULL
);
CREATE TABLE merkezbolgemesafeler (
    merkez1 int NOT NULL,
    merkez2 int NOT NULL,
    mesafe float NOT NULL
);
CREATE TABLE musteriler (
    tc nvarchar(11) PRIMARY KEY,
    ad nvarchar(50) NOT NULL,
    soyad nvarchar(50) NOT NULL,
    telefon nvarchar(20) NULL,
    adres nvarchar(250) NULL
);
CREATE TABLE kargolar (
    kargoID int IDENTITY(1,1) PRIMARY KEY,
    gonderenTC nvarchar(11) NULL,
    aliciTC nvarchar(11) NULL,
    gonderenSube int NOT NULL,
    aliciSube int NOT NULL,
    urunTuru nvarchar(50) NULL,
    faturaTuru nvarchar(50) NULL,
    urunIcerik nvarchar(250) NULL,
    urunBoyut float NULL,
    urunAgirlik float NULL,
    odemeTuru nvarchar(50) NULL,
    ucret float NULL,
    adresTeslim bit NOT NULL DEFAULT 0,
    adresAlimli bit NOT NULL DEFAULT 0,
    rotasira int NOT NULL DEFAULT 0,
    rotatoplam int NOT NULL,
    alinmatarihi datetime NULL,
    teslimtarihi datetime NULL,
    teslimedildi bit NOT NULL DEFAULT 0,
    indirildi bit NOT NULL DEFAULT 0,
    dagitimda bit NOT NULL DEFAULT 0
);
CREATE TABLE kargorotalar (
    kargoID int NOT NULL,
    sira int NOT NULL,
    subeID int NOT NULL
);
CREATE TABLE kargorotaislemleri (
    islemID int IDENTITY(1,1) PRIMARY KEY,
    kargoID int NOT NULL,
    kaynaksubeID int NOT NULL,
    hedefsubeID int NOT NULL,
    islem nvarchar(100) NOT NULL,
    sira int NULL,
    tarih datetime NULL
);
CREATE TABLE araclar (
    aracID int IDENTITY(1,1) PRIMARY KEY,
    aracAdi nvarchar(50) NOT NULL,
    sube int NULL
);
INSERT INTO araclar (aracAdi) VALUES ('34 KRG 01'), ('34 KRG 02'), ('06 KRG 03'), ('35 KRG 04');
GO
CREATE VIEW subeler AS SELECT ID AS subeID, Adi AS subeAdi FROM merkezlersubeler WHERE merkezmi = 0;
GO
