-- 028 IxleZaUcto (accounting): the accounting journal's columns (UCTO_Denik, created by 63_backup.sql),
-- its code lists, the VAT journal's, the chart of accounts' columns the statements read, Intrastat,
-- inventory records, the control statement (kontrolni hlaseni) and the sp_UCTO_* procedures.

-- Journal entry: accounts as "000-000-<account>-000" (UCT_MD, UCT_DL) and as the bare account
-- number (UCT_MD_Raw, UCT_DL_Raw), an amount on each side, the link (document, receipt, payment).
-- The archive table keeps the same columns in the same order (sp_Archivace_UCTO copies rows whole).
ALTER TABLE UCTO_Denik ADD
    UCT_MD_Raw nvarchar(20) NULL,
    UCT_DL_Raw nvarchar(20) NULL,
    UCT_MD_Castka decimal(18,2) NULL,
    UCT_DL_Castka decimal(18,2) NULL,
    ID_Prijemka int NULL,
    ID_Uhrada int NULL,
    ID_TypOperace int NULL,
    ID_Stredisko int NULL,
    Uzamceno int NULL,
    UD_Uzivatel int NULL,
    Datum_Vyhotoveni datetime NULL,
    PocitatvPocatecnimStavu int NULL,
    GUID nvarchar(50) NULL
