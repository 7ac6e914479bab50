-- Price lists and price changes (043 IxleZaCeny: PriceMgm frmPriceManager, cenpreh frmStat_Rozdily_NC_SC)
-- and the tables 038's price engine (Core.Shared.NETCore.Ceny.Prodejni.Zakaznika) reads.

-- Price levels (ID_Hladina, GLOBAL_CenoveHladiny) and price areas (regional price lists, ID_Area,
-- GLOBAL_PriceAreas; -1/NULL is the base price list) are 53_partneri.sql's.

-- Discounts of a product per price level and area in a foreign currency (ID_Mena).
CREATE TABLE SKLAD_Produkty_Ceny_Cizi (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Produkt int NULL,
    ID_Mena int NULL,
    ID_Hladina int NULL,
    ID_Area int NULL,
    Cena_Prodejni float NULL,
    Rabat_Procenta float NULL
)
GO

-- A supplier's (or, with ID_Kontakt -1, the global) discounts per price level and stock level
-- (ID_Skupina_Typ: -1 whole structure, 1 group, 2 subgroup, 3 assortment).
CREATE TABLE SYSTEM_Kontakty_Ceny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    ID_Hladina int NULL,
    ID_Skupina int NULL,
    ID_Skupina_Typ int NULL,
    ID_Area int NULL,
    Rabat_Procenta float NULL,
    Rabat_Procenta_Min float NULL,
    Rabat_Eshop float NULL,
    Marze_Procenta float NULL,
    Marze_Procenta_Min float NULL,
    Marze_Castka float NULL,
    ValidTo datetime NULL
)
GO

-- A supplier's margins per stock level and area.
CREATE TABLE SYSTEM_Kontakty_Ceny_Marze (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    ID_Skupina int NULL,
    ID_Skupina_Typ int NULL,
    ID_Area int NULL,
    Marze_Procenta float NULL,
    Marze_Procenta_Min float NULL,
    Marze_Procenta_Max float NULL,
    EndPriceCharge float NULL,
    TypSlevy int NULL
)
GO

-- Reference price rules (RuleMode 1 first price, 2 average; RuleContent the rule's items in XML).
CREATE TABLE SKLAD_Produkty_Cena_RCRules (
    ID int IDENTITY(1,1) PRIMARY KEY,
    RuleName nvarchar(100) NULL,
    RuleContent nvarchar(max) NULL,
    RuleMode int NULL,
    RulePercent float NULL
)
GO

-- A supplier's pricing: inherited discounts, own setting or the leading supplier's, and what the
-- prices are made from (046's FrmKopirovatDodavatele copies them to another supplier).
ALTER TABLE SYSTEM_Kontakty ADD
    TvorbaCen_DeditSlevy_Zakladni int NULL,
    TvorbaCen_DeditSlevy int NULL,
    TvorbaCen_Podle int NULL,
    ID_RidiciDodavatel int NULL,
    TvorbaCen_RidiciDodavatel int NULL,
    TvorbaCen_zPultoveCeny int NULL,
    TvorbaCen_zNkupniCeny int NULL,
    TvorbaCen_zPevnychCen int NULL
GO

-- A product's reference-price rule (its group and subgroup are 72_inventura.sql's columns).
ALTER TABLE SKLAD_Produkty ADD ID_RCRule int NULL
GO

ALTER TABLE SKLAD_CIS_ProduktoveSkupiny ADD IDRCRule int NULL, IDRCRule2 int NULL, UseRC int NULL
GO

ALTER TABLE SKLAD_CIS_Sortimenty ADD IDRCRule int NULL, IDRCRule2 int NULL, UseRC int NULL
GO

INSERT INTO GLOBAL_CenoveHladiny (Nazev, Rabat_Procenta) VALUES (N'Maloobchod', 0)
GO
INSERT INTO GLOBAL_CenoveHladiny (Nazev, Rabat_Procenta) VALUES (N'Velkoobchod', 10)
GO

-- The right that PriceMgm, cenpreh and SKLAD_PRIORITA_DODAV check.
INSERT INTO UZIVATELE_Opravneni_Seznam (ID, Nazev, ID_Level) VALUES (227, N'Správa cenové politiky', 1)
GO

-- The rows of a product import (ImportMOCProdukty): New marks the groups that the import found
-- missing, which it exports as the differential database.
CREATE TABLE IMPORT_KartySkupin (
    ID_Import int NULL,
    Kod_Zbozi nvarchar(50) NULL,
    Kod_TecDoc nvarchar(50) NULL,
    Znacka nvarchar(150) NULL,
    Nazev nvarchar(100) NULL,
    Sortiment nvarchar(100) NULL,
    ProduktovaPodskupina nvarchar(100) NULL,
    ProduktovaSkupina nvarchar(100) NULL,
    Nazev2 nvarchar(250) NULL,
    Poznamka nvarchar(250) NULL,
    TecDocBrandID int NULL,
    Cena_Nakupni float NULL,
    Kod_Objednaci nvarchar(50) NULL,
    New int NULL
)
GO
