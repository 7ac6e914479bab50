-- 046 Partneri: the partner settings that Core's Partner reads and writes as SYSTEM_Kontakty
-- columns (e-shop sync, specification, invoicing, default reports, price setting).
ALTER TABLE SYSTEM_Kontakty ADD
    AutoFinisherAggregateSplitByDeliveryAddress int NULL,
    AutoFinisherAggregateSplitByTransport int NULL,
    AutoFinisherCashDocOverloadBehavior int NULL,
    AutoFinisherCashInvoiceOverloadBehavior int NULL,
    AutoFinisherCorrectionItemsBehavior int NULL,
    AutoFinisherCreditOverloadBehavior int NULL,
    ExcludeAutoFinisher int NULL,
    ExtID nvarchar(max) NULL,
    ExtIDUse int NULL,
    JeDodavatel int NULL,
    Osloveni nvarchar(max) NULL,
    PaymentTypeCorrection int NULL,
    PlatceDPH int NULL,
    PredkontaceByPartner nvarchar(max) NULL,
    PredkontaceUse int NULL,
    PriceListExportXMLConfig nvarchar(max) NULL,
    Refakturace int NULL,
    RefakturaceProcenta float NULL,
    RequireDeliveryConfirmation int NULL,
    SPECConfiguration int NULL,
    SPECDOCLineEnabled int NULL,
    SPECDOCLineNumber int NULL,
    SPECVATBase float NULL,
    SPECVATEnabled int NULL,
    SPECVATReduced float NULL,
    SYNCChargePercent_Merged float NULL,
    SYNCChargePercent_Separate float NULL,
    SYNCEnabled int NULL,
    SYNCLogin nvarchar(max) NULL,
    SYNCPwd nvarchar(max) NULL,
    SkupinaObjednavek int NULL,
    VariableSymbol nvarchar(max) NULL,
    DefaultReport_Faktury int NULL,
    DefaultReport_Paragony int NULL,
    DefaultReport_Dobropisy int NULL,
    DefaultReport_Vydejky int NULL,
    DefaultReport_OrdersToSupplier int NULL,
    ID_PrijemceZbozi int NULL,
    OnlineWS int NULL,
    OnlineWSType int NULL,
    OnlineWSUpdateOFFLine int NULL,
    UsePrefixResolution int NULL,
    UseBrandResolution int NULL,
    NavyseniNakupniCenyProcenta float NULL,
    EDIAvailability int NULL,
    EDIAutomatedOrderEnabled int NULL,
    EDIDontUseMinicross int NULL,
    EDIPercentCharge float NULL,
    EDISendCustomInfo int NULL,
    EDIUseStrediskoLogin int NULL,
    EDIUseSupplierInternalCode int NULL,
    Eshop_EnableChildRegistration int NULL,
    Eshop_IndividualZamykaniUctu int NULL,
    Eshop_IndividualZamykaniUctu_PocetHledani int NULL,
    Eshop_ViewBonusInfo int NULL,
    Eshop_ViewDiscount int NULL,
    Eshop_ViewInvoices int NULL,
    Eshop_ViewMechanicalItemsDetail int NULL,
    Eshop_ViewOrders int NULL,
    Eshop_ViewSellInfo int NULL,
    Eshop_ZablokovatDenniSlevy int NULL,
    Eshop_ZobrazitCislaSkupin int NULL,
    Eshop_ZpetneListyRights int NULL,
    ViewTypeStock int NULL,
    TecRMI int NULL,
    Subshop int NULL,
    Mechanic int NULL,
    LAXIMO int NULL,
    ID_Zavedl int NULL,
    Datum_Zavedeni datetime NULL,
    Price_GlobalPricing int NULL,
    Eshop_IDProvozovna int NULL,
    Eshop_IDSklad int NULL,
    ICDPH nvarchar(20) NULL,
    Eshop_Login nvarchar(100) NULL,
    Eshop_Heslo nvarchar(100) NULL,
    StandardDeliveryTakeBO int NULL,
    ReturnDays int NULL,
    MergeWarehouseTo int NULL,
    HideWhsOnEshop int NULL,
    DeliveryTermHours int NULL,
    DeliveryTermDays int NULL,
    EDIDefaultImportType int NULL,
    BonusovySystem_IndividualniHodnota int NULL,
    BonusovySystem_BodovaHodnotaFaktura float NULL,
    BonusovySystem_BodovaHodnotaDobropis float NULL,
    BarCode_NeplatneZnaky_Pocatek int NULL,
    BarCode_NeplatneZnaky_Konec int NULL,
    CenovaSkupina int NULL,
    ID_Area int NULL,
    Price_CustomerMode int NULL,
    ID_Mena int NULL,
    ID_MenaCenik int NULL
