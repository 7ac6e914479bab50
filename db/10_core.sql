-- Tables that the start reads and writes: users and their accounts (013 CoreLogin dlgLogin,
-- 020 LoginFormV9, 038 Uzivatele), global and per-user settings (038 Setting), system events
-- (038 Events), the company (038 Sidla), its branch, centre (stredisko) and warehouse (sklad).
-- Login records, record locks and the centre's warehouses are in 30_corelib.sql (Core's own SQL).
-- Flags that the code reads as Val(x & "") = 1 are int, not bit: a bit reads back as "True".

-- Users (people). Login reads Archivace and the name parts; Core's Users.User reads set_ID_Stredisko.
CREATE TABLE UZIVATELE (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Titul_Pred nvarchar(20) NULL,
    Jmeno nvarchar(50) NULL,
    Prijmeni nvarchar(50) NULL,
    Titul_Za nvarchar(20) NULL,
    Email nvarchar(100) NULL,
    ID_Provereni int NULL,
    Archivace int NULL,
    set_ID_Stredisko int NULL,
    Je_Ridic int NULL,
    Je_Uzivatel int NULL,
    Je_Uzivatel_Aktivni int NULL,
    Je_Zamestnanec int NULL,
    Je_Zamestnanec_Aktivni int NULL,
    Is_Pokladna int NULL,
    SystemHidden int NULL,
    Date_Valid datetime NULL
)
GO

-- Accounts: a user's login (Login, Heslo, Pin) and the groups. A group is an account row
-- without ID_Uzivatel; a user's account names its group in ID_Skupina, whose Login is the
-- group's name (SetUser: "Skupiny.Login as Skupina").
CREATE TABLE UZIVATELE_Ucty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    ID_Skupina int NULL,
    Login nvarchar(50) NULL,
    Heslo nvarchar(50) NULL,
    Pin int NULL,
    Je_Supervisor int NULL,
    BlockedModules nvarchar(max) NULL
)
GO

-- The user list that 038 Uzivatel (message recipients) reads.
CREATE VIEW v_UZIVATELE_Seznam AS
SELECT UZIVATELE.ID, UZIVATELE.Date_Valid, Ucty.Je_Supervisor, UZIVATELE.Je_Uzivatel, UZIVATELE.Je_Uzivatel_Aktivni,
       UZIVATELE.Je_Zamestnanec, UZIVATELE.Je_Zamestnanec_Aktivni, UZIVATELE.Is_Pokladna, UZIVATELE.SystemHidden,
       LTRIM(isnull(UZIVATELE.Prijmeni, '') + ' ' + isnull(UZIVATELE.Jmeno, '')) AS Uzivatel
FROM UZIVATELE LEFT JOIN UZIVATELE_Ucty Ucty ON Ucty.ID_Uzivatel = UZIVATELE.ID
GO

-- Global settings, one row per SET_ID (038 Setting.*, Service.VerifySetID; Core's Licencing.UI).
-- SET_ID is a bigint: 038 SettingForSkladProdukty.UvolneniObjednavky's keys (601177, order kind,
-- warehouse) can pass the int range, e.g. 6011771100 for warehouse 100.
CREATE TABLE Z_SYSTEM_GLOBAL_SETTING (
    ID int IDENTITY(1,1) PRIMARY KEY,
    SET_ID bigint NOT NULL,
    SET_VALUE nvarchar(500) NULL,
    SET_VALUE_N nvarchar(500) NULL
)
GO

-- Per-user settings (038 Service.VerifySetID with a user; 022 FrmNoveCislo, 057 Karta_Oem).
CREATE TABLE GLOBAL_Setting_User (
    ID int IDENTITY(1,1) PRIMARY KEY,
    SET_ID int NOT NULL,
    SET_IDUser int NOT NULL,
    SET_VALUE nvarchar(500) NULL
)
GO

