-- The web shop's administration, 024 IxleZaEshop (menu keys ESHOP_INFO, ESHOP_NAVSTEVY,
-- ESHOP_POPTAVKY, ESHOP_NASTAVENI, ESHOP_PageEdit, ESHOP_CUSTOMLINKS, ESHOP_DOWNLOADS).

-- Visits of the shop (the shop writes them): who (partner, branch, or user with SessionType 1),
-- when, how many queries, from which address.
CREATE TABLE SHOP_Visits (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    ID_Provozovna int NULL,
    ID_Uzivatel int NULL,
    SessionType int NULL,
    Datum_LogIn datetime NULL,
    Datum_LogOut datetime NULL,
    Queries int NULL,
    IP nvarchar(50) NULL
)
GO

-- Blocked IP addresses: SHOP_BlackList (53_partneri.sql).

-- Requests for products sent from the shop.
CREATE TABLE eshop_prehledpoptavky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Produkt int NULL,
    ID_Kontakt int NULL,
    Datum datetime NULL,
    Mnozstvi float NULL
)
GO

-- A product's name.
ALTER TABLE SKLAD_Produkty ADD Nazev_Polozky nvarchar(255) NULL
GO

CREATE VIEW std_NazevFirmy AS
SELECT SYSTEM_KONTAKTY.ID, SYSTEM_KONTAKTY.NazevFirmy AS Nazev_Firmy
FROM SYSTEM_KONTAKTY
GO

-- The partner-name view (with 70_ucto.sql's ICO and DIC) gains the partner's address.
DROP VIEW V_KONTAKTY_NAZEV
GO

CREATE VIEW V_KONTAKTY_NAZEV AS
SELECT SYSTEM_KONTAKTY.ID, SYSTEM_KONTAKTY.NazevFirmy AS Nazev, SYSTEM_KONTAKTY.JeDodavatel_Zkratka AS Dodavatel_Zkratka, SYSTEM_KONTAKTY.ICO, SYSTEM_KONTAKTY.DIC,
       SYSTEM_KONTAKTY.Ulice AS ADR_Ulice, SYSTEM_KONTAKTY.PSC AS ADR_PSC, SYSTEM_KONTAKTY.Mesto AS ADR_Mesto,
       SYSTEM_KONTAKTY.Okres AS ADR_Okres, SYSTEM_KONTAKTY.Kraj AS ADR_Kraj, SYSTEM_KONTAKTY.Stat AS ADR_Stat
FROM SYSTEM_KONTAKTY
GO

-- Pages of the shop (Lang: Ixleza.Controls.TSaver.Languages; PageCategoryID: CmsPageCategory),
-- their images, and the menus (IDMenuCategory: CmsMenuCategory; IDParent -1 at the top).
CREATE TABLE SHOP_Pages (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Title nvarchar(250) NULL,
    Seo nvarchar(250) NULL,
    Lang int NULL,
    PageCategoryID int NULL,
    HtmlDoc nvarchar(max) NULL
)
GO

CREATE TABLE SHOP_Pages_Images (
    ID int IDENTITY(1,1) PRIMARY KEY,
    PageID int NULL,
    FileName nvarchar(250) NULL,
    FileNameFullPath nvarchar(500) NULL,
    FileNameURL nvarchar(500) NULL,
    FileLenght bigint NULL,
    FileData varbinary(max) NULL
)
GO

CREATE TABLE SHOP_Menu (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDParent int NULL,
    Lang int NULL,
    IDMenuCategory int NULL,
    Title nvarchar(250) NULL,
    Tooltip nvarchar(250) NULL,
    URL nvarchar(350) NULL,
    IDPage int NULL,
    OrderIndex int NULL
)
GO

-- Links shown in the shop, and files to download.
CREATE TABLE SHOP_CustomLinks (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(250) NULL,
    [Desc] nvarchar(max) NULL,
    Link nvarchar(500) NULL,
    NewWindow bit NULL,
    RegisteredOnly bit NULL,
    IsCatalog int NULL,
    LinkType int NULL
)
GO

CREATE TABLE SHOP_DOWNLOADS (
    ID int IDENTITY(1,1) PRIMARY KEY,
    FileTitle nvarchar(250) NULL,
    FileGroup nvarchar(100) NULL,
    FileDescription nvarchar(max) NULL,
    FileName nvarchar(250) NULL,
    FileData varbinary(max) NULL,
    ValidFrom datetime NULL,
    ValidTo datetime NULL
)
GO

-- Which brands the shop shows, prefers (1) or hides (2) in a catalogue group and level, for a
-- partner (-1: all partners).
CREATE TABLE SHOP_BrandsConfiguration (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Partner int NULL,
    ID_ConstGroup int NULL,
    ID_Level int NULL,
    ID_Brand int NULL,
    ID_Status int NULL
)
GO

-- Orders that came from the shop carry ID_Uzivatel -55; an item's total after discount.
ALTER TABLE OBJEDNAVKY ADD ID_Uzivatel int NULL
GO
ALTER TABLE OBJEDNAVKY_Polozky ADD Cena_Celkem_PoSleve float NULL
GO
