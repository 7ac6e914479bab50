-- 022 Produkty: the price actions (CENOVE_AKCE: FrmCenoveAkce with CenoveAkce, the action editor
-- frmAkce, its item lists CenoveAkcePolozky, CenoveAkcePolozkyZaBodyKarty/Skupiny and the
-- conditional items ctlSPECPolozky, frmPodminenaPolozka, ctlPPPodminky, ctlPPPolozky and addPP*;
-- SKLAD_Produkty_Akce and its items are made in 88zd_objednavky_editor.sql).
-- The columns of an action that frmAkce loads and saves, and its HTML page (frmAkceHTML). A new
-- action (Database.NewID) has the type -1, frmAkce's "<není nastaveno>".
ALTER TABLE SKLAD_Produkty_Akce ADD
    IDTyp int NULL DEFAULT -1,
    IDInfoTyp int NULL,
    ShopCatalogueType int NULL,
    ID_Page int NULL,
    OnlyOnStock int NULL,
    OnlyOnStockID int NULL,
    ShowWelcomePage int NULL,
    ShowLoginPage int NULL,
    ShowCatalogPage int NULL,
    ShowSliderContent int NULL,
    ShowAtRightBanners int NULL,
    DoNotShowRightSideIfMainPage int NULL,
    ShowProdsInTiles int NULL,
    ShowProdsInCarousel int NULL,
    Maloobchod int NULL,
    maloobchodurl nvarchar(500) NULL,
    BannerImage varbinary(max) NULL,
    BannerImageExt nvarchar(10) NULL,
    BannerImageSmall varbinary(max) NULL,
    BannerImageExtSmall nvarchar(10) NULL,
    SliderImage varbinary(max) NULL,
    SliderImageExt nvarchar(10) NULL,
    HTML nvarchar(max) NULL
GO

-- When an action's item was ended (038's CenoveAkce closes items whose stock ran out;
-- Add_ProduktAkcePolozka shows it).
ALTER TABLE SKLAD_Produkty_Akce_Polozky ADD ClosedDate datetime NULL
GO

-- Items for points: a product group's points (ID_Typ 1) or a structure group's coefficient (ID_Typ 2).
CREATE TABLE SKLAD_Produkty_Akce_PolozkyZaBody (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Akce int NULL,
    ID_Typ int NULL,
    ID_Skupina int NULL,
    ID_PSkupina int NULL,
    ID_PPodskupina int NULL,
    Body float NULL,
    Koeficient float NULL,
    UseEvenForPriceValuating int NULL
)
GO

-- The images of an action's HTML page.
CREATE TABLE SKLAD_Produkty_Akce_Images (
    ID int IDENTITY(1,1) PRIMARY KEY,
    AkceID int NULL,
    FileName nvarchar(250) NULL,
    FileNameFullPath nvarchar(500) NULL,
    FileNameURL nvarchar(500) NULL,
    FileLenght int NULL,
    FileData varbinary(max) NULL
)
GO

-- Conditional items of an action: the item, its conditions (a group and quantity, or a structure
-- group/subgroup) and what it gives (goods or a service, quantity and price).
CREATE TABLE SKLAD_Produkty_Akce_SPEC (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDAkce int NULL,
    Nazev nvarchar(50) NULL,
    Popis nvarchar(50) NULL,
    IDEvaluation int NULL,
    PartnerMustConfirm int NULL,
    HideCondition int NULL
)
GO

CREATE TABLE SKLAD_Produkty_Akce_SPEC_Podminky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Akce int NULL,
    ID_Spec int NULL,
    ID_Typ int NULL,
    IDSkupina int NULL,
    IDPSkupina int NULL,
    IDPPodskupina int NULL,
    Mnozstvi float NULL
)
GO

CREATE TABLE SKLAD_Produkty_Akce_SPEC_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Akce int NULL,
    ID_Spec int NULL,
    ID_Typ int NULL,
    IDSkupina int NULL,
    Mnozstvi float NULL,
    Cena float NULL
)
GO

-- What a partner drew of an action's conditional items, per order, day or the whole action
-- (038 NETCore.Marketing.CenoveAkce: GetActiveSpecItemsUsed, SetActionSpecStatus). The insert
-- names no Vlozeno, which the reader needs: it is the time of the insert.
CREATE TABLE SKLAD_Produkty_Akce_SPEC_Cerpani (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Partner int NULL,
    ID_Akce int NULL,
    ID_Spec int NULL,
    ID_Order int NULL,
    Vlozeno datetime NULL DEFAULT getdate(),
    Prijato int NULL,
    Odmitnuto int NULL,
    DocasnyZaznam int NULL
)
GO
