-- 053 Objednavky: customer orders (OBJEDNAVKY rows of ID_Typ 1, made by 038's Objednavka.Create and
-- CreateItem_NEW) and what their list (OBJED_ODBER, ctlObjednavky) reads beside them.

-- Orders: the supplier's (the firm's), the customer's and the recipient's address and contacts copied in (ImportInfoOdberatel,
-- ImportInfoPrijemce), the transport's branch, distribution, printing and release flags.
ALTER TABLE OBJEDNAVKY ADD
    Adresa_ODB_Nazev nvarchar(140) NULL,
    Adresa_ODB_Ulice nvarchar(100) NULL,
    Adresa_ODB_Mesto nvarchar(140) NULL,
    Adresa_ODB_PSC nvarchar(10) NULL,
    Adresa_ODB_Okres nvarchar(50) NULL,
    Adresa_ODB_Kraj nvarchar(30) NULL,
    Adresa_ODB_Stat nvarchar(50) NULL,
    Adresa_ODB_ICO nvarchar(20) NULL,
    Adresa_ODB_DIC nvarchar(20) NULL,
    Adresa_ODB_ICDPH nvarchar(20) NULL,
    ODB_Telefon nvarchar(30) NULL,
    ODB_Fax nvarchar(30) NULL,
    ODB_Mobil nvarchar(30) NULL,
    ODB_Email nvarchar(60) NULL,
    ODB_Www nvarchar(50) NULL,
    Adresa_PRJ_Nazev nvarchar(140) NULL,
    Adresa_PRJ_Ulice nvarchar(100) NULL,
    Adresa_PRJ_Mesto nvarchar(140) NULL,
    Adresa_PRJ_PSC nvarchar(10) NULL,
    Adresa_PRJ_Okres nvarchar(50) NULL,
    Adresa_PRJ_Kraj nvarchar(30) NULL,
    Adresa_PRJ_Stat nvarchar(50) NULL,
    Adresa_PRJ_ICO nvarchar(20) NULL,
    Adresa_PRJ_DIC nvarchar(20) NULL,
    PRJ_Telefon nvarchar(30) NULL,
    PRJ_Fax nvarchar(30) NULL,
    PRJ_Mobil nvarchar(30) NULL,
    PRJ_Email nvarchar(60) NULL,
    PRJ_Www nvarchar(50) NULL,
    ID_Doprava_Poddoprava int NULL,
    DistributedOrderID int NULL,
    DistributedPartnerInfo nvarchar(255) NULL,
    Printed int NULL,
    WaitForNextOrder int NULL,
    LockRelease int NULL,
    Adresa_DOD_Nazev nvarchar(140) NULL,
    Adresa_DOD_Ulice nvarchar(100) NULL,
    Adresa_DOD_Mesto nvarchar(140) NULL,
    Adresa_DOD_PSC nvarchar(10) NULL,
    Adresa_DOD_Okres nvarchar(50) NULL,
    Adresa_DOD_Kraj nvarchar(30) NULL,
    Adresa_DOD_Stat nvarchar(50) NULL,
    Adresa_DOD_ICO nvarchar(20) NULL,
    Adresa_DOD_DIC nvarchar(20) NULL,
    Adresa_DOD_ICDPH nvarchar(20) NULL,
    DOD_Telefon nvarchar(30) NULL,
    DOD_Fax nvarchar(30) NULL,
    DOD_Mobil nvarchar(30) NULL,
    DOD_Email nvarchar(60) NULL,
    DOD_Www nvarchar(50) NULL,
    DOD_Banka_Nazev nvarchar(120) NULL,
    DOD_Banka_Ucet nvarchar(50) NULL
GO

