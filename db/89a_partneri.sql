-- 046 Partneri and its neighbours: partner logins, history of discount changes, price lists of
-- services, a supplier's merged warehouses and price statistics, margins, contact persons'
-- contacts, other registration numbers, e-shop brand markups, verification levels, and the views
-- of suppliers, main bank accounts and phones that 041, 042, 043 and 045 read.

-- Partners logged in through the internet interface (020 dpPartners, 030 ShowLastMessage).
CREATE TABLE _Sysevents_Partners (
    ID_Kontakt int NOT NULL,
    State int NULL,
    Datum datetime NULL,
    IP nvarchar(100) NULL
)
GO

-- History of a customer's discounts (frmSlevy's ChangeLogger writes, frmSlevyZmeny lists);
-- ChangeIDType 1 set, 2 changed, 3 removed.
CREATE TABLE GLOBAL_CHL_SYSTEM_Kontakty_Slevy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Zakaznik int NULL,
    ID_Hladina int NULL,
    ID_Dodavatel int NULL,
    ID_Skupina int NULL,
    ID_Skupina_Typ int NULL,
    Orig_Rabat_Procenta float NULL,
    Orig_Rabat_Procenta_Min float NULL,
    Orig_Marze_Procenta float NULL,
    Orig_Marze_Procenta_Min float NULL,
    Orig_ValidTo datetime NULL,
    Orig_EndPriceCharge float NULL,
    New_Rabat_Procenta float NULL,
    New_Rabat_Procenta_Min float NULL,
    New_Marze_Procenta float NULL,
    New_Marze_Procenta_Min float NULL,
    New_ValidTo datetime NULL,
    New_EndPriceCharge float NULL,
    ChangeDate datetime NULL,
    ChangeIDUser int NULL,
    ChangeIDType int NULL
)
GO

-- A partner's price lists and their items; only the current (Je_Aktualni) services list
-- (Je_Sluzby) is offered (022 Synaptic_Podpora_Ceny, Synaptic_Sluzby_Ceny; 044
-- Sluzba_Polozky_Ceniku; 046 ctlMinicross deletes).
CREATE TABLE SYSTEM_Kontakty_Ceniky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    Je_Aktualni int NULL,
    Je_Sluzby int NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_Ceniky_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Cenik int NULL,
    Cizi_Kod nvarchar(50) NULL,
    Cizi_Nazev nvarchar(255) NULL,
    Cena_MJ float NULL
)
GO

-- A customer's individual prices and quantity discounts (88zd_objednavky_editor.sql made the
-- tables): ID_Typ 0 a fixed price (Cena), 1 a discount (Sleva), and who entered the row and when
-- (Add_IndivCena, IndivCenyImport, Core ZvlastniCenik.Save; Add_MnozstevSleva).
ALTER TABLE SYSTEM_Kontakty_Indivceny ADD
    Sleva float NULL,
    ID_Typ int NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL
GO
ALTER TABLE SYSTEM_Kontakty_Indivceny_Ms ADD
    Cena float NULL,
    ID_Typ int NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL
GO

-- A supplier's warehouses merged into one of its branches (frmSlucovaniSkladu; 038
-- SettingForIxlezaWeb), and which warehouses the e-shop shows (EshopView, also frmSyncConfig).
CREATE TABLE SYSTEM_Kontakty_Dodavatele_SpojeneSklady (
    IDDodavatel int NULL,
    IDSklad int NULL,
    IDPobocka int NULL
)
GO

ALTER TABLE PROVOZOVNY_CIS_Sklady ADD EshopView int NULL
GO

-- Tracking of a supplier's purchase prices: on/off, days, brands joined by '|'
-- (frmSupplierStatsConfiguration).
CREATE TABLE SYSTEM_Kontakty_Dodavatele_Statistiky (
    IDSupplier int NOT NULL,
    StatsPriceActive int NULL,
    StatsPriceDurationDays int NULL,
    StatsPriceBrands nvarchar(4000) NULL
)
GO

-- A partner's margin (038 Partner.MarzePodrizeneho; IDSkupina -1: all groups).
CREATE TABLE SYSTEM_Kontakty_Marze (
    IDPartner int NOT NULL,
    IDSkupina int NULL,
    Marze float NULL
)
GO

-- A contact person's phones, e-mails and other contacts (AX_Kontakty_Telefony(_Full) on the
-- person card, Add_Kontakt).
CREATE TABLE SYSTEM_Kontakty_Osoby_SeznamKontaktu (
    ID int IDENTITY(1,1) PRIMARY KEY,
    OsobaID int NULL,
    TypKontaktuID int NULL,
    ObsahKontaktu nvarchar(255) NULL,
    ObsahKontaktu_Unicode nvarchar(255) NULL,
    Popis nvarchar(1500) NULL,
    Je_Hlavni int NULL,
    TypO int NULL,
    TypA int NULL,
    TypT int NULL
)
GO

-- A partner's other registration numbers, named by a code-list item (ctlPartner).
CREATE TABLE SYSTEM_Kontakty_OstRegistrCisla (
    ID int IDENTITY(1,1) PRIMARY KEY,
    KontaktID int NULL,
    NazevCislaID int NULL,
    Cislo nvarchar(50) NULL
)
GO

-- Markup per brand on prices synchronised to a customer's e-shop (frmSyncConfig).
CREATE TABLE SYSTEM_Kontakty_SYNC_Prices (
    IDKontakt int NOT NULL,
    BrandName nvarchar(100) NULL,
    PercentAdd float NULL
)
GO

-- Levels of a partner's verification (FrmProvereni offers those up to the user's own level,
-- UZIVATELE.ID_Provereni); 0 is a partner not verified yet, the level of a new partner.
CREATE TABLE UZIVATELE_CIS_Provereni (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

INSERT INTO UZIVATELE_CIS_Provereni (ID, Nazev) VALUES (0, N'Neprověřeno')
GO

-- Suppliers with their abbreviation (043 FDSupplierOptions, 046 Synaptic_Kontakty_Dodavatele).
CREATE VIEW v_KONTAKTY_Dodavatele AS
SELECT ID, JeDodavatel_Zkratka AS Zkratka, NazevFirmy AS Nazev, JeDodavatel
FROM SYSTEM_Kontakty
GO

-- A partner's main bank account (042 Synaptic_Pohledavky_ZavazkyBaliku; 045 Synaptic_Banka_Zavazky,
-- frmAddPrikaz).
CREATE VIEW std_HlavniBankovniUcet AS
SELECT ID, ID_Kontakt, Ucet, Mena FROM v_KONTAKTY_Bankucet WHERE isnull(Je_Hlavni, 0) = 1
GO

-- A partner's phones (code list 31, item 421), one row each (041 odberatele_Obraty(_Vyvoj)).
CREATE VIEW std_Kontakt AS
SELECT KontaktID, ObsahKontaktu FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID = 421
GO
