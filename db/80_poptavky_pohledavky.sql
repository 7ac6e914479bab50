-- 040 Poptavky: enquiries (POPTAVKY; ID_Typ 1 to suppliers, 2 from customers) with the
-- supplier's (DOD), customer's (ODB) and recipient's (PRJ) addresses and bank details copied in
-- at saving, and their items (POPTAVKY_Polozky; ID_Typ 1 a product card, 2 a free text).
CREATE TABLE POPTAVKY (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Typ int NULL,
    Cislo nvarchar(50) NULL,
    Datum datetime NULL,
    ID_Kontakt int NULL,
    ID_Prijemce int NULL,
    ID_Stredisko int NULL,
    ID_Zavedl int NULL,
    ID_Vyrizuje int NULL,
    ID_Pripad int NULL,
    Poznamka nvarchar(max) NULL,
    Adresa_DOD_Nazev nvarchar(500) NULL,
    Adresa_DOD_Ulice nvarchar(500) NULL,
    Adresa_DOD_PSC nvarchar(10) NULL,
    Adresa_DOD_Mesto nvarchar(500) NULL,
    Adresa_DOD_Okres nvarchar(500) NULL,
    Adresa_DOD_Kraj nvarchar(500) NULL,
    Adresa_DOD_Stat nvarchar(500) NULL,
    Adresa_DOD_ICO nvarchar(30) NULL,
    Adresa_DOD_DIC nvarchar(30) NULL,
    DOD_Banka_Ucet nvarchar(150) NULL,
    DOD_Banka_Nazev nvarchar(500) NULL,
    Adresa_ODB_Nazev nvarchar(500) NULL,
    Adresa_ODB_Ulice nvarchar(500) NULL,
    Adresa_ODB_PSC nvarchar(10) NULL,
    Adresa_ODB_Mesto nvarchar(500) NULL,
    Adresa_ODB_Okres nvarchar(500) NULL,
    Adresa_ODB_Kraj nvarchar(500) NULL,
    Adresa_ODB_Stat nvarchar(500) NULL,
    Adresa_ODB_ICO nvarchar(30) NULL,
    Adresa_ODB_DIC nvarchar(30) NULL,
    Adresa_ODB_Tel nvarchar(50) NULL,
    ODB_Banka_Ucet nvarchar(150) NULL,
    ODB_Banka_Nazev nvarchar(500) NULL,
    Adresa_PRJ_Nazev nvarchar(500) NULL,
    Adresa_PRJ_Ulice nvarchar(500) NULL,
    Adresa_PRJ_PSC nvarchar(10) NULL,
    Adresa_PRJ_Mesto nvarchar(500) NULL,
    Adresa_PRJ_Stat nvarchar(500) NULL
)
GO

CREATE TABLE POPTAVKY_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Poptavka int NULL,
    ID_Typ int NULL,
    ID_Produkt int NULL,
    ID_MJednotka int NULL,
    ID_Pripad int NULL,
    Mnozstvi float NULL,
    Popis nvarchar(250) NULL,
    Poznamka nvarchar(250) NULL
)
GO

-- 042 Pohledavky: claim packages (DOKLADY_Pohledavky_Baliky; the issued invoices of a package point
-- at it through DOKLADY.ID_Pohledavka), the steps taken or planned on a package
-- (DOKLADY_Pohledavky_Reseni; ID_Uzivatel -1 a step the automat planned), the kinds of step with
-- their row colour (ARGB) and of agreement, and the automat's sequence of steps (TypCekani 1
-- waits DobaCekani days from the package's creation, 2 from the step before). A package's archiving
-- (Dialog.archivace) keeps by whom and when; a step may be an agreement (Je_Dohoda, AddReseni).
CREATE TABLE DOKLADY_Pohledavky_Baliky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Cislo nvarchar(50) NULL,
    ID_Partner int NULL,
    ID_Zavedl int NULL,
    ID_Resitel int NULL,
    Datum datetime NULL,
    ID_Stredisko int NULL,
    ID_Provozovna int NULL,
    ID_Mena int NULL,
    ID_PosledniAkce int NULL,
    ID_PosledniAkce_Provedena int NULL,
    ID_PosledniReseni int NULL,
    Archivace int NULL,
    Archivace_IDUzivatel int NULL,
    Archivace_Datum datetime NULL,
    PocetDokladu int NULL,
    PocetJednani int NULL,
    Castka_Celkova float NULL,
    Castka_Uhrazeno float NULL,
    Poznamka nvarchar(350) NULL,
    Datum_Aktualizace datetime NULL
)
GO

CREATE TABLE DOKLADY_Pohledavky_CIS_Reseni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(200) NULL,
    Barva int NULL
)
GO

CREATE TABLE DOKLADY_Pohledavky_CIS_Dohody (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(200) NULL
)
GO

