-- Core screens: chart of accounts, payments, product names and the
-- warehouse structure, BI month plans, import sessions, locked periods and the company texts.

-- Chart of accounts (UCTO_OSNOVA, FrmUctoPredkontaceEditor; 028 reads Cislo, Nazev, Inventarizovat).
CREATE TABLE UCTO_Predkontace (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Cislo nvarchar(6) NULL,
    Nazev nvarchar(100) NULL,
    ID_TypUctu int NULL,
    Inventarizovat int NULL
)
GO

-- Payments of documents (UHRADY, FrmSeznamUhrad; 045 reads them for debts and claims).
CREATE TABLE DOKLADY_Uhrady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doklad int NULL,
    Datum datetime NULL,
    Castka decimal(18, 2) NULL,
    Castka_Cizi decimal(18, 2) NULL
)
GO

-- Product groups: level 1 groups, level 2 subgroups under ID_Parent (STR_SORTIMENT,
-- FrmStrukturaSkladu; an assortment's ID_Skupina is its subgroup).
CREATE TABLE SKLAD_CIS_ProduktoveSkupiny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Parent int NULL,
    ID_Level int NULL,
    Nazev nvarchar(100) NULL
)
GO

-- Import sessions (NETCore.Import.ImportSessions): table IMPORT_Sessions in 53_partneri.sql.
-- Locked months (LockPeriod, FrmPeriodLocking; Periody.Overovani).
CREATE TABLE PERIODY_Uzamceni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Rok int NULL,
    Mesic int NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL
)
GO

-- The company texts in HTML (terms of business, delivery terms, complaints rules: settings
-- 777, 778, 779) are longer than a setting value was.
ALTER TABLE Z_SYSTEM_GLOBAL_SETTING ALTER COLUMN SET_VALUE nvarchar(max) NULL
GO

-- Attendance print rows, one per day of the printed month, tagged with the print's Guid
-- (NETCore.Dochazka.Print.GenerujDenniDataproTisk; 060 AX_DochazkaDetail deletes them after).
CREATE TABLE PERSONALISTIKA_VykazPrace_Detaily_Print (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Guid nvarchar(50) NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL,
    TypDne nvarchar(100) NULL,
    Prichod datetime NULL,
    Odchod datetime NULL,
    Odpracovano decimal(9, 2) NULL
)
GO

