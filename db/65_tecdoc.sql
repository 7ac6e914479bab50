-- Spare-parts catalogue, 055 IxlezaTecdoc (menu key TACDOC_SEARCH, Ixleza.Tecdoc.TecDocSearch): the
-- search by number and by vehicle, the result grid with the shop's own groups and stock, the
-- search history, and the catalogue stand-in's own tables.

-- Groups of goods as the catalogue pairs them: catalogue number without spaces, dots, dashes and
-- slashes (TecDoc_Kod_Pair) and catalogue brand (TecDoc_BrandID).
ALTER TABLE SKLAD_Produkty ADD
    TecDoc_Kod_Pair nvarchar(50) NULL,
    TecDoc_BrandID int NULL,
    eshop_hide int NULL,
    ID_SazbaDPH int NULL,
    MinOrderMJ float NULL,
    has_replacing int NULL,
    Info_VraceniZbozi nvarchar(255) NULL,
    Priorita_Indiv int NULL,
    Priorita int NULL,
    Eshop_IndivDod int NULL,
    Eshop_IndivDodText nvarchar(50) NULL,
    Cena_Nakupni float NULL
GO

ALTER TABLE SKLAD_Karty ADD
    MJ_Rezervace float NULL
GO

-- The partner's currency (prices in the result grid are shown in it); a supplier's priority,
-- hiding when out of stock and short name in the shop.
-- (ID_Mena is added in 53_partneri.sql.)
ALTER TABLE SYSTEM_KONTAKTY ADD
    JeDodavatel_Priorita int NULL DEFAULT 0,
    JeDodavatel_SkrytKdyzNeni_Eshop int NULL,
    JeDodavatel_ZkratkaEshop nvarchar(20) NULL
GO

-- The shop's own technical properties of a group (ID_Produkt_Typ 1) are 58_cross.sql's
-- SKLAD_CIS_Vlastnosti and CROSS_Vlastnosti.

-- Further catalogue numbers of a group (TecDocNo_Raw as TecDoc_Kod_Pair).
CREATE TABLE sklad_produkty_tecdocccnumbers (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Skupina int NULL,
    TecDocNo_Raw nvarchar(50) NULL,
    TecDocBrandID int NULL
)
GO

-- VAT rates (Hodnota in per cent).
CREATE TABLE GLOBAL_DPH_Sazby (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDKey int NULL,
    Hodnota float NULL
)
GO

-- Stock that suppliers report per group (table in 53_partneri.sql).
ALTER TABLE SYSTEM_Kontakty_Dodavatele_StavSkladu ADD ID_Skupina int NULL
GO

-- The customer's basket (ID_Objednavka -1: not yet ordered) of a session (038 Basket: the item
-- found again by its GUID, its codes, prices per unit and in total, before and after the discount,
-- without and with VAT, in the main and the foreign currency, and the search it came from).
CREATE TABLE SHOP_Basket (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Objednavka int NULL,
    ID_Zakaznik int NULL,
    ID_Zakaznik_Provozovna int NULL,
    ID_Skupina int NULL,
    MJ_Objednano float NULL,
    ID_Distributor int NULL,
    GUID nvarchar(50) NULL,
    SessionGUID nvarchar(50) NULL,
    ID_Produkt int NULL,
    ID_SkladKarta int NULL,
    Kod_Skupiny nvarchar(100) NULL,
    Kod_Produktu nvarchar(100) NULL,
    Kod_Vyrobce nvarchar(100) NULL,
    Kod_Dodavatele nvarchar(100) NULL,
    Znacka nvarchar(50) NULL,
    Popis nvarchar(255) NULL,
    Cena_MJ float NULL,
    Cena_MJ_sDPH float NULL,
    Cena_MJ_PoSleve float NULL,
    Cena_MJ_PoSleve_sDPH float NULL,
    Cena_Celkem float NULL,
    Cena_Celkem_sDPH float NULL,
    Cena_Celkem_PoSleve float NULL,
    Cena_Celkem_PoSleve_sDPH float NULL,
    Sleva_Procenta float NULL,
    Sleva_Castka float NULL,
    Cena_Priplatky float NULL,
    Cena_Priplatky_sDPH float NULL,
    Cena_MJ_Cizi float NULL,
    Cena_MJ_sDPH_Cizi float NULL,
    Cena_MJ_PoSleve_Cizi float NULL,
    Cena_MJ_PoSleve_sDPH_Cizi float NULL,
    Cena_Celkem_Cizi float NULL,
    Cena_Celkem_sDPH_Cizi float NULL,
    Cena_Celkem_PoSleve_Cizi float NULL,
    Cena_Celkem_PoSleve_sDPH_Cizi float NULL,
    Sleva_Castka_Cizi float NULL,
    Cena_Priplatky_Cizi float NULL,
    Cena_Priplatky_sDPH_Cizi float NULL,
    ID_Mena int NULL,
    ID_Mena_Cizi int NULL,
    Poznamka nvarchar(50) NULL,
    DPHSazba float NULL,
    HistoryInfo nvarchar(300) NULL
)
GO