-- Items: prices in both price levels and currencies, discounts, the source of the item
-- (HistoryInfo), the vehicle and the picking state.
ALTER TABLE OBJEDNAVKY_Polozky ADD
    ID_MJednotka int NULL,
    ID_Mena int NULL,
    Kurz float NULL,
    ID_Pripad int NULL,
    ID_Vozidlo int NULL,
    ID_Objednavka_Dodavatele int NULL,
    Uzavreno int NULL,
    Cena_MJ2 float NULL,
    Cena_MJ_Cizi2 float NULL,
    Cena_MJ_PoSleve2 float NULL,
    Cena_MJ_PoSleve_Cizi float NULL,
    Cena_MJ_PoSleve_Cizi2 float NULL,
    Cena_Celkem2 float NULL,
    Cena_Celkem_Cizi float NULL,
    Cena_Celkem_Cizi2 float NULL,
    Cena_Celkem_PoSleve2 float NULL,
    Cena_Celkem_PoSleve_Cizi float NULL,
    Cena_Celkem_PoSleve_Cizi2 float NULL,
    Sleva_Procenta float NULL,
    Sleva_Castka float NULL,
    Sleva_Castka2 float NULL,
    Sleva_Castka_Cizi float NULL,
    Sleva_Castka_Cizi2 float NULL,
    HistoryInfo nvarchar(300) NULL,
    Nerezervovat int NULL,
    Neobjednavat int NULL,
    Vychystano int NULL,
    workstateID int NULL,
    ActionPrice int NULL,
    CustomerInfo1 nvarchar(50) NULL
GO

-- Amounts of order items prepared for transport, per release; the release commit stamps when and by
-- whom.
CREATE TABLE OBJEDNAVKY_Polozky_TransportPrepare (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDPolozkaObjednavky int NULL,
    IDPolozkaRelease int NULL,
    Mnozstvi float NULL,
    DateCommited datetime NULL,
    IDUserCommited int NULL
)
GO

-- Pick-up branches of the parcel carrier (transport's sub-transport of an order).
CREATE TABLE DOPRAVA_CIS_Zasilkovna_Branches (
    ID int PRIMARY KEY,
    Country nvarchar(10) NULL,
    Name nvarchar(255) NULL
)
GO

-- The realisation (OBJEDNAVKY_REALIZACE) lists orders of the last 30 days (SettingForObjednavky.DobaPlatnostiObjednavky).
INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (100053070, N'30')
GO

-- The partner's register entry, which 038's Partner.PartnerInfo reads when an order takes its customer's data (ImportInfoOdberatel).
ALTER TABLE SYSTEM_Kontakty ADD
    SpisovaZnacka nvarchar(100) NULL,
    SpisovaZnacka_2 nvarchar(50) NULL,
    SpisovaZnacka_3 nvarchar(50) NULL
GO

-- The realisation (FrmVydejObjednavek) lists the orders of the centres that a warehouse serves, and the
-- originally released quantity of each release; the release commit (ctlCommitReleaseBySupplier,
-- ByCustomer) stamps who committed a release and reads the batch (ReleaseGUID) it was made in, and the
-- received order's items (Synaptic_Objednavky_Prijate_Polozky) its expedition state and who set it.
CREATE TABLE PROVOZOVNY_CIS_Sklady_Strediska (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDSklad int NULL,
    IDStredisko int NULL
)
GO

ALTER TABLE OBJEDNAVKY_Polozky_Release ADD
    ORIGQTY float NULL,
    IDObjednavka int NULL,
    ReleaseGUID nvarchar(50) NULL,
    IDUserCommit int NULL,
    ExpeditionStatus int NULL,
    IDUserExpeditionStatusChange int NULL
GO

-- The release commit (ctlCommitReleaseByCustomer, BySupplier) reads what remains of an item.
ALTER TABLE OBJEDNAVKY_Polozky ADD Mnozstvi_Zbyva float NULL
GO

-- What the realisation reads of an order (its own final document and its type) and of its items
-- (pro-forma delivery note, sort order, forced release).
ALTER TABLE OBJEDNAVKY ADD
    FinalDocumentSeparate int NULL,
    FinalDocumentType int NULL
GO

ALTER TABLE OBJEDNAVKY_Polozky ADD
    ProformaDL int NULL,
    SortOrder int NULL,
    ForceRelease int NULL
GO

-- Customer orders waiting for their immediate release (038 Objednavka.AddToFastRelease, 053's
-- release with Vynutit); Commited 1 once released.
CREATE TABLE OBJEDNAVKY_FastRelease (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDSklad int NULL,
    IDStredisko int NULL,
    IDObjednavka int NULL,
    DateCreated datetime NULL,
    Commited int NULL
)
GO