-- System events that clients watch (038 Events, Core's Events.UI).
CREATE TABLE _Sysevents (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Event int NOT NULL,
    Datum datetime NULL,
    UsersDestination nvarchar(max) NULL
)
GO

-- The company's head office, row ID 1 (038 Sidla.Sidlo).
CREATE TABLE GLOBAL_SidloFirmy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ADR_Nazev nvarchar(100) NULL,
    ADR_Ulice nvarchar(100) NULL,
    ADR_Mesto nvarchar(100) NULL,
    ADR_PSC nvarchar(20) NULL,
    ADR_Okres nvarchar(50) NULL,
    ADR_Kraj nvarchar(50) NULL,
    ADR_Stat nvarchar(50) NULL,
    ADR_IDStat int NULL,
    ADR_Telefon nvarchar(50) NULL,
    ADR_Telefon2 nvarchar(50) NULL,
    ADR_Mobil nvarchar(50) NULL,
    ADR_Fax nvarchar(50) NULL,
    ADR_Fax2 nvarchar(50) NULL,
    ADR_Email nvarchar(100) NULL,
    ADR_Email2 nvarchar(100) NULL,
    ADR_Www nvarchar(100) NULL,
    ICO nvarchar(20) NULL,
    DIC nvarchar(20) NULL,
    ICDPH nvarchar(20) NULL,
    PlatceDPH int NULL,
    SpisovaZnacka1 nvarchar(100) NULL,
    SpisovaZnacka2 nvarchar(100) NULL,
    SpisovaZnacka3 nvarchar(100) NULL,
    SpisovaZnacka4 nvarchar(100) NULL
)
GO

-- The company's branches (provozovna); the start works in branch 1 (mdCurrent.IDProvozovna).
-- ADR_JakoSidlo = 1: the branch uses the head office's address (038 Sidla.Sidlo).
CREATE TABLE PROVOZOVNY (
    ID int IDENTITY(1,1) PRIMARY KEY,
    NazevFirmy nvarchar(100) NULL,
    ADR_JakoSidlo int NULL,
    ADR_Ulice nvarchar(100) NULL,
    ADR_Mesto nvarchar(100) NULL,
    ADR_PSC nvarchar(20) NULL,
    ADR_Okres nvarchar(50) NULL,
    ADR_Kraj nvarchar(50) NULL,
    ADR_Stat nvarchar(50) NULL,
    ADR_IDStat int NULL,
    ADR_Telefon nvarchar(50) NULL,
    ADR_Mobil nvarchar(50) NULL,
    ADR_Fax nvarchar(50) NULL,
    ADR_Email nvarchar(100) NULL,
    ADR_Www nvarchar(100) NULL
)
GO

-- Centres (strediska) of a branch (038 Strediska, SettingForBankaPokladnaUhrady; 020 main window):
-- a separate company's own bank account and bank (SettingForBankaPokladnaUhrady), and whether and
-- how a customer order made for the centre is printed (038 Objednavky.Odberatele.Objednavka.PrintOrder).
CREATE TABLE PROVOZOVNY_CIS_Strediska (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Provozovna int NULL,
    Number nvarchar(20) NULL,
    Nazev nvarchar(100) NULL,
    ADR_JinaFirma int NULL,
    ADR_BankUcet nvarchar(50) NULL,
    ADR_BankUcetBanka nvarchar(100) NULL,
    PrintOrder int NULL,
    PrintVS int NULL,
    Print_IDReport int NULL,
    Print_PrinterName nvarchar(255) NULL,
    Print_VSName nvarchar(100) NULL
)
GO

-- Warehouses (sklady): level 1 main warehouses, level 2 under ID_Parent (020 main window,
-- 038 SettingForIxlezaWeb). A delivery note made from an order (038 Sklad.Vydejka.CreateFromOrder)
-- prints by itself where FULLEDI_AutoPrint is 1: report FULLEDI_AutoPrintSpecIDReport on the station named.
CREATE TABLE PROVOZOVNY_CIS_Sklady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Provozovna int NULL,
    ID_Stredisko int NULL,
    ID_Level int NULL,
    ID_Parent int NULL,
    Number nvarchar(20) NULL,
    Name nvarchar(100) NULL,
    Popis nvarchar(255) NULL,
    NameEshop nvarchar(100) NULL,
    Archivace int NULL,
    Locked int NULL,
    IsMainStock int NULL,
    EshopFictiveState int NULL,
    EshopFictiveStateShow int NULL,
    EshopTooltip nvarchar(255) NULL,
    FULLEDI_AutoPrint int NULL,
    FULLEDI_AutoPrintStation nvarchar(100) NULL,
    FULLEDI_AutoPrintSpecIDReport int NULL
)
GO