-- A partner's contacts (SYSTEM_Kontakty_SeznamKontaktu): table in 53_partneri.sql.

-- Searches of the shop's customers (TecDocSearchEngine.SearchHistory2) and their saved vehicles.
CREATE TABLE SHOP_SearchHistory (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Partner int NULL,
    SearchType int NULL,
    Search_Description nvarchar(255) NULL,
    Search_CarTypeID int NULL,
    Search_CarManuID int NULL,
    CarManuName nvarchar(100) NULL,
    Search_CarModelID int NULL,
    CarModelName nvarchar(100) NULL,
    Search_CarEngineID int NULL,
    CarEngineName nvarchar(100) NULL,
    Search_Number nvarchar(50) NULL,
    Date datetime NULL
)
GO

CREATE TABLE SHOP_EnhancedInfo_SPZ (
    ID int IDENTITY(1,1) PRIMARY KEY,
    CustomerID int NULL,
    SPZ nvarchar(20) NULL,
    VIN nvarchar(50) NULL,
    Description nvarchar(255) NULL,
    Search_Description nvarchar(255) NULL,
    SearchType int NULL,
    Search_CarTypeID int NULL,
    Search_CarManuID int NULL,
    Search_CarModelID int NULL,
    Search_CarEngineID int NULL,
    Date datetime NULL,
    IDUserCreated int NULL
)
GO

-- The user's own searches in the catalogue (Core's Catalogs.Tecdoc.SearchHistory):
-- SearchType 1 a vehicle, 2 a number.
CREATE TABLE TECDOC_SearchHistory (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_User int NULL,
    SearchType int NULL,
    Number nvarchar(50) NULL,
    CarTypeID int NULL,
    CarManuID int NULL,
    CarModelID int NULL,
    CarEngineID int NULL,
    Description nvarchar(255) NULL,
    Datum datetime NULL
)
GO

-- One search's catalogue hits, by session (Core's Catalogs.Tecdoc.UI; ctlTecDocReplacement).
CREATE TABLE SHOP_TecDocConnector (
    ID int IDENTITY(1,1) PRIMARY KEY,
    SessionGUID nvarchar(50) NULL,
    Kod nvarchar(50) NULL,
    articleNo nvarchar(50) NULL,
    brandID int NULL,
    brandName nvarchar(100) NULL,
    genericArticleName nvarchar(250) NULL,
    articleKey nvarchar(50) NULL,
    articleId int NULL,
    articleLinkId int NULL,
    genericArticleId int NULL
)
GO

-- Passenger cars for the quick vehicle search (ctlCarSearchPopUpForm; filled by Core's
-- Catalogs.Tecdoc.DataUpdate.UpdateCarTable). ModelFrom/ModelTo as yyyymm, EngLit in 1/100 l.
CREATE TABLE TECDOC_Cars (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ManuID int NULL,
    ModelID int NULL,
    EngID int NULL,
    EngFuel nvarchar(50) NULL,
    EngFuelX nvarchar(50) NULL,
    ModelFrom int NULL,
    ModelTo int NULL,
    Manu nvarchar(100) NULL,
    Model nvarchar(100) NULL,
    EngLit int NULL,
    Eng nvarchar(100) NULL,
    EngKw int NULL,
    EngPS int NULL,
    EngMCode nvarchar(100) NULL
)
GO

