-- Cross references (057): OE numbers of manufacturers (CROSS_Oem), the manufacturers
-- (CROSS_Vyrobci) and their types, the links of OE numbers to product groups (CROSS_Connection),
-- breakdowns of a whole into parts (CROSS_Rozklady), technical properties (CROSS_Vlastnosti,
-- std_Vlastnosti_Produkty, SKLAD_CIS_Vlastnosti) and import sessions.

-- Groups (SKLAD_Produkty rows of level 1) as the cross screens read them (ID_Nazev, ID_Level and
-- Nazev_2 come from 50_astzalohy.sql); the import's own numbers (mdi's Save_VlastniCislo and
-- SaveUmisteni_Vlastni) by their maker (Reference), their location and the import that made them.
ALTER TABLE SKLAD_Produkty ADD ID_Sortiment int NULL, Archivace int NULL, Popis nvarchar(250) NULL,
    Reference nvarchar(100) NULL, Umisteni nvarchar(255) NULL, ID_Import int NULL
GO
-- The import that made a product name, and a name marked correct, which the import does not
-- rename (mdi's Save_Nazev and JeNazevSpravny).
ALTER TABLE SKLAD_CIS_Nazvy ADD ID_Import int NULL, Je_Spravny int NULL
GO

CREATE TABLE CROSS_CIS_TypyVyrobcu (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

CREATE TABLE CROSS_Vyrobci (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    ID_Typ int NULL,
    TecDocBrandID int NULL
)
GO

-- OEM_Cislo_EX1/EX2: the number without spaces, dots, dashes and slashes, as the search compares it.
CREATE TABLE CROSS_Oem (
    ID int IDENTITY(1,1) PRIMARY KEY,
    OEM_Cislo nvarchar(35) NULL,
    OEM_Cislo_EX1 nvarchar(35) NULL,
    OEM_Cislo_EX2 nvarchar(35) NULL,
    ID_Vyrobce int NULL,
    ID_Vyrobce_Typ int NULL,
    ID_Nazev int NULL,
    Nazev_2 nvarchar(150) NULL,
    Poznamka nvarchar(250) NULL,
    ID_Import int NULL,
    Archivace int NULL
)
GO

CREATE TABLE CROSS_Connection (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Oem int NULL,
    ID_Produkt int NULL,
    ID_Import int NULL
)
GO

-- ID_Typ_Celek / ID_Typ_Dil: 1 a group (own number), 2 an OE number.
CREATE TABLE CROSS_Rozklady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Celek int NULL,
    ID_Typ_Celek int NULL,
    ID_Dil int NULL,
    ID_Typ_Dil int NULL,
    Privlastek nvarchar(25) NULL,
    ID_Privlastek int NULL
)
GO

CREATE TABLE SKLAD_CIS_Nazvy_Privlastky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Privlastek nvarchar(100) NULL
)
GO

CREATE TABLE SKLAD_CIS_Vlastnosti (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    ID_Sortiment int NULL,
    ID_MernaJadnotka int NULL
)
GO

-- ID_Produkt_Typ: 1 a product group, 2 an OE number.
CREATE TABLE CROSS_Vlastnosti (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Produkt int NULL,
    ID_Produkt_Typ int NULL,
    ID_Vlastnost int NULL,
    Hodnota_Text nvarchar(250) NULL,
    Hodnota_Cislo float NULL,
    ID_MernaJednotka int NULL
)
GO

CREATE TABLE std_Vlastnosti_Produkty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Produkt int NULL,
    ID_Vlastnost int NULL,
    Hodnota_Text nvarchar(250) NULL,
    Hodnota_Cislo float NULL
)
GO

-- The cross imports' own sessions (ctlCross's import info, mdi's SaveImport).
CREATE TABLE CROSS_Import (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(150) NULL,
    Poznamka nvarchar(250) NULL,
    Soubor nvarchar(250) NULL,
    Datum datetime NULL,
    ID_Uzivatel int NULL,
    Zacatek datetime NULL,
    Konec datetime NULL
)
GO

-- The import's conversions of imported names, properties and manufacturers to the right ones
-- (mdi's PrevedNazevSpravny, PrevedVlastnostSpravnou, PrevedVyrobce; Kontrola_Nazvy and
-- Kontrola_Vyrobci save them).
CREATE TABLE CROSS_PD_Nazvy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev_Original nvarchar(100) NULL,
    Nazev_Spravny nvarchar(100) NULL
)
GO

CREATE TABLE CROSS_PD_Vlastnosti (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Puvodni_Vlastnost nvarchar(100) NULL,
    Spravna_Vlastnost nvarchar(100) NULL
)
GO

CREATE TABLE CROSS_PD_Vyrobci (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Vyrobce_Puvodni nvarchar(100) NULL,
    Vyrobce_Spravny nvarchar(100) NULL
)
GO

-- Links of an OE number (ID_Parent) to an aftermarket number (ID_Child) (mdi's Save_SpojeniOemAfm).
CREATE TABLE CROSS_Related (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Parent int NULL,
    ID_Child int NULL,
    ID_Import int NULL
)
GO

-- Kinds of replacement that the import meets (mdi's Save_Nahrada_Typ).
CREATE TABLE SKLAD_CIS_Nahrady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    ID_Import int NULL
)
GO

-- Manufacturer types: the manufacturer dialog preselects the third.
SET IDENTITY_INSERT CROSS_CIS_TypyVyrobcu ON
INSERT INTO CROSS_CIS_TypyVyrobcu (ID, Nazev) VALUES (1, N'Výrobce vozidel (OE)')
INSERT INTO CROSS_CIS_TypyVyrobcu (ID, Nazev) VALUES (2, N'Výrobce dílů')
INSERT INTO CROSS_CIS_TypyVyrobcu (ID, Nazev) VALUES (3, N'Ostatní')
SET IDENTITY_INSERT CROSS_CIS_TypyVyrobcu OFF
GO

-- The rights of the cross numbers list (Core AccessRightManager.enmAccessRightType; Export is 268).
INSERT INTO UZIVATELE_Opravneni_Seznam (ID, Nazev, ID_Level) VALUES (4721, N'Cross - odstranit čísla', 1)
INSERT INTO UZIVATELE_Opravneni_Seznam (ID, Nazev, ID_Level) VALUES (4722, N'Cross - odstranit spojení', 1)
INSERT INTO UZIVATELE_Opravneni_Seznam (ID, Nazev, ID_Level) VALUES (4723, N'Cross - upravit čísla', 1)
GO
