-- 022 Produkty: the group card (Karta_Skupiny), the service card (Karta_Sluzba), PCLSkupiny and
-- the controls on the group card (replacements, bill of materials, OE numbers, EAN codes, TecDoc
-- links, e-shop categories, suppliers' products, group prices) and the new-group dialogs.
-- The columns of a group card that its load and save name.
ALTER TABLE SKLAD_Produkty ADD
    Datum_Aktualizace datetime NULL,
    Datum_Vytvoreni datetime NULL,
    ID_Zmenil int NULL,
    ID_MJ_Nakupni int NULL,
    Nazev_3 nvarchar(150) NULL,
    SearchCode nvarchar(40) NULL,
    Eshop_Popis nvarchar(max) NULL,
    EvidovatVyrobniCisla int NULL,
    ExportCenik_Produkty int NULL,
    ExportCenik_Skupiny int NULL,
    UseSystemName int NULL,
    IsInXmlFeed int NULL,
    Quality nvarchar(100) NULL,
    QuantityMJ float NULL,
    SetSell int NULL,
    SetCountPrice int NULL,
    SpotrebniDan float NULL,
    TecDoc_Locked int NULL,
    UCT_Predkontace int NULL,
    UCT_Predkontace_Ucet nvarchar(50) NULL,
    -- A service's name on prints (Karta_Sluzba).
    Nazev_Tisk nvarchar(80) NULL,
    -- The group has replacements (ctlReplacing), its suppliers' own priority (ctlSublistProdukty)
    -- and its manager (the card is locked for others) and a copy's original group (ctlCopies).
    Nahrady_Stav int NULL,
    IndividualniPriorita int NULL,
    ID_Manager int NULL,
    IDOrigin int NULL
GO
-- The users' profiles for new groups (frmAddGroup_Fast): preset values and whether they are locked.
CREATE TABLE SKLAD_Produkty_ProfilZalozeni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    Znacka nvarchar(100) NULL,
    ZnackaZamek int NULL,
    ZnackaID nvarchar(20) NULL,
    ZnackaIDZamek int NULL,
    Skupina nvarchar(100) NULL,
    SkupinaZamek int NULL,
    Podskupina nvarchar(100) NULL,
    PodskupinaZamek int NULL,
    Sortiment nvarchar(100) NULL,
    SortimentZamek int NULL,
    Nazev nvarchar(100) NULL,
    NazevZamek int NULL,
    VypocetCen int NULL
)
GO
-- A group's further bar codes (ctlSkupinaEAN) and OE numbers (ctlOEList).
CREATE TABLE SKLAD_Produkty_EAN (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Skupina int NULL,
    BarCode nvarchar(100) NULL
)
GO
CREATE TABLE SKLAD_Produkty_OE (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDSkupina int NULL,
    OE nvarchar(100) NULL
)
GO
-- A group's links to vehicles and parts of the TecDoc catalogue (AX_VazbyTecDoc, Add_VazbaTecDoc).
CREATE TABLE SKLAD_Produkty_VazbyTecDoc (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Skupina int NULL,
    TecDoc_TypVozidla int NULL,
    TecDoc_ManufacturerID int NULL,
    TecDoc_ModelID int NULL,
    TecDoc_CarID int NULL,
    TecDoc_assemblyGroupNodeId int NULL,
    Typ nvarchar(100) NULL,
    Vyrobce nvarchar(100) NULL,
    Model nvarchar(200) NULL,
    Motorizace nvarchar(200) NULL,
    Sortiment nvarchar(500) NULL
)
GO
-- The e-shop categories (ctlEshopStructure, SetEshopStructure) and the groups in them; a category
-- shows all its goods unless OnStockOnly (read as a boolean) is set.
CREATE TABLE SKLAD_Produkty_EshopStructure (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Level int NULL,
    ID_Parent int NULL,
    ID_Uzivatel int NULL,
    Nazev nvarchar(250) NULL,
    Datum_Vytvoreno datetime NULL,
    Popis nvarchar(800) NULL,
    Expanded int NULL,
    Deleted int NULL,
    IsRoot int NULL,
    IsTop int NULL,
    SortIndex int NULL,
    ShowBB int NULL,
    OnStockOnly int NULL DEFAULT 0
)
GO
CREATE TABLE SKLAD_Produkty_EshopStructure_Connection (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Skupina int NULL,
    ID_Slozka int NULL
)
GO
-- The free group numbers offered by the new-group wizard (FrmNoveCislo, Synaptic_Produkty_Cisla),
-- with the user who added one and when (Synaptic_Produkty_Cisla, FrmNavrhar, tool_BarcodeGenerator).
CREATE TABLE SKLAD_Produkty_VolnaCisla (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Cislo nvarchar(50) NULL,
    Popis nvarchar(250) NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL
)
GO
-- Group prices in a foreign currency (ctlCenySkupin): the discount amount and the margin.
ALTER TABLE SKLAD_Produkty_Ceny_Cizi ADD Rabat_Castka float NULL, Marze_Procenta float NULL
GO