-- Catalogue brands (TecDoc_ID the catalogue's brand number; 008, 024 read them too).
CREATE TABLE TECDOC_Brands (
    ID int IDENTITY(1,1) PRIMARY KEY,
    TecDoc_ID int NULL,
    Name nvarchar(100) NULL
)
GO

-- The catalogue itself: the stand-in for the outside catalogue service (stubs/TecDocProxy reads
-- these tables). Articles, their further numbers (NumberType 1 OE, 2 trade, 3 comparable,
-- 11 seller), attributes, documents, part lists; vehicle manufacturers, models and vehicles
-- (yyyymm, kW, hp, ccm, motor code); assembly groups and the links of articles to vehicles.
CREATE TABLE TECDOC_Articles (
    ArticleId int PRIMARY KEY,
    ArticleNo nvarchar(50) NULL,
    ArticleName nvarchar(250) NULL,
    BrandNo int NULL,
    GenericArticleId int NULL
)
GO

CREATE TABLE TECDOC_ArticleNumbers (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ArticleId int NULL,
    NumberType int NULL,
    Number nvarchar(50) NULL
)
GO

CREATE TABLE TECDOC_ArticleAttributes (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ArticleId int NULL,
    AttrId int NULL,
    AttrName nvarchar(100) NULL,
    AttrValue nvarchar(100) NULL,
    AttrUnit nvarchar(20) NULL
)
GO

CREATE TABLE TECDOC_ArticleDocuments (
    DocId nvarchar(50) PRIMARY KEY,
    ArticleId int NULL,
    DocTypeId int NULL,
    DocFileType nvarchar(50) NULL,
    DocData varbinary(max) NULL
)
GO

CREATE TABLE TECDOC_PartLists (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ArticleId int NULL,
    PartArticleId int NULL,
    Quantity int NULL
)
GO

CREATE TABLE TECDOC_Manufacturers (
    ManuId int PRIMARY KEY,
    ManuName nvarchar(100) NULL,
    CarType int NULL
)
GO

CREATE TABLE TECDOC_Models (
    ModelId int PRIMARY KEY,
    ManuId int NULL,
    ModelName nvarchar(100) NULL,
    YearFrom int NULL,
    YearTo int NULL
)
GO

CREATE TABLE TECDOC_Vehicles (
    CarId int PRIMARY KEY,
    ModelId int NULL,
    ManuId int NULL,
    CarName nvarchar(100) NULL,
    YearFrom int NULL,
    YearTo int NULL,
    PowerKw int NULL,
    PowerHp int NULL,
    Capacity int NULL,
    MotorCode nvarchar(50) NULL
)
GO

CREATE TABLE TECDOC_AssemblyGroups (
    NodeId int PRIMARY KEY,
    ParentNodeId int NULL,
    Name nvarchar(100) NULL
)
GO

CREATE TABLE TECDOC_ArticleLinks (
    ArticleLinkId int PRIMARY KEY,
    ArticleId int NULL,
    CarId int NULL,
    NodeId int NULL
)
GO

-- A few articles of the stand-in catalogue: two brands, four articles, one car.
INSERT INTO TECDOC_Brands (TecDoc_ID, Name) VALUES (9001, N'NORDFILTR'), (9002, N'AUTODIL-CZ')
GO

INSERT INTO TECDOC_Articles (ArticleId, ArticleNo, ArticleName, BrandNo, GenericArticleId) VALUES
 (90001, N'NF 101', N'Olejový filtr', 9001, 7),
 (90002, N'NF 202', N'Vzduchový filtr', 9001, 8),
 (90003, N'BP-55.1', N'Sada brzdových destiček', 9002, 402),
 (90004, N'AD 7744', N'Olejový filtr', 9002, 7)
GO

INSERT INTO TECDOC_ArticleNumbers (ArticleId, NumberType, Number) VALUES
 (90001, 1, N'03L 115 562'),
 (90004, 1, N'03L 115 562'),
 (90003, 1, N'1K0 698 151')
GO

INSERT INTO TECDOC_ArticleAttributes (ArticleId, AttrId, AttrName, AttrValue, AttrUnit) VALUES
 (90001, 1, N'Výška', N'76', N'mm'),
 (90001, 2, N'Vnější průměr', N'65', N'mm'),
 (90003, 1, N'Tloušťka', N'19', N'mm')
GO

INSERT INTO TECDOC_Manufacturers (ManuId, ManuName, CarType) VALUES (9101, N'ŠKODA', 1)
GO
INSERT INTO TECDOC_Models (ModelId, ManuId, ModelName, YearFrom, YearTo) VALUES (9201, 9101, N'Octavia II (1Z3)', 200406, 201305)
GO
INSERT INTO TECDOC_Vehicles (CarId, ModelId, ManuId, CarName, YearFrom, YearTo, PowerKw, PowerHp, Capacity, MotorCode) VALUES
 (9301, 9201, 9101, N'1.6 TDI', 200906, 201305, 77, 105, 1598, N'CAYC')
GO
INSERT INTO TECDOC_AssemblyGroups (NodeId, ParentNodeId, Name) VALUES
 (100001, NULL, N'Filtry'), (100002, 100001, N'Olejový filtr'), (100003, NULL, N'Brzdy')
GO
INSERT INTO TECDOC_ArticleLinks (ArticleLinkId, ArticleId, CarId, NodeId) VALUES
 (1, 90001, 9301, 100002), (2, 90003, 9301, 100003), (3, 90004, 9301, 100002)
GO
