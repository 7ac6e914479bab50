-- 001 Zapocty (offsets, ZAPOC_SEZNAM) and 037 Factoring (FACTOR_SEZNAM): the documents' columns
-- their lists, windows and items read and write, the items of an offset (DOKLADY_Zapocty) and
-- of a factoring (DOKLADY_Factoring), the payment forms and the two document kinds.

-- Offsets and factorings are DOKLADY rows: created and numbered (Datum_Vytvoreni, rounding),
-- sent and received (offsets), internal offset flag (ID_TypZapoctu), signature levels
-- (Podpis_LEVELn with who and when), the supplier's address (ImportInfoDodavatel), a factoring's
-- second amount and currency and its fee.
ALTER TABLE DOKLADY ADD
    Datum_Vytvoreni datetime NULL DEFAULT getdate(),
    Datum_Odeslani datetime NULL,
    ID_TypZapoctu int NULL,
    ID_Obsah int NULL,
    ID_Obsah_Stav int NULL,
    ID_Pripad int NULL,
    Zaokrouhleni_Styl int NULL,
    Zaokrouhleni_Typ int NULL,
    Adresa_DOD_Nazev nvarchar(140) NULL,
    Adresa_DOD_Ulice nvarchar(100) NULL,
    Adresa_DOD_Mesto nvarchar(140) NULL,
    Adresa_DOD_PSC nvarchar(10) NULL,
    Adresa_DOD_ICO nvarchar(20) NULL,
    Adresa_DOD_DIC nvarchar(20) NULL,
    Castka_Cizi_2 decimal(18,2) NULL,
    Castka_Poplatek decimal(18,2) NULL,
    ID_Mena_Cizi2 int NULL,
    Podpis_LEVEL1 int NULL,
    Podpis_LEVEL1_IDUzivatel int NULL,
    Podpis_LEVEL1_Datum datetime NULL,
    Podpis_LEVEL2 int NULL,
    Podpis_LEVEL2_IDUzivatel int NULL,
    Podpis_LEVEL2_Datum datetime NULL,
    Podpis_LEVEL4 int NULL,
    Podpis_LEVEL4_IDUzivatel int NULL,
    Podpis_LEVEL4_Datum datetime NULL,
    Podpis_LEVEL6_IDUzivatel int NULL,
    Podpis_LEVEL6_Datum datetime NULL,
    Podpis_LEVEL7 int NULL,
    Podpis_LEVEL7_IDUzivatel int NULL,
    Podpis_LEVEL7_Datum datetime NULL
GO

-- A document of an offset: which side (ID_Typ 1 liability, 2 receivable), the amount set off in
-- the main and in the offset's currency and the rate; Castka_Puvodni, the document's signed amount
-- when the offset proposal (FrmNavrhar) added it.
ALTER TABLE DOKLADY_Zapocty ADD
    ID_Typ int NULL,
    ID_Zapocet int NULL,
    ID_Mena int NULL,
    ID_Mena_Cizi int NULL,
    Castka_Pouzita decimal(18,2) NULL,
    Castka_Pouzita_Cizi decimal(18,3) NULL,
    Castka_Puvodni decimal(18,2) NULL,
    Kurz decimal(18,4) NULL,
    Poznamka nvarchar(500) NULL
GO

-- An invoice sold in a factoring, with its amount and currency.
ALTER TABLE DOKLADY_Factoring ADD
    ID_Factoring int NULL,
    ID_Mena int NULL,
    Castka decimal(18,2) NULL,
    Datum datetime NULL,
    Poznamka nvarchar(500) NULL
GO

-- What the document lists join (content, its state, business case).
CREATE TABLE DOKLADY_CIS_Obsah (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

CREATE TABLE DOKLADY_CIS_ObsahStav (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

CREATE TABLE DOKLADY_ObchodniPripady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

-- The partner's country, as the lists show it (std_Kontakty.ID_Stat).
ALTER TABLE SYSTEM_Kontakty ADD ID_Stat int NULL
GO

DROP VIEW std_Kontakty
GO

CREATE VIEW std_Kontakty AS
SELECT SYSTEM_Kontakty.ID, SYSTEM_Kontakty.NazevFirmy AS Nazev_Firmy, SYSTEM_Kontakty.ID_Stat
FROM SYSTEM_Kontakty
GO

-- Paid amount of each document, also in the document's currency.
DROP VIEW std_Uhrady
GO

CREATE VIEW std_Uhrady AS
SELECT ID_Doklad, SUM(isnull(Castka, 0)) AS Castka, SUM(isnull(Castka_Cizi, 0)) AS Castka_Cizi FROM DOKLADY_Uhrady GROUP BY ID_Doklad
GO

-- Payment forms (Core.NETCore.Payments.Enums.PaymentTypes) and the two document kinds.
SET IDENTITY_INSERT DOKLADY_CIS_FormyUhrady ON
INSERT INTO DOKLADY_CIS_FormyUhrady (ID, FormaUhrady) VALUES (1, N'Hotově')
INSERT INTO DOKLADY_CIS_FormyUhrady (ID, FormaUhrady) VALUES (2, N'Převodem')
INSERT INTO DOKLADY_CIS_FormyUhrady (ID, FormaUhrady) VALUES (3, N'Dobírkou')
INSERT INTO DOKLADY_CIS_FormyUhrady (ID, FormaUhrady) VALUES (4, N'Zápočtem')
INSERT INTO DOKLADY_CIS_FormyUhrady (ID, FormaUhrady) VALUES (5, N'Factoring')
SET IDENTITY_INSERT DOKLADY_CIS_FormyUhrady OFF
GO

SET IDENTITY_INSERT DOKLADY_CIS_Druhy ON
INSERT INTO DOKLADY_CIS_Druhy (ID, Zkratka, Nazev) VALUES (15551, N'ZAP', N'Zápočet')
INSERT INTO DOKLADY_CIS_Druhy (ID, Zkratka, Nazev) VALUES (15559, N'FAC', N'Factoring')
SET IDENTITY_INSERT DOKLADY_CIS_Druhy OFF
GO
