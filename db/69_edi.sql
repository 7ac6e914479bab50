-- 023 EDI (ImportFromOtherIS, ExportToOtherIS): payments imported against documents, documents and
-- payments exported to other accounting systems, the EDI settings and the VAT rates they read.

-- Documents: the columns the imports and exports read and write.
ALTER TABLE DOKLADY ADD
    VariabilniSymbol nvarchar(50) NULL,
    Castka_Cizi decimal(18,2) NULL,
    Castka_Zaklad decimal(18,2) NULL,
    Castka_Zaokrouhleni decimal(18,2) NULL,
    ID_Mena int NULL,
    ID_Mena_Cizi int NULL,
    Mena nvarchar(10) NULL,
    Kurz float NULL,
    Kurz2 float NULL,
    Je_Storno int NULL,
    Je_Zahranicni int NULL,
    Datum_Splatnost datetime NULL,
    Datum_ZdanPlneni datetime NULL,
    ID_FormaUhrady int NULL,
    Adresa_ODB_Nazev nvarchar(255) NULL,
    Adresa_ODB_Ulice nvarchar(255) NULL,
    Adresa_ODB_Mesto nvarchar(255) NULL,
    Adresa_ODB_PSC nvarchar(20) NULL,
    Adresa_ODB_Stat nvarchar(100) NULL,
    Adresa_ODB_ICO nvarchar(20) NULL,
    Adresa_ODB_DIC nvarchar(20) NULL,
    Adresa_PRJ_Nazev nvarchar(255) NULL,
    Adresa_PRJ_Ulice nvarchar(255) NULL,
    Adresa_PRJ_Mesto nvarchar(255) NULL,
    Adresa_PRJ_PSC nvarchar(20) NULL,
    Uzamceno int NULL,
    Adresa_DOD_Stat nvarchar(100) NULL,
    DOD_Banka_Nazev nvarchar(100) NULL,
    DOD_Banka_Ucet nvarchar(50) NULL
GO

-- The amount of a payment as the imports compare it (ImportDoklady.CheckUhradaExist).
ALTER TABLE DOKLADY_Uhrady ADD Castka_Uhrady decimal(18,2) NULL
GO

-- Paid amount of each document.
CREATE VIEW std_Uhrady AS
SELECT ID_Doklad, SUM(isnull(Castka, 0)) AS Castka FROM DOKLADY_Uhrady GROUP BY ID_Doklad
GO

ALTER TABLE DOKLADY_Prijemky ADD ID_Mena_Cizi int NULL
GO

-- VAT of a document by rate, in the main currency and in the document's currency (_Cizi).
CREATE TABLE DOKLADY_DPH (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doklad int NULL,
    Sazba decimal(18,2) NULL,
    Zaklad decimal(18,2) NULL,
    Dan decimal(18,2) NULL,
    SDani decimal(18,2) NULL,
    Zaklad_Cizi decimal(18,2) NULL,
    Dan_Cizi decimal(18,2) NULL,
    SDani_Cizi decimal(18,2) NULL
)
GO

-- VAT rates (table in 65_tecdoc.sql): IDKey 1 standard, 2 reduced, as 038 reads them.
INSERT INTO GLOBAL_DPH_Sazby (IDKey, Hodnota) VALUES (1, 21), (2, 12)
GO

-- Partner's own accounting preset, number in the other system and days to pay.
ALTER TABLE SYSTEM_Kontakty ADD Predkontace nvarchar(50) NULL, Splatnost int NULL
GO

ALTER TABLE PROVOZOVNY_CIS_Strediska ADD UctoStrana int NULL
GO

-- Accounting presets of sold items (Core.NETCore.Accounting.Presets.Polozka_Prodej).
CREATE TABLE UCTO_Predkontace_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Druh int NULL,
    ID_TypPolozky int NULL,
    Strana int NULL,
    Predkontace nvarchar(50) NULL
)
GO

-- Settings of the Pohoda, Money and Symfonia exports (SET_ID keyed; rows 283, 285 and 286 hold an XSLT
-- template) and of the MKSoft export per centre (its configuration as XML in row 999).
CREATE TABLE EDI_SETTINGS_Pohoda (
    ID int IDENTITY(1,1) PRIMARY KEY,
    SET_ID int NULL,
    SET_VALUE nvarchar(500) NULL,
    Poznamka nvarchar(500) NULL,
    Xslt_Template nvarchar(max) NULL
)
GO

CREATE TABLE EDI_SETTINGS_MKSOFT (
    ID int IDENTITY(1,1) PRIMARY KEY,
    SET_ID int NULL,
    SET_VALUE nvarchar(500) NULL,
    IDStredisko int NULL,
    XML_Configuration nvarchar(max) NULL
)
GO
-- The MKSoft export's accounts of a received document per supplier (setMKSOFT_PDL, EditPredkontace).
CREATE TABLE EDI_SETTINGS_MKSOFT_Predkontace (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDKontakt int NULL,
    ZakladDane_MD nvarchar(50) NULL,
    ZakladDane_DL nvarchar(50) NULL,
    DPH_MD nvarchar(50) NULL,
    DPH_DL nvarchar(50) NULL,
    DPH_Typ nvarchar(50) NULL
)
GO