GO

-- Warnings shown on a partner's card (Add_Vystraha, ctlVystraha; Partner.get_MaVystrahy).
CREATE TABLE SYSTEM_Kontakty_Vystrahy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    Vystraha nvarchar(max) NULL,
    Deleted int NULL,
    DeletedDate datetime NULL,
    DeletedIDUzivatel int NULL
)
GO

-- A partner's phones, e-mails and other contacts (AX_Kontakty_Telefony; Partner.AddKontakt;
-- TypKontaktuID 424: e-shop e-mail, Core's Partneri.Email).
CREATE TABLE SYSTEM_Kontakty_SeznamKontaktu (
    ID int IDENTITY(1,1) PRIMARY KEY,
    KontaktID int NULL,
    TypKontaktuID int NULL,
    ObsahKontaktu nvarchar(255) NULL,
    ObsahKontaktu_Unicode nvarchar(255) NULL,
    Popis nvarchar(255) NULL,
    TypO int NULL,
    TypA int NULL,
    TypT int NULL
)
GO

-- Code lists of the partner card: order groups, credit ratings, ordering profiles.
CREATE TABLE SYSTEM_Kontakty_SkupinyObjednavek (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_CIS_Bonita (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Popis nvarchar(255) NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_Settings_Profiles (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ProfileName nvarchar(80) NULL
)
GO

-- Items added to a partner's documents automatically (sctlAutomatickePolozky).
CREATE TABLE SYSTEM_Kontakty_AutomatickePolozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    ID_Produkt int NULL,
    Mnozstvi float NULL,
    Popis nvarchar(255) NULL
)
GO

-- Product groups linked to a partner (ctlMeziskupinySpojeni).
CREATE TABLE SKLAD_MeziskupinySpojeni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    ID_Skupina int NULL
)
GO

-- Numbered texts (Translator.LocalizedString), per language.
CREATE TABLE GLOBAL_LocalizedStrings (
    ID int NOT NULL,
    Lang nvarchar(10) NULL,
    Text nvarchar(max) NULL
)
GO

-- User roles: what a role hides in prices and what it sees in each section (User.RoleOption).
ALTER TABLE UZIVATELE ADD ID_Role int NULL
GO

CREATE TABLE UZIVATELE_Role (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Popis nvarchar(255) NULL,
    HideSupplier int NULL,
    HideBuyPrice int NULL
)
GO

CREATE TABLE UZIVATELE_Role_Sekce (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Role int NULL,
    ID_Sekce int NULL,
    ID_Volba int NULL
)
GO

-- A supplier's delivery times (ctlDeliveryTimes; 038 SettingForIxlezaWeb.GetDeliveryTimes and
-- Transport.DeliveryTimes, which also read the supplier's branch a time is for).
CREATE TABLE DELIVERY_Times (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDTyp int NULL,
    IDStredisko int NULL,
    IDDodavatel int NULL,
    TimeFromHour int NULL,
    TimeFromMinute int NULL,
    DeliveryHour int NULL,
    DeliveryMinute int NULL,
    IDDodavatelPobocka int NULL
)
GO