CREATE TABLE DOKLADY_Pohledavky_Reseni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Pohledavka int NULL,
    ID_Reseni int NULL,
    ID_Dohoda int NULL,
    ID_Uzivatel int NULL,
    Je_Dohoda int NULL,
    Je_Splneno int NULL,
    Datum datetime NULL,
    Dohoda_Termin datetime NULL,
    Datum_Zavedeni datetime NULL,
    Poznamka nvarchar(max) NULL
)
GO

CREATE TABLE DOKLADY_Pohledavky_Automat (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Reseni int NULL,
    DobaCekani int NULL,
    TypCekani int NULL,
    SortIndex int NULL
)
GO

-- The claim documents (ID_TypDokladu 6) that the debtors' generator makes, with their last
-- step, and what the debtors' list and the generator read of documents.
-- (The day it was made, the second foreign amount, the fee and the rounding are in 77.)
ALTER TABLE DOKLADY ADD
    Podepsano int NULL,
    ID_Pohledavka_PoslAkce int NULL
GO

-- Documents with what is paid and what is left to pay (the generator picks overdue invoices by
-- it; 042's package documents and 045's payables list show the partner, the document's type,
-- kind, currency (Mena_Cizi, the symbol), form of payment and the partner's usual transport).
CREATE VIEW std_Doklady AS
SELECT DOKLADY.ID, DOKLADY.ID_Kontakt, DOKLADY.ID_Sklad, DOKLADY.ID_Stredisko, DOKLADY.ID_TypDokladu, DOKLADY.ID_DruhDokladu,
       DOKLADY.ID_Pohledavka, DOKLADY.Je_Uhrazeno, DOKLADY.Je_Storno, DOKLADY.Podepsano, DOKLADY.Datum, DOKLADY.Datum_Prijeti,
       DOKLADY.Datum_Splatnost, DOKLADY.ID_Mena, DOKLADY.Kurz, SYSTEM_KONTAKTY.NazevFirmy AS Nazev_Firmy,
       isnull(DOKLADY.Castka,0) AS Castka_Fakturovano, isnull(Uhrady.Castka,0) AS Castka_Uhrazena,
       isnull(DOKLADY.Castka,0) - isnull(Uhrady.Castka,0) AS Zbyva_Uhradit, MenaCizi.Val_4 AS Mena_Cizi,
       DOKLADY_CIS_FormyUhrady.FormaUhrady, DOKLADY_CIS_Typy.Nazev AS Typ_Dokladu, DOKLADY_CIS_Druhy.Nazev AS DruhDokladu,
       DOKLADY.VariabilniSymbol, DOKLADY.KonstantniSymbol, DOKLADY.SpecifickySymbol,
       DOPRAVA_CIS_SkupinyDoprav.NazevDopravy AS DopravaOB, DOKLADY.Poznamka
FROM DOKLADY
LEFT JOIN (SELECT ID_Doklad, sum(Castka) AS Castka FROM DOKLADY_Uhrady GROUP BY ID_Doklad) Uhrady ON Uhrady.ID_Doklad = DOKLADY.ID
LEFT JOIN SYSTEM_KONTAKTY ON SYSTEM_KONTAKTY.ID = DOKLADY.ID_Kontakt
LEFT JOIN a_Ciselnik MenaCizi ON MenaCizi.ID = DOKLADY.ID_Mena_Cizi
LEFT JOIN DOKLADY_CIS_FormyUhrady ON DOKLADY_CIS_FormyUhrady.ID = DOKLADY.ID_FormaUhrady
LEFT JOIN DOKLADY_CIS_Typy ON DOKLADY_CIS_Typy.ID = DOKLADY.ID_TypDokladu
LEFT JOIN DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu
LEFT JOIN DOPRAVA_CIS_SkupinyDoprav ON DOPRAVA_CIS_SkupinyDoprav.ID = SYSTEM_KONTAKTY.Doprava_Ostatni_Val
GO

-- The partner-name view gains the partner's default form of payment (the packages' list).
DROP VIEW V_KONTAKTY_NAZEV
GO

CREATE VIEW V_KONTAKTY_NAZEV AS
SELECT SYSTEM_KONTAKTY.ID, SYSTEM_KONTAKTY.NazevFirmy AS Nazev, SYSTEM_KONTAKTY.JeDodavatel_Zkratka AS Dodavatel_Zkratka, SYSTEM_KONTAKTY.ICO, SYSTEM_KONTAKTY.DIC,
       SYSTEM_KONTAKTY.Ulice AS ADR_Ulice, SYSTEM_KONTAKTY.PSC AS ADR_PSC, SYSTEM_KONTAKTY.Mesto AS ADR_Mesto,
       SYSTEM_KONTAKTY.Okres AS ADR_Okres, SYSTEM_KONTAKTY.Kraj AS ADR_Kraj, SYSTEM_KONTAKTY.Stat AS ADR_Stat,
       SYSTEM_KONTAKTY.VychoziFormaUhrady
FROM SYSTEM_KONTAKTY
GO
