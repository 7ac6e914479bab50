-- 022 Produkty: the product card (Karta_Produktu with its price control Synaptic_Produkty_Ceny, the
-- price level editor Edit_Skupina, the new-product dialog frmAddProdukt and the archiving dialog).
-- The card's own values of a product (SKLAD_Produkty, ID_Level 2), written by its save.
ALTER TABLE SKLAD_Produkty ADD
    DINFO_ID_MaterialObalu int NULL,
    DINFO_VahaObalu float NULL,
    DINFO_VahaCelkem float NULL,
    Katalog_Nazev nvarchar(30) NULL,
    Katalog_Strana nvarchar(10) NULL,
    ID_Label int NULL,
    Tisk1ksSkladovehoStitku int NULL,
    Poznamka_Tisk_Cenovka nvarchar(255) NULL,
    BonusSystem_Individual int NULL,
    BonusSystem_HodnotaFaktura float NULL,
    BonusSystem_HodnotaDobropis float NULL,
    Vyprodej int NULL,
    VyprodejDatum datetime NULL,
    Priplatek1 int NULL,
    Priplatek2 int NULL,
    Priplatek3 int NULL,
    Priplatek1Castka float NULL,
    Priplatek2Castka float NULL,
    Priplatek3Castka float NULL,
    Priplatek1Popis nvarchar(50) NULL,
    Priplatek2Popis nvarchar(50) NULL,
    Priplatek3Popis nvarchar(50) NULL,
    CelniKod nvarchar(50) NULL,
    ITS_OriginCountry nvarchar(3) NULL,
    Price_DisableDiscount int NULL,
    Price_UseGlobalPolicy int NULL,
    Cena_Nakupni2 float NULL,
    ExtraIndivCeny int NULL,
    Archivace_IDUzivatel int NULL,
    Archivace_Datum datetime NULL
GO

-- A price row's discount amount, counter-price margin and who changed it how (Zmena_Zpusob 1 download,
-- 2 edited by the user).
ALTER TABLE SKLAD_Produkty_Ceny ADD
    Rabat_Castka float NULL,
    Marze_Procenta float NULL,
    Zmena_IDUzivatel int NULL,
    Zmena_Zpusob int NULL
GO

ALTER TABLE SKLAD_Karty ADD Cena_PosledniNakupni float NULL
GO
