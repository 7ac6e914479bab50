-- 046 Partneri: partners' licences (frmLicenceManager: GLOBAL_Tasks of task type 110 with their
-- licence lines; frmLicence: the currency and what is printed and e-mailed with each invoicing),
-- CRM meetings (Karta_CRM: position and who edited), a contact's main flag (Add_Kontakt), the
-- partner card's lists of contact persons and warnings, a customer's bonus profile
-- (frmBonusPointsFullList).

ALTER TABLE GLOBAL_Tasks ADD
    ID_Ukol int NULL,
    ID_Typ int NULL,
    IDTaskType int NULL,
    LIC_IDPartner int NULL,
    LIC_IDMena int NULL,
    LIC_AutoPrint int NULL,
    LIC_AutoPrintStation nvarchar(100) NULL,
    LIC_AutoPrintIDReport1 int NULL,
    LIC_AutoPrintCopies1 int NULL,
    LIC_AutoPrintIDReport2 int NULL,
    LIC_AutoPrintCopies2 int NULL,
    LIC_AutoSendEmail int NULL,
    LIC_AutoSendEmailIDReport int NULL,
    LIC_AutoSendEmailAddr nvarchar(250) NULL,
    LIC_AutoSendEmailSubject nvarchar(80) NULL,
    LIC_AutoSendEmailBody nvarchar(250) NULL,
    LIC_AddPeriodInfo int NULL,
    LIC_AddPeriodInfoType int NULL
GO

-- A licence line (frmLicenceItem) with its price as the line's price panel (ctlLicencePrice) saves
-- and reloads it: VAT rate, unit, counter, net and discounted prices in both currencies, VAT,
-- discount, purchase price and rate.
CREATE TABLE GLOBAL_Tasks_Licences (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Licence int NULL,
    Cena_Celkem_PoSleve float NULL,
    Cena_Celkem_PoSleve_Cizi float NULL,
    ID_Skupina int NULL,
    ID_MJednotka int NULL,
    Mnozstvi float NULL,
    Poznamka nvarchar(100) NULL,
    ValidFrom datetime NULL,
    ValidTo datetime NULL,
    InvoiceFrom datetime NULL,
    InvoiceTo datetime NULL,
    ID_Partner int NULL,
    LicenceGUID nvarchar(50) NULL,
    ID_DPH int NULL,
    DPHSazba float NULL,
    Sleva_Procenta float NULL,
    Sleva_Castka float NULL,
    Sleva_Castka_Cizi float NULL,
    Cena_MJ_Pult float NULL,
    Cena_MJ float NULL,
    Cena_MJ_Cizi float NULL,
    Cena_Celkem float NULL,
    Cena_Celkem_Cizi float NULL,
    Cena_MJ_DPH float NULL,
    Cena_Celkem_DPH float NULL,
    Cena_Celkem_DPH_Cizi float NULL,
    Cena_MJ_PoSleve float NULL,
    Cena_MJ_PoSleve_Cizi float NULL,
    Cena_MJ_Nakupni float NULL,
    Kurz float NULL
)
GO

ALTER TABLE SYSTEM_Kontakty_CRM_Session ADD
    Latitude float NULL,
    Longitude float NULL,
    IDUzivatelEdit int NULL
GO

ALTER TABLE SYSTEM_Kontakty_SeznamKontaktu ADD
    Je_Hlavni int NULL
GO

-- A contact person's card (frmKartaOsoby): salutation, what to send, the name on labels, notes and
-- the login to the partners' web with its payment right and mobile.
ALTER TABLE SYSTEM_Kontakty_Osoby ADD
    Pohlavi int NULL,
    ID_Funkce int NULL,
    ID_Oddeleni int NULL,
    DatumNarozeni datetime NULL,
    Osloveni nvarchar(50) NULL,
    PosilatPostu int NULL,
    PosilatSMS int NULL,
    TisknoutJmenoNaStitek int NULL,
    Poznamky nvarchar(max) NULL,
    NPLogin nvarchar(50) NULL,
    NPPassword nvarchar(50) NULL,
    NPAllowPayment int NULL,
    NPContactMobile nvarchar(15) NULL
GO

-- When and by whom a warning was made (Add_Vystraha).
ALTER TABLE SYSTEM_Kontakty_Vystrahy ADD
    Datum datetime NULL,
    IDUzivatel int NULL
GO

ALTER TABLE SYSTEM_Kontakty_Settings ADD
    BonusPointsProfil int NULL
GO

-- Transport services offered on a branch card (Doprava.ListOfDopravniSluzby leaves out barred ones).
ALTER TABLE DOPRAVA_CIS_SkupinyDoprav ADD
    Zakazat int NULL
GO

-- A branch's own settings (Karta_Provoz): individual prices, GEIS carrier options, destination station.
ALTER TABLE SYSTEM_Kontakty ADD
    Price_EnableCustom int NULL,
    GEIS_D12 int NULL,
    GEIS_SMSAvizo int NULL,
    GEIS_TelAvizo int NULL,
    dpr_StaniceUrceni nvarchar(200) NULL
GO

-- A head office's branches as its card lists them (ctlProvozovny).
CREATE VIEW std_AdresniKarta_Zaklad_Provozovny AS
SELECT K.ID, K.ID_Centraly, K.NazevFirmy AS Nazev_Provozovny, K.Ulice AS Adresa_Ulice, K.Mesto AS Adresa_Mesto,
       S.Val_1 AS Adresa_Stat, K.Poznamka_1
FROM SYSTEM_Kontakty K LEFT JOIN a_Ciselnik S ON S.ID = K.Stat
WHERE K.Je_Provozovna = 1
GO