GO
-- A journal row written with its full accounts only (021's template posting) gets the bare account
-- numbers as Core's re-post (Accounting.Uctovani) gives them: characters 9 to 14 of the full account.
CREATE TRIGGER TR_UCTO_Denik_Ucty ON UCTO_Denik AFTER UPDATE AS
BEGIN
    SET NOCOUNT ON
    IF EXISTS (SELECT ID FROM inserted WHERE (UCT_MD_Raw IS NULL AND SUBSTRING(UCT_MD, 9, 6) <> '') OR (UCT_DL_Raw IS NULL AND SUBSTRING(UCT_DL, 9, 6) <> ''))
    BEGIN
        UPDATE D SET UCT_MD_Raw = isnull(D.UCT_MD_Raw, nullif(SUBSTRING(D.UCT_MD, 9, 6), '')),
                     UCT_DL_Raw = isnull(D.UCT_DL_Raw, nullif(SUBSTRING(D.UCT_DL, 9, 6), ''))
        FROM UCTO_Denik D JOIN inserted I ON I.ID = D.ID
    END
END
GO
ALTER TABLE UCTO_Denik_Archiv ADD
    UCT_MD_Raw nvarchar(20) NULL,
    UCT_DL_Raw nvarchar(20) NULL,
    UCT_MD_Castka decimal(18,2) NULL,
    UCT_DL_Castka decimal(18,2) NULL,
    ID_Prijemka int NULL,
    ID_Uhrada int NULL,
    ID_TypOperace int NULL,
    ID_Stredisko int NULL,
    Uzamceno int NULL,
    UD_Uzivatel int NULL,
    Datum_Vyhotoveni datetime NULL,
    PocitatvPocatecnimStavu int NULL,
    GUID nvarchar(50) NULL
GO

CREATE TABLE UCTO_Denik_CIS_TypyPolozek (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO
INSERT INTO UCTO_Denik_CIS_TypyPolozek (ID, Nazev) VALUES (1, N'Doklad'), (6, N'Skladový pohyb'), (7, N'Úhrada')
GO

CREATE TABLE UCTO_Denik_CIS_TypyOperaci (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

CREATE TABLE DOKLADY_CIS_DruhPohybu (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO
INSERT INTO DOKLADY_CIS_DruhPohybu (ID, Nazev) VALUES (1, N'Příjemka'), (2, N'Výdejka')
GO

-- Groups of states (EU ...) a partner's state belongs to.
CREATE TABLE a_Ciselnik_CIS_SkupinyStatu (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO
CREATE TABLE a_Ciselnik_Staty_Skupiny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Stat int NULL,
    ID_Skupina int NULL
)
GO

ALTER TABLE DOKLADY ADD
    Cislo_Interni nvarchar(50) NULL,
    Poznamka nvarchar(500) NULL,
    UCT_Mesic int NULL,
    UCT_Rok int NULL,
    Castka_Celkem float NULL
GO

-- The partner-name view gains the partner's company and VAT IDs (ICO, DIC) that the inventory records
-- and the VAT journal show.
DROP VIEW V_KONTAKTY_NAZEV
GO
CREATE VIEW V_KONTAKTY_NAZEV AS
SELECT SYSTEM_KONTAKTY.ID, SYSTEM_KONTAKTY.NazevFirmy AS Nazev, SYSTEM_KONTAKTY.JeDodavatel_Zkratka AS Dodavatel_Zkratka, SYSTEM_KONTAKTY.ICO, SYSTEM_KONTAKTY.DIC
FROM SYSTEM_KONTAKTY
GO
ALTER TABLE DOKLADY_Prijemky ADD
    Cislo nvarchar(50) NULL
GO
ALTER TABLE DOKLADY_CIS_Druhy ADD
    Nazev nvarchar(100) NULL
GO

-- Chart of accounts: the statement lines an account's balance goes to, and whether it is an
-- adjustment (opravkovy) account.
ALTER TABLE UCTO_Predkontace ADD
    JeOpravkovy int NULL,
    IDRadek_Rozvaha int NULL,
    IDRadek_Vysledovka int NULL
GO

-- VAT classifications (cleneni DPH): name and percentage, whether it serves inputs (Vstup 1) and
-- outputs (Vystup 1), and the line of the VAT return for each (Add_PolozkaDPH offers these lines;
-- sp_UCTO_DPH_Polozka files documents on them). Seeded: domestic supplies at the rates of
-- GLOBAL_DPH_Sazby, outputs on lines 1 (standard) and 2 (reduced), inputs on 40 and 41.
CREATE TABLE UCTO_DPH_CIS_Sazby (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Sazba float NULL,
    Vstup int NULL,
    Vystup int NULL,
    Vstup_Radek int NULL,
    Vystup_Radek int NULL
)
GO
INSERT INTO UCTO_DPH_CIS_Sazby (Nazev, Sazba, Vstup, Vystup, Vstup_Radek, Vystup_Radek) VALUES
    (N'Tuzemské plnění 21 %', 21, 1, 1, 40, 1), (N'Tuzemské plnění 12 %', 12, 1, 1, 41, 2)
GO
-- A VAT entry's rate in per cent (Sazba) beside its classification (ID_Sazba), how it was
-- entered (ID_Zadani 2: by hand in Add_PolozkaDPH) and its GUID, whose prefix ('A_', 'B_')
-- frmRozdil_DPH_UCTO sums by.
ALTER TABLE UCTO_DPH ADD
    Uzamceno int NULL,
    Kurz float NULL,
    ID_Mena int NULL,
    ID_Radek int NULL,
    Sazba float NULL,
    ID_Zadani int NULL,
    GUID nvarchar(50) NULL
GO
ALTER TABLE UCTO_DPH_Archiv ADD
    Uzamceno int NULL,
    Kurz float NULL,
    ID_Mena int NULL,
    ID_Radek int NULL,
    Sazba float NULL,
    ID_Zadani int NULL,
    GUID nvarchar(50) NULL
GO
-- Kinds of VAT entry and the VAT statements (tax return, summary report, tax documents).
CREATE TABLE UCTO_DPH_CIS_TypyPolozek (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO
INSERT INTO UCTO_DPH_CIS_TypyPolozek (ID, Nazev) VALUES (1, N'Doklad')
GO
CREATE TABLE UCTO_DPH_CIS_Sestavy (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Popis nvarchar(255) NULL
)
GO
INSERT INTO UCTO_DPH_CIS_Sestavy (ID, Nazev, Popis) VALUES (1, N'Daňové přiznání', N'Přiznání k DPH'), (2, N'Souhrnné hlášení', N'Souhrnné hlášení'), (3, N'Daňové doklady', N'Seznam daňových dokladů'), (4, N'Souhrnné hlášení - doklady', N'Doklady souhrnného hlášení')
GO

-- Stock receipts and issues by period (PRIRUSTKY_SKLAD, UBYTKY_SKLAD): the receipt's centre and free
-- supplier text, and each line's posting (kinds of receipt and issue, warehouse, user: 68_prevod.sql).
ALTER TABLE DOKLADY_Prijemky ADD
    ID_Stredisko int NULL,
    Dodavatel_Text nvarchar(255) NULL
GO
ALTER TABLE DOKLADY_Polozky ADD
    UCT_Ucet_PV_MD nvarchar(20) NULL,
    UCT_Ucet_PV_DL nvarchar(20) NULL,
    UCT_PV_IDDenik nvarchar(50) NULL
GO
-- Partners by name, as the stock lists join them (products by group: std_Produkty, 68_prevod.sql).
CREATE VIEW std_Kontakty AS
SELECT SYSTEM_Kontakty.ID, SYSTEM_Kontakty.NazevFirmy AS Nazev_Firmy
FROM SYSTEM_Kontakty
GO

-- Intrastat reports (FLIntrastat): a month's report for imports (IDTyp 1) or exports (2), who
-- compiled and sent it, and its items (invoice line, goods code, countries, weight, value).
CREATE TABLE INTRASTAT_Report (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Rok int NULL,
    Mesic int NULL,
    IDTyp int NULL,
    SestavenoDatum datetime NULL,
    SestavenoIDUzivatel int NULL,
    OdeslanoDatum datetime NULL,
    OdeslanoIDUzivatel int NULL,
    ContainsCorrectionsOutput int NULL,
    ContainsCorrectionsInput int NULL
)
GO
CREATE TABLE INTRASTAT_Report_Items (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDReport int NULL,
    IDInvoice int NULL,
    IDInvoiceItem int NULL,
    Smer int NULL,
    RowType nvarchar(10) NULL,
    DIC nvarchar(20) NULL,
    CloNo nvarchar(10) NULL,
    StatSymbol nvarchar(10) NULL,
    DestinationCountry nvarchar(10) NULL,
    SourceCountry nvarchar(10) NULL,
    DeliveryType nvarchar(10) NULL,
    TransactionType int NULL,
    TransportType int NULL,
    ProductName nvarchar(255) NULL,
    ProductQty float NULL,
    ProductWeight float NULL,
    TotalValue float NULL,
    StatValue float NULL,
    InterDesc1 nvarchar(255) NULL,
    InterDesc2 nvarchar(255) NULL,
    IDCurrency int NULL,
    IDCurrencyInvoice int NULL,
    ExRate float NULL
)
GO
-- Intrastat code lists (delivery terms, kinds of transaction and transport, statistical signs).
CREATE TABLE INTRASTAT_CIS_DeliveryTerms (Kod nvarchar(10) PRIMARY KEY, Nazev nvarchar(255) NULL)
GO
CREATE TABLE INTRASTAT_CIS_Transactions (Kod nvarchar(10) PRIMARY KEY, Nazev nvarchar(255) NULL)
GO
CREATE TABLE INTRASTAT_CIS_Transport (Kod nvarchar(10) PRIMARY KEY, Nazev nvarchar(255) NULL)
GO
CREATE TABLE INTRASTAT_CIS_StatSymbol (Kod nvarchar(20) PRIMARY KEY, Nazev nvarchar(255) NULL)
GO

-- Inventory records of an account (UCTO_INVENTARIZACE, AddInventarizace): the record and the
-- documents whose entries leave a balance on the account.
CREATE TABLE UCTO_Inventarizace (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Datum datetime NULL,
    Datum_Inventarizace datetime NULL,
    Datum_Zahajeni datetime NULL,
    Datum_Ukonceni datetime NULL,
    Osoba_Provedl nvarchar(100) NULL,
    Osoba_Odpovedna nvarchar(100) NULL,
    Misto nvarchar(100) NULL,
    Ucet nvarchar(6) NULL
)
GO
CREATE TABLE UCTO_Inventarizace_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Inventarizace int NULL,
    ID_Doklad int NULL,
    ID_Stredisko int NULL,
    CastkaPocatek decimal(18,2) NULL,
    CastkaMD decimal(18,2) NULL,
    CastkaDL decimal(18,2) NULL,
    Castka decimal(18,2) NULL,
    CisloDokladu nvarchar(50) NULL,
    CisloInterni nvarchar(50) NULL,
    TypDokladu nvarchar(100) NULL,
    DruhDokladu nvarchar(100) NULL,
    PartnerNazev nvarchar(255) NULL,
    PartnerIC nvarchar(20) NULL,
    DatumDoklad datetime NULL,
    DatumDokladUZP datetime NULL,
    DokladIDMena int NULL,
    DokladIDMenaCizi int NULL,
    DokladCastka decimal(18,2) NULL,
    DokladCastkaPrecenena decimal(18,2) NULL,
    StrediskoCislo nvarchar(20) NULL,
    StrediskoNazev nvarchar(100) NULL
)
GO

-- Financial statements (UCTO_VYKAZY, FrmVykazy): the profit and loss statement (vysledovka) and the
-- balance sheet (rozvaha) as compiled, for a year (ID_Typ 1), a month (2) or a date range (3), their
-- amounts by line, and the lines' definitions (UCTO_SBL_*: section numbers, name, sum formula).
CREATE TABLE UCTO_VYKAZ_Vysledovka (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(255) NULL,
    ID_Uzivatel int NULL,
    Datum_Sestaveni datetime NULL,
    Obdobi_Rok int NULL,
    Obdobi_Mesic int NULL,
    ID_Typ int NULL,
    Datum_Vysledovka datetime NULL,
    Datum_Od datetime NULL,
    Datum_Do datetime NULL
)
GO
CREATE TABLE UCTO_VYKAZ_Vysledovka_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Vysledovka int NULL,
    ID_Radek int NULL,
    Castka decimal(18,2) NULL,
    Castka_Minula decimal(18,2) NULL
)
GO
CREATE TABLE UCTO_VYKAZ_Rozvaha (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(255) NULL,
    ID_Uzivatel int NULL,
    Datum_Sestaveni datetime NULL,
    Obdobi_Rok int NULL,
    Obdobi_Mesic int NULL,
    ID_Typ int NULL,
    Datum_Rozvaha datetime NULL,
    Datum_Od datetime NULL,
    Datum_Do datetime NULL
)
GO
CREATE TABLE UCTO_VYKAZ_Rozvaha_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Rozvaha int NULL,
    ID_Radek int NULL,
    Castka decimal(18,2) NULL,
    Castka_Korekce decimal(18,2) NULL,
    Castka_Minula decimal(18,2) NULL
)
GO
CREATE TABLE UCTO_SBL_Vysledovka (
    ID int IDENTITY(1,1) PRIMARY KEY,
    JeSoucet int NULL,
    S_1 nvarchar(10) NULL,
    S_2 nvarchar(10) NULL,
    S_3 nvarchar(10) NULL,
    Nazev nvarchar(255) NULL,
    Radek int NULL,
    Vzorec nvarchar(500) NULL
)
GO
CREATE TABLE UCTO_SBL_Rozvaha (
    ID int IDENTITY(1,1) PRIMARY KEY,
    JeSoucet int NULL,
    S_1 nvarchar(10) NULL,
    S_2 nvarchar(10) NULL,
    S_3 nvarchar(10) NULL,
    Nazev nvarchar(255) NULL,
    Radek int NULL,
    Vzorec nvarchar(500) NULL
)
GO
