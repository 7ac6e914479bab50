-- Transport and loading lists (044 IxleZaDoprava, NAKLISTY): the loading lists, the transports they
-- are sent by, the number series of documents (Core.NETCore.DocumentSeries) and business cases
-- (Core.AX_ObchodniPripad).

-- Loading lists (frmList_NakladoveListy, Add_NakladovyList). New rows come from
-- Database.NewID("DOPRAVA_NakladoveListy"), so every column but ID may be NULL.
CREATE TABLE DOPRAVA_NakladoveListy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doprava int NULL,
    ID_Prijemce int NULL,
    ID_Doklad int NULL,
    ID_Pripad int NULL,
    Ciselna_Rada nvarchar(25) NULL,
    Datum_Vystaveni datetime NULL,
    Prijemce_NazevFirmy nvarchar(140) NULL,
    Prijemce_Ulice nvarchar(100) NULL,
    Prijemce_PSC nvarchar(10) NULL,
    Prijemce_Mesto nvarchar(140) NULL,
    Prijemce_Okres nvarchar(50) NULL,
    Prijemce_Kraj nvarchar(30) NULL,
    Prijemce_Stat nvarchar(50) NULL,
    Prijemce_ICO nvarchar(20) NULL,
    Prijemce_DIC nvarchar(20) NULL,
    Prijemce_Telefon nvarchar(30) NULL,
    Prijemce_Fax nvarchar(30) NULL,
    Prijemce_Mobil nvarchar(30) NULL,
    Prijemce_Email nvarchar(60) NULL,
    Odesilatel_NazevFirmy nvarchar(140) NULL,
    Odesilatel_Ulice nvarchar(100) NULL,
    Odesilatel_PSC nvarchar(10) NULL,
    Odesilatel_Mesto nvarchar(140) NULL,
    Odesilatel_Okres nvarchar(50) NULL,
    Odesilatel_Stat nvarchar(30) NULL,
    Odesilatel_ICO nvarchar(20) NULL,
    Odesilatel_DIC nvarchar(20) NULL,
    Odesilatel_Telefon nvarchar(30) NULL,
    Odesilatel_Fax nvarchar(30) NULL,
    Odesilatel_Mobil nvarchar(30) NULL,
    Odesilatel_Email nvarchar(60) NULL,
    EAN_Static nvarchar(30) NULL,
    EAN_Dynamic nvarchar(35) NULL,
    Stanice_Urceni nvarchar(50) NULL,
    Podaci_Posta nvarchar(50) NULL,
    PopisObsahuZasilky nvarchar(110) NULL,
    Hmotnost_Zasilky nvarchar(30) NULL,
    Balik_Pocet int NULL,
    Balik_Cislo int NULL,
    Rozmer_X nvarchar(10) NULL,
    Rozmer_Y nvarchar(10) NULL,
    Rozmer_Z nvarchar(10) NULL,
    Slozenka_Variabil nvarchar(30) NULL,
    Slozenka_Specificky nvarchar(20) NULL,
    Slozenka_Kontantni nvarchar(5) NULL,
    Slozenka_Ucet nvarchar(100) NULL,
    Slozenka_KodBanky nvarchar(20) NULL,
    Slozenka_Castka nvarchar(30) NULL,
    Cena_Zasilky nvarchar(30) NULL,
    Dobirka_Castka nvarchar(30) NULL,
    Dobirka_Castka_Cela nvarchar(30) NULL,
    Dobirka_Castka_Hodnota decimal(18,2) NULL,
    Dobirka_Castka_Hal nvarchar(10) NULL,
    Dobirka_Castka_Mena nvarchar(20) NULL,
    Dobirka_Slovy nvarchar(100) NULL,
    Dorucit_Sobota int NULL,
    GEIS_D12 int NULL,
    GEIS_SMSAvizo int NULL,
    GEIS_TelAvizo int NULL,
    Dete_Group nvarchar(50) NULL
)
GO

-- Transports: the print forms of their loading list and payment slip, and their number series of
-- loading lists and bar codes (ctlNakladoveListy.zl_Get_CiselnaRada, Test_CisRada).
CREATE TABLE DOPRAVA_CIS_SeznamDoprav (
    ID int IDENTITY(1,1) PRIMARY KEY,
    NazevDopravy nvarchar(100) NULL,
    Popis nvarchar(255) NULL,
    SkupinaID int NULL,
    Tiskopis_ID int NULL,
    Tiskopis_ID_Slozenka int NULL,
    Tisknout_Slozenku int NULL,
    DotazNa_CarovyKod int NULL,
    Kod_Dopravy nvarchar(20) NULL,
    Kod_Dopravy_Text nvarchar(50) NULL,
    s_CisRada_ZnakyPred nvarchar(10) NULL,
    s_CisRada_ZnakyZa nvarchar(10) NULL,
    s_CisRada_PocetMist int NULL,
    s_CisRada_Vyuzito int NULL,
    s_CarKod_ZnakyPred nvarchar(10) NULL,
    s_CarKod_ZnakyZa nvarchar(10) NULL,
    s_CarKod_PocetMist int NULL,
    s_CarKod_Vyuzito int NULL,
    s_CarKod_Konec int NULL,
    s_CarKod_Upozornit int NULL
)
GO

-- Number series of documents by kind (Core.NETCore.DocumentSeries.Series): prefix, digits and
-- the last number used.
CREATE TABLE DOKLADY_CiselneRady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    DruhDokladu int NULL,
    ID_Stredisko int NULL,
    Predpona nvarchar(10) NULL,
    PocetMist int NULL,
    Posledni int NULL
)
GO

