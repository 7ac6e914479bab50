-- Tables that 010 Ixleza7Logistics reads (LOGIS_RouteLoad: route load of today's issued delivery
-- notes and of open customer orders with the weight limit per route; LOGIS_RoutePlan: head
-- offices and their branches) and that Core's Partner.Delete, AutoFinisher and Dopravy use.

-- Partners (contacts), created by 47_callrecords.sql with the view V_KONTAKTY_NAZEV: the
-- columns of head offices, branches (Je_Provozovna=1 under ID_Centraly) and recipients.
ALTER TABLE SYSTEM_Kontakty ADD
    ZaraditJako nvarchar(100) NULL,
    TypKontaktu int NULL,
    ID_Status int NULL,
    Archivace int NULL,
    ID_Slozka int NULL,
    ID_Provereni int NULL,
    ID_Vlastnik int NULL,
    eshop_IDStredisko int NULL,
    Je_Provozovna int NULL,
    ID_Materska int NULL,
    ID_Centraly int NULL,
    Ulice nvarchar(100) NULL,
    PSC nvarchar(20) NULL,
    Mesto nvarchar(100) NULL,
    Okres nvarchar(100) NULL,
    Kraj nvarchar(100) NULL,
    Stat int NULL,
    ICO nvarchar(20) NULL,
    DIC nvarchar(20) NULL,
    Poznamka_1 nvarchar(max) NULL,
    DatumZavedeni datetime NULL,
    JeDodavatel_Zkratka nvarchar(20) NULL,
    GPSLon float NULL,
    GPSLat float NULL
GO

-- Routes (skupiny doprav) with their weight limit in kg.
CREATE TABLE DOPRAVA_CIS_SkupinyDoprav (
    ID int IDENTITY(1,1) PRIMARY KEY,
    NazevDopravy nvarchar(100) NULL,
    LimitVahy float NULL
)
GO

-- Products (level 2) under their groups (ID_Parent); a group (level 1) has ID_Parent -1, as the parts
-- read groups; weight per unit in kg.
CREATE TABLE SKLAD_Produkty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Parent int NULL DEFAULT -1,
    Kod_Zbozi nvarchar(50) NULL,
    TecDoc_BrandName nvarchar(100) NULL,
    DINFO_Vaha float NULL,
    ID_Dodavatel int NULL
)
GO

-- Stock of a product in a warehouse.
CREATE TABLE SKLAD_Karty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Sklad int NULL,
    ID_Produkt int NULL,
    MJ_FIFO float NULL
)
GO

-- Warehouse documents (ID_Typ 2: issued delivery notes) and their items (ID_Typ 1: goods).
CREATE TABLE DOKLADY_Prijemky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Typ int NULL,
    Datum datetime NULL,
    Je_Interni int NULL,
    ID_Dodavatel int NULL,
    ID_Prijemce int NULL,
    ID_Doprava int NULL
)
GO

CREATE TABLE DOKLADY_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Prijemka int NULL,
    ID_Typ int NULL,
    ID_Produkt int NULL,
    Mnozstvi_Vydej float NULL,
    Cena_MJ_PoSleve float NULL,
    Cena_Celkem_PoSleve float NULL
)
GO

-- Customer orders (ID_Typ 1), their items and the quantities released per warehouse.
CREATE TABLE OBJEDNAVKY (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Typ int NULL,
    Datum datetime NULL,
    ID_Stredisko int NULL,
    ID_Kontakt int NULL,
    ID_Prijemce int NULL,
    ID_Doprava int NULL
)
GO

CREATE TABLE OBJEDNAVKY_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Objednavka int NULL,
    ID_Produkt int NULL,
    Mnozstvi float NULL,
    Mnozstvi_Dodano float NULL,
    Mnozstvi_Zruseno float NULL,
    Cena_MJ_PoSleve float NULL
)
GO

CREATE TABLE OBJEDNAVKY_Polozky_Release (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDPolozka int NULL,
    IDSklad int NULL,
    Mnozstvi float NULL,
    ClosedQty float NULL,
    DateCommited datetime NULL
)
GO