-- A supplier's price lists: standard, price-portal (EP) and original-parts (OE) lists.
CREATE TABLE SYSTEM_Kontakty_Cenik (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    Cizi_Kod nvarchar(100) NULL,
    Cizi_Nazev nvarchar(255) NULL,
    Cizi_vyrobni_cislo nvarchar(100) NULL,
    Znacka nvarchar(100) NULL,
    Prefix nvarchar(50) NULL,
    Cena float NULL,
    MinMnozstvi float NULL,
    Datum datetime NULL,
    Datum_Akt datetime NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_CenikEP (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    Cizi_Kod nvarchar(100) NULL,
    Cizi_Nazev nvarchar(255) NULL,
    Cizi_vyrobni_cislo nvarchar(100) NULL,
    Znacka nvarchar(100) NULL,
    Prefix nvarchar(50) NULL,
    Cena float NULL,
    ID_Mena int NULL,
    Mena nvarchar(10) NULL,
    MinMnozstvi float NULL,
    Datum datetime NULL,
    Datum_Akt datetime NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_CenikOE (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Partner int NULL,
    OENumber nvarchar(100) NULL,
    OEBrand nvarchar(100) NULL,
    OEName nvarchar(255) NULL,
    BuyPrice1 float NULL,
    BuyPrice2 float NULL,
    SellPrice float NULL,
    WHQty float NULL,
    WHName nvarchar(100) NULL,
    SortGroup nvarchar(100) NULL,
    SortSubgroup nvarchar(100) NULL,
    SortSortiment nvarchar(100) NULL,
    DateCreated datetime NULL,
    DateUpdated datetime NULL
)
GO

-- Minicross: a supplier's code (with brand and prefix) for one of our products.
CREATE TABLE SYSTEM_Kontakty_Cross (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    ID_Produkt int NULL,
    Cizi_Kod nvarchar(100) NULL,
    Cizi_Nazev nvarchar(255) NULL,
    Cizi_Vyrobni nvarchar(100) NULL,
    Znacka nvarchar(100) NULL,
    Prefix nvarchar(50) NULL,
    Is_True int NULL,
    UnitPerPackage float NULL,
    BarCode nvarchar(100) NULL,
    IDUserCreated int NULL,
    DateCreated datetime NULL,
    IDUserUpdated int NULL,
    DateUpdated datetime NULL
)
GO

-- A supplier's stock by its own codes (StavySkladu), matched to products through the minicross.
CREATE TABLE SYSTEM_Kontakty_Dodavatele_StavSkladu (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Partner int NULL,
    ID_Produkt int NULL,
    Kod_Zbozi nvarchar(100) NULL,
    Znacka nvarchar(100) NULL,
    Prefix nvarchar(50) NULL,
    MJ_Skladem float NULL,
    Pobocka nvarchar(100) NULL,
    IDPobocka int NULL,
    DatumAktualizace datetime NULL,
    Datum_FTP datetime NULL
)
GO

ALTER TABLE SKLAD_Produkty ADD Price_PevnaNakupni float NULL
GO

-- Import sessions (ImportSessions: who imported which file, when, with what result; frmPrehledImportu).
CREATE TABLE IMPORT_Sessions (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(255) NULL,
    Popis nvarchar(max) NULL,
    Soubor nvarchar(500) NULL,
    ID_Uzivatel int NULL,
    DatumZahajeni datetime NULL,
    DatumUkonceni datetime NULL,
    Vysledek nvarchar(max) NULL
)
GO

-- Bonus points: points credited to a partner and points used (ID_Document -1: entered by hand),
-- and the bonus profiles with their brands (frmAddBonusProfile: the value of a point on a sale and
-- on a return, the margin and the brands a profile is limited to).
CREATE TABLE SYSTEM_Kontakty_BonusPoints (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Partner int NULL,
    Points float NULL,
    Date datetime NULL,
    InfoText nvarchar(150) NULL,
    UserID int NULL,
    ID_Document int NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_BonusPointsUsing (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Partner int NULL,
    Points float NULL,
    Date datetime NULL,
    InfoText nvarchar(150) NULL,
    UserID int NULL,
    ID_Document int NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_BonusPointsProfiles (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(100) NULL,
    ValidFrom datetime NULL,
    ValidTo datetime NULL,
    HodnotaProdej float NULL,
    HodnotaVraceni float NULL,
    OmezitMarzi int NULL,
    OmezitMarziProcenta float NULL,
    OmezitVyrobce int NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_BonusPointsProfiles_Brands (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Profile int NULL,
    BrandName nvarchar(100) NULL
)
GO

-- Price levels and price areas (regional price lists) that partners are assigned to; a level's
-- discount and margin (the customer's prices, frmSlevy, start from them).
CREATE TABLE GLOBAL_CenoveHladiny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Rabat_Procenta float NULL,
    Marze_Procenta float NULL,
    Referencni int NULL
)
GO

CREATE TABLE GLOBAL_PriceAreas (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

-- What a partner is sent with issued documents (VD_) and delivery notes (DL_).
CREATE TABLE SYSTEM_KONTAKTY_Emailing (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDKontakt int NULL,
    VD_SendPDF int NULL,
    VD_SendIxlezaXML int NULL,
    VD_SendItems int NULL,
    VD_ItemsExportType int NULL,
    VD_EmailRecipients nvarchar(500) NULL,
    VD_SendApsi int NULL,
    DL_SendPDF int NULL,
    DL_SendIxlezaXML int NULL,
    DL_SendItems int NULL,
    DL_ItemsExportType int NULL,
    DL_EmailRecipients nvarchar(500) NULL,
    DL_SendApsi int NULL
)
GO

-- A competitor's prices by its own code and brand (Konkurence.Cenik).
CREATE TABLE SYSTEM_Kontakty_Konkurence_Cenik (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    Kod nvarchar(100) NULL,
    Znacka nvarchar(100) NULL,
    Cena float NULL,
    Datum datetime NULL
)
GO

-- Dial requests to the telephone exchange (PBX.UI.RequestDialNumber; its helper server dials).
CREATE TABLE PHONE_DialRequests (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Line int NULL,
    Number nvarchar(100) NULL,
    ID_Partner int NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL
)
GO

-- IP addresses the e-shop refuses (Eshop.BlackList; ctlShopVisits).
CREATE TABLE SHOP_BlackList (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IPAdresa nvarchar(50) NULL,
    Datum datetime NULL
)
GO

-- A product card's price lock (Produkt.Price_LockedCen; price imports skip locked cards).
ALTER TABLE SKLAD_Produkty ADD Price_Locked int NULL
GO

-- Price-list imports: the rows of one import session (Core.NETCore.Import.DifferencialDatabase).
CREATE TABLE IMPORT_DiffDatabase (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDSession int NULL,
    Skupina nvarchar(255) NULL,
    Vyrobce nvarchar(255) NULL,
    IDProdukt int NULL,
    Cena float NULL,
    Kod nvarchar(100) NULL,
    Overeno int NULL,
    Znacka nvarchar(100) NULL,
    Nazev nvarchar(255) NULL,
    EAN nvarchar(100) NULL,
    Rovnocennost int NULL,
    Prefix nvarchar(50) NULL,
    MinMnozstvi float NULL
)
GO

-- Products' selling prices per price level (0: counter price) and price area.
CREATE TABLE SKLAD_Produkty_Ceny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Produkt int NULL,
    ID_Hladina int NULL,
    ID_Area int NULL,
    Cena_Prodejni float NULL,
    Rabat_Procenta float NULL,
    Zmena_Datum datetime NULL
)
GO

-- Daily snapshots of suppliers' purchase prices (TI_SupplierPriceStatistics).
CREATE TABLE SKLAD_Produkty_BuyPriceArchivation (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDSupplier int NULL,
    IDProduct int NULL,
    Price float NULL,
    [Day] int NULL,
    [Month] int NULL,
    [Year] int NULL
)
GO

-- SMS messages waiting for the SMS gate (Communication.SMS.UI).
CREATE TABLE SMS_Fronta (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDKontakt int NULL,
    Cislo nvarchar(50) NULL,
    Text nvarchar(500) NULL,
    Datum datetime NULL
)
GO

-- Partner card (Karta_Sidlo) and the partner list (frmPartneri, KONTAKTY_SEZNAM_ALL).
ALTER TABLE SYSTEM_Kontakty ADD
    DIC_2 nvarchar(15) NULL,
    Doprava_Ostatni_Val int NULL,
    EshopEmails nvarchar(500) NULL,
    EshopZak_Heslo nvarchar(100) NULL,
    EshopZak_Login nvarchar(100) NULL,
    Folders_IDs nvarchar(500) NULL,
    FormaOrganizace int NULL,
    Fyzicka_Pomlcka nvarchar(50) NULL,
    JeKonkurence int NULL,
    JeOdberatel int NULL,
    OtherEmails nvarchar(500) NULL,
    PevnyKurz int NULL,
    PevnyKurzHodnota float NULL,
    VychoziFormaUhrady int NULL,
    JeDodavatel_IndivObjednavky int NULL,
    Objednavky_Skupina nvarchar(10) NULL,
    Orders_StoreBO int NULL,
    Poznamka_2 nvarchar(500) NULL,
    SpisovaZnackaText nvarchar(200) NULL
GO

-- A partner card's archiving (FrmArchivace: by whom, when, why) and its information dialog
-- (FrmInformace: who won the partner, the owner's lock by whom and when).
ALTER TABLE SYSTEM_Kontakty ADD
    Archivace_IDUzivatel int NULL,
    Archivace_Datum datetime NULL,
    Archivace_IDDuvod int NULL,
    ID_Ziskal int NULL,
    Vlastnik_Zamek int NULL,
    Vlastnik_Zamek_IDOsoba int NULL,
    Vlastnik_Zamek_Datum datetime NULL
GO

-- The partner card's settings dialogs: transport per weekday (Frm_Obchodni_Odberatel: Doprava_1 to
-- _7 Monday to Sunday, Ostatni every day; the day's check state, carrier group _Val and receiving
-- branch _Kam), the supplier settings (FrmNastaveniDodavatele), the e-shop access (SetingEshop: its
-- web service rights and supervisor flag are read straight as booleans, hence 0 by default; the VIP
-- grant by whom and when), invoicing (frmSetFakturace: due period 1 standard, 2 individual; the
-- credit rating, -1 none, the empty item its list selects), a subdealer's delivery address
-- (frmSubDealer) and the names of the partner's CRM folders (Synaptic_Kontakty_Slozky).
ALTER TABLE SYSTEM_Kontakty ADD
    Doprava_1 int NULL, Doprava_2 int NULL, Doprava_3 int NULL, Doprava_4 int NULL,
    Doprava_5 int NULL, Doprava_6 int NULL, Doprava_7 int NULL,
    Doprava_1_Val int NULL, Doprava_2_Val int NULL, Doprava_3_Val int NULL, Doprava_4_Val int NULL,
    Doprava_5_Val int NULL, Doprava_6_Val int NULL, Doprava_7_Val int NULL,
    Doprava_Ostatni_Kam int NULL, Doprava_1_Kam int NULL, Doprava_2_Kam int NULL, Doprava_3_Kam int NULL,
    Doprava_4_Kam int NULL, Doprava_5_Kam int NULL, Doprava_6_Kam int NULL, Doprava_7_Kam int NULL,
    PrintKodDod int NULL,
    CrossFromBarCode int NULL,
    ExportovatCenik int NULL,
    IDOtherIS int NULL,
    EshopZak_2Heslo nvarchar(25) NULL,
    EshopZak_emailSend int NULL,
    EshopZak_email nvarchar(100) NULL,
    EshopZak_OrderIfNot int NULL,
    Web_OverenaRegistrace int NULL,
    Eshop_Poznamka nvarchar(80) NULL,
    WsExportInvoices int NOT NULL DEFAULT 0,
    WsExportDeliveryNotes int NOT NULL DEFAULT 0,
    WsImportOrders int NOT NULL DEFAULT 0,
    Eshop_Supervisor int NOT NULL DEFAULT 0,
    Eshop_VIP int NULL,
    Eshop_VIP_IDPovolil int NULL,
    Eshop_VIP_Datum datetime NULL,
    Splatnost_Typ int NULL,
    IDBonita int NOT NULL DEFAULT -1,
    ID_MaterskaDodAdresa int NULL,
    Folders_Names nvarchar(500) NULL
GO

ALTER TABLE SYSTEM_Kontakty_Vystrahy ADD Dulezitost int NULL
GO

CREATE TABLE DOKLADY_CIS_FormyUhrady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    FormaUhrady nvarchar(100) NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_CustomInfo (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    Osloveni nvarchar(100) NULL
)
GO

-- A partner's (or, under the negated ID, an order profile's) order settings as 038's
-- CustomOrderConfiguration reads them: OrderCustom 0 standard, 1 own, 2 the profile
-- OrderCustom_IDProfile; per order type whether it is allowed, the fallback warehouse, taking
-- backorders, delivering by itself and the fallback transport. IDSkladyPrior: a distributor's
-- warehouses in the order the e-shop prefers them, IDs joined by commas (038 SettingForIxlezaWeb).
CREATE TABLE SYSTEM_Kontakty_Settings (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDPartner int NULL,
    IDStredisko int NULL,
    BonusPointsType int NULL,
    OrderCustom int NULL,
    OrderCustom_IDProfile int NULL,
    OrderCustom_Basic int NULL,
    OrderCustom_Basic_IDAlternativeStock int NULL,
    OrderCustom_Basic_TakeBO int NULL,
    OrderCustom_Basic_AutoDelivery int NULL,
    OrderCustom_Basic_IDTransport int NULL,
    OrderCustom_Intraday int NULL,
    OrderCustom_Intraday_IDAlternativeStock int NULL,
    OrderCustom_Intraday_TakeBO int NULL,
    OrderCustom_Intraday_AutoDelivery int NULL,
    OrderCustom_Intraday_IDTransport int NULL,
    OrderCustom_Stock int NULL,
    OrderCustom_Stock_IDAlternativeStock int NULL,
    OrderCustom_Stock_TakeBO int NULL,
    OrderCustom_Stock_AutoDelivery int NULL,
    OrderCustom_Stock_IDTransport int NULL,
    OrderCustom_StockProducent int NULL,
    OrderCustom_StockProducent_IDAlternativeStock int NULL,
    OrderCustom_StockProducent_TakeBO int NULL,
    OrderCustom_StockProducent_AutoDelivery int NULL,
    OrderCustom_StockProducent_IDTransport int NULL,
    OrderCustom_PersonalFast int NULL,
    OrderCustom_PersonalFast_IDAlternativeStock int NULL,
    OrderCustom_PersonalFast_TakeBO int NULL,
    IDSkladyPrior nvarchar(500) NULL
)
GO

-- The order rules per warehouse that 046's order settings (ctlOrderConfigStandard, Intraday, Stock,
-- StockProducent) write and CustomOrderConfiguration reads: order type (0 standard, 2 intraday,
-- 1 stock, 6 stock by producer), warehouse and its centre, the days it holds, transport, order,
-- stock limitation, the time window and whether quantity and time alternatives are offered.
CREATE TABLE SYSTEM_Kontakty_settingsOrder (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDPartner int NULL,
    ActiveRule int NULL,
    IDOrderType int NULL,
    IDSklad int NULL,
    IDStredisko int NULL,
    ValidMo int NULL,
    ValidTu int NULL,
    ValidWe int NULL,
    ValidTh int NULL,
    ValidFr int NULL,
    ValidSa int NULL,
    ValidSu int NULL,
    IDDoprava int NULL,
    SortIndex int NULL,
    IDWhsOption int NULL,
    OrderHourFrom int NULL,
    OrderMinuteFrom int NULL,
    OrderHour int NULL,
    OrderMinute int NULL,
    EnableQtyAlternative int NULL,
    EnableTimeAlternative int NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_Slevy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Zakaznik int NULL,
    ID_Dodavatel int NULL,
    ID_Hladina int NULL,
    ID_Skupina int NULL,
    ID_Skupina_Typ int NULL,
    Rabat_Procenta float NULL,
    Rabat_Procenta_Min float NULL,
    Rabat_Eshop float NULL,
    Marze_Procenta float NULL,
    Marze_Procenta_Min float NULL,
    ValidTo datetime NULL
)
GO

-- Yes/no by a flag's value (041's customer turnover shows Archivace, JeOdberatel and
-- JeDodavatel_Zbozi by it).
CREATE TABLE a_Ciselnik_AnoNe (
    ID int PRIMARY KEY,
    Val_N nvarchar(10) NULL
)
GO

INSERT INTO a_Ciselnik_AnoNe (ID, Val_N) VALUES (0, N'NE'), (1, N'ANO')
GO

-- A partner's CRM folders (Synaptic_Kontakty_Slozky).
CREATE TABLE SYSTEM_KONTAKTY_CRM_FolderConnection (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDPartner int NULL,
    IDCRMFolder int NULL
)
GO

-- A partner's bank accounts (BankovniUcty, BankovniUcty_edit).
CREATE TABLE SYSTEM_Kontakty_CislaUctu (
    ID int IDENTITY(1,1) PRIMARY KEY,
    KontaktID int NULL,
    CisloUctu_Predcisli nvarchar(10) NULL,
    CisloUctu_Text nvarchar(30) NULL,
    CisloUctu float NULL,
    CisloUctu_KodBanky nvarchar(10) NULL,
    BankaID int NULL,
    Banka_Text nvarchar(100) NULL,
    Swift nvarchar(20) NULL,
    IBAN nvarchar(50) NULL,
    ID_Mena int NULL,
    Poznamka nvarchar(255) NULL,
    TypUctu int NULL,
    Je_Hlavni int NULL,
    Je_Overeny int NULL,
    Je_Podepsany int NULL
)
GO

CREATE VIEW v_KONTAKTY_Bankucet AS
SELECT U.ID, U.Je_Hlavni, U.Je_Overeny, U.Je_Podepsany, U.KontaktID AS ID_Kontakt, U.Banka_Text AS Banka,
       U.Je_Hlavni AS Hlavni, U.Je_Overeny AS Overeny, U.Je_Podepsany AS Podepsany,
       isnull(U.CisloUctu_Predcisli + '-', '') + isnull(U.CisloUctu_Text, '') + '/' + isnull(U.CisloUctu_KodBanky, '') AS Ucet,
       M.Val_1 AS Mena, U.Poznamka
FROM SYSTEM_Kontakty_CislaUctu U LEFT JOIN a_Ciselnik M ON M.ID = U.ID_Mena
GO

CREATE VIEW v_KONTAKTY_Hlavnibankucet AS
SELECT ID_Kontakt, Ucet, Mena FROM v_KONTAKTY_Bankucet WHERE isnull(Je_Hlavni, 0) = 1
GO

-- CRM folders that partners are sorted into (Synaptic_Kontakty_Slozky).
CREATE TABLE SYSTEM_KONTAKTY_Slozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Parent int NULL,
    ID_Stredisko int NULL,
    Nazev nvarchar(255) NULL,
    Deleted int NULL
)
GO

-- PostgreSQL
-- fn_CustomerCRMFolders(@IDPartner): the names of the partner's CRM folders, comma separated.
create or replace function dbo.fn_customercrmfolders(idpartner integer) returns text
language sql as $$
    select string_agg(s.nazev, ', ' order by s.nazev)
    from dbo.system_kontakty_crm_folderconnection c join dbo.system_kontakty_slozky s on s.id = c.idcrmfolder
    where c.idpartner = $1
$$;