-- Business cases that documents are tied to (Core.AX_ObchodniPripad).
CREATE TABLE PRIPADY (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Cislo nvarchar(50) NULL,
    Datum datetime NULL,
    ID_Kontakt int NULL
)
GO

-- The transport, recipient and amount of an issued document (Core.NETCore.Doklady.Vydane.Doklad.IDDoprava,
-- the loading list's print dialogs Tisk_NakList and Tisk_Seznam).
ALTER TABLE DOKLADY ADD ID_Doprava int NULL
GO
ALTER TABLE DOKLADY ADD ID_Prijemce int NULL
GO
ALTER TABLE DOKLADY ADD Castka decimal(18,2) NULL
GO

-- Whether a print form goes through the print server (Core.Printing.ReportSetting.UsePrintServer).
ALTER TABLE PRINT_Report ADD UsePrintServer int NULL
GO

-- One transport to send loading lists by, and the number series of loading lists.
SET IDENTITY_INSERT DOPRAVA_CIS_SeznamDoprav ON
INSERT INTO DOPRAVA_CIS_SeznamDoprav (ID, NazevDopravy, Popis, Tisknout_Slozenku, DotazNa_CarovyKod) VALUES (1, N'Vlastní doprava', N'Rozvoz vlastními vozy', 0, 0)
SET IDENTITY_INSERT DOPRAVA_CIS_SeznamDoprav OFF
GO
INSERT INTO DOKLADY_CiselneRady (DruhDokladu, Predpona, PocetMist, Posledni) VALUES (800001, N'NL', 6, 0)
GO

-- The carriers' export (FrmExport, Core.Doprava.Info): per carrier (Core.Doprava.Enums.Dopravci) its
-- customer and client numbers, e-mail, FTP and web service sending, the Czech Post sender number and
-- the export counter. No row: nothing is sent.
CREATE TABLE DOPRAVA_Export_Dopravci (
    ID_Dopravce int PRIMARY KEY,
    CustID nvarchar(50) NULL,
    ClientNumber nvarchar(50) NULL,
    SendMail int NULL,
    SendMail_Adr nvarchar(255) NULL,
    SendMail_Predmet nvarchar(255) NULL,
    SendMail_Text nvarchar(2000) NULL,
    FtpSend int NULL,
    FtpSend_Server nvarchar(255) NULL,
    FtpSend_User nvarchar(100) NULL,
    FtpSend_Password nvarchar(100) NULL,
    FtpSend_RemoteDirectory nvarchar(255) NULL,
    WebServiceSend int NULL,
    WebServiceURL nvarchar(255) NULL,
    CisloPodavatele nvarchar(20) NULL,
    CisloExportu int NULL
)
GO

-- A service's price from the supplier's price list (1) or from the price levels (0): the transport's
-- automatic items (Synaptic_Vydej_Sluzba) and the service's prices (022 Synaptic_Sluzby_Ceny).
ALTER TABLE SKLAD_Produkty ADD Cena_IndividualniNastaveni int NULL
GO

-- The carriers' routing tables (ctlNakladoveListy.GetRouten_*): per transport the route and depot
-- of a postcode range of a country, the country numbers by two-letter code and the table version.
CREATE TABLE DOPRAVA_Routen_Trasy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doprava int NULL,
    Kod_Zeme nvarchar(10) NULL,
    PSC_OD nvarchar(10) NULL,
    PSC_DO nvarchar(10) NULL,
    Trasa nvarchar(10) NULL,
    Depo nvarchar(10) NULL
)
GO
CREATE TABLE DOPRAVA_Routen_Zeme (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doprava int NULL,
    Zeme_Kod2 nvarchar(2) NULL,
    Zeme_Cislo nvarchar(10) NULL
)
GO
CREATE TABLE DOPRAVA_Routen_Verze (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doprava int NULL,
    Verze nvarchar(50) NULL
)
GO

-- The loading list's columns that a transport asks the user for (ctlNakladoveListy.zl_Get_Udaj_Dynamicky):
-- the columns with their source type, and the columns of each transport.
CREATE TABLE DOPRAVA_Sloupce_Typy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    NazevTypuSloupce nvarchar(100) NULL
)
GO
CREATE TABLE DOPRAVA_Sloupce (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Pole_Polozky nvarchar(50) NULL,
    Nazev_Polozky nvarchar(100) NULL,
    Zdroj_Informace int NULL
)
GO
CREATE TABLE DOPRAVA_CIS_SeznamDoprav_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    DopravaID int NULL,
    SloupecID int NULL
)
GO

-- A customer's delivery times by transport group (038 Transport.DeliveryTimes.GetDeliveryTimes2Customer):
-- the groups hidden on the e-shop that a partner (a branch, or with IDProvozovna -1 its head office)
-- may still use, and each group's order and delivery times by weekday.
CREATE TABLE DOPRAVA_CIS_SkupinyDoprav_Vyjimky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDSkupinaDoprav int NULL,
    IDCentrala int NULL,
    IDProvozovna int NULL
)
GO
CREATE TABLE DELIVERY_Times_ToCustomer (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDDoprava int NULL,
    VariantName nvarchar(100) NULL,
    TimeOnHour int NULL,
    TimeOnMinute int NULL,
    DeliveryHour int NULL,
    DeliveryMinute int NULL,
    Valid_PO int NULL,
    Valid_UT int NULL,
    Valid_ST int NULL,
    Valid_CT int NULL,
    Valid_PA int NULL,
    Valid_SO int NULL,
    Valid_NE int NULL
)
GO
