-- 053 Objednavky: supplier orders (OBJEDNAVKY rows of ID_Typ 2, made by the order wizard and edited
-- in the order editor), their items and the links of supplier order items to customer order items,
-- order proposals (OBJEDNAVKY_Navrhy) with their rows, and what the wizard and lists read beside them.

-- Orders (48_logistics.sql made the table): number, currencies and rate, sending and settling,
-- order group, amounts, the source centre and warehouse of an inter-branch order, EDI sending; the
-- contract, business case and payment method that the supplier order's editor (ObjednavkaDodavatel)
-- writes empty (-1).
ALTER TABLE OBJEDNAVKY ADD
    Cislo_Objednavky_Odberatele nvarchar(50) NULL,
    ID_Objednatel int NULL,
    ID_MenaCizi int NULL,
    ID_OdeslaniZpusob int NULL,
    Odeslani int NULL,
    Je_Odeslano int NULL,
    Datum_Odeslani datetime NULL,
    Je_Vyrizeno int NULL,
    Termin datetime NULL,
    Stav int NULL,
    Meziskladova int NULL,
    ID_StrediskoZdroj int NULL,
    ID_SkladZdroj int NULL,
    Skupina_Objednavek nvarchar(50) NULL,
    Castka float NULL,
    Castka_Cizi float NULL,
    EDISent int NULL,
    EDISentDate datetime NULL,
    EDISentUserID int NULL,
    SupplierHoldBO int NULL,
    Zakazka nvarchar(50) NULL,
    ID_Pripad int NULL,
    ID_FormaUhrady int NULL
GO

ALTER TABLE OBJEDNAVKY_Polozky ADD
    ID_TypPolozky int NULL,
    Produkt_Text nvarchar(255) NULL,
    Polozka_Text nvarchar(255) NULL,
    Cizi_Kod nvarchar(100) NULL,
    Cizi_Nazev nvarchar(255) NULL,
    Cizi_Znacka nvarchar(100) NULL,
    Cizi_Prefix nvarchar(50) NULL,
    Cena_MJ float NULL,
    Cena_MJ_Cizi float NULL,
    Cena_Celkem float NULL,
    Mnozstvi_Zakaznici float NULL,
    Mnozstvi_Odecet float NULL,
    Objednano float NULL,
    QTY_Finished float NULL,
    Termin datetime NULL,
    Termin_Dodani datetime NULL,
    Poznamka nvarchar(600) NULL
GO

CREATE TABLE OBJEDNAVKY_CIS_Stavy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

-- A supplier order item (ID_Polozka) covering a customer order item (ID_PolozkaOdberatele).
CREATE TABLE OBJEDNAVKY_Polozky_Vazby (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Polozka int NULL,
    ID_PolozkaOdberatele int NULL,
    Mnozstvi float NULL,
    ID_Pripad int NULL
)
GO

CREATE TABLE OBJEDNAVKY_Polozky_Odecty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_PolozkaObjednavky int NULL,
    Mnozstvi float NULL
)
GO

-- Order proposals and their rows (053 NavrharObjednavek).
CREATE TABLE OBJEDNAVKY_Navrhy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Datum datetime NULL,
    Nazev nvarchar(250) NULL,
    ID_Uzivatel int NULL,
    Poznamka nvarchar(max) NULL,
    Vyrobci nvarchar(max) NULL,
    Datum_OD datetime NULL,
    Datum_DO datetime NULL
)
GO

CREATE TABLE OBJEDNAVKY_Navrhy_DATA (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Navrh int NULL,
    ID_Produkt int NULL,
    Kod_Zbozi nvarchar(100) NULL,
    Nazev nvarchar(250) NULL,
    MJ_Prodej float NULL,
    Pocet_Prodej int NULL,
    MJ_Skladem float NULL,
    MJ_Min float NULL,
    MJ_Max float NULL,
    MJ_Poptavka_Orient float NULL,
    MJ_Poptavka_Presne float NULL,
    MJ_NaCeste float NULL,
    Result_ID int NULL,
    Result_Zkratka nvarchar(50) NULL,
    Result_Nazev nvarchar(250) NULL,
    Data nvarchar(max) NULL
)
GO

-- Customers' baskets (demand in the proposal).
ALTER TABLE SKLAD_Kosik ADD
    Mnozstvi float NULL,
    Je_Poptavka int NULL
GO

-- Suppliers of goods by name (the proposal's supplier list) with their abbreviation (008's
-- sub-cards of a product, Synaptic_Sklad_Podkarty), archive flag, address and registration
-- number (041's customer turnover, odberatele_Obraty(_Vyvoj)).
DROP VIEW std_NazevFirmy
GO

CREATE VIEW std_NazevFirmy AS
SELECT SYSTEM_KONTAKTY.ID, SYSTEM_KONTAKTY.NazevFirmy AS Nazev_Firmy, SYSTEM_KONTAKTY.JeDodavatel_Zbozi, SYSTEM_KONTAKTY.JeDodavatel_Zkratka,
       SYSTEM_KONTAKTY.Archivace, SYSTEM_KONTAKTY.Ulice AS Adresa_Ulice, SYSTEM_KONTAKTY.PSC AS Adresa_PSC, SYSTEM_KONTAKTY.Mesto AS Adresa_Mesto,
       SYSTEM_KONTAKTY.Okres AS Adresa_Okres, SYSTEM_KONTAKTY.Kraj AS Adresa_Kraj, SYSTEM_KONTAKTY.ICO AS ICO_text
FROM SYSTEM_KONTAKTY
GO

-- Ways of sending an order (code list 53001, EnumCiselniky.ptk_ZpusobOdeslani).
SET IDENTITY_INSERT a_Ciselnik_Seznam_Ciselniku ON
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, SkupinaID, Pole_1, Pole_1_Typ, Active_Count, Indiv_Razeni, Hledani)
VALUES (53001, N'Způsob odeslání objednávky', 1, N'Název', 1, 8, 1, 0)
SET IDENTITY_INSERT a_Ciselnik_Seznam_Ciselniku OFF
GO
INSERT INTO a_Ciselnik (CiselnikID, Val_1, Locked, SortIndex) VALUES (53001, N'E-mail', 0, 0)
INSERT INTO a_Ciselnik (CiselnikID, Val_1, Locked, SortIndex) VALUES (53001, N'Telefon', 0, 1)
GO

-- The right to pick a supplier order into a delivery note (CoreOld.ARlong).
INSERT INTO UZIVATELE_Opravneni_Seznam (ID, Nazev, ID_Level) VALUES (392, N'Objednávky dodavatelů - vybrat objednávku do dodacího listu', 0)
GO

-- EDI state of a supplier order item.
ALTER TABLE OBJEDNAVKY_Polozky ADD EDILocked int NULL, EDISupplierState int NULL
GO

-- The currency of a supplier's price-list line.
ALTER TABLE SYSTEM_Kontakty_Cenik ADD ID_Mena int NULL, Mena nvarchar(10) NULL
GO

-- Partners by name with the supplier's short name (the supplier order list) and the name of
-- the country (041's sales and issues reports, Adresa_Stat).
DROP VIEW std_Kontakty
GO

CREATE VIEW std_Kontakty AS
SELECT SYSTEM_Kontakty.ID, SYSTEM_Kontakty.NazevFirmy AS Nazev_Firmy, SYSTEM_Kontakty.ID_Stat, SYSTEM_Kontakty.JeDodavatel_Zkratka,
       S.Val_1 AS Adresa_Stat
FROM SYSTEM_Kontakty LEFT JOIN a_Ciselnik S ON S.ID = SYSTEM_Kontakty.Stat
GO

-- The deliveries of a supplier order item: the received document and the quantity it brought
-- (the item editor's tab, ctlBuyInfo).
CREATE TABLE OBJEDNAVKY_Polozky_Dodavky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDObjednavkaPolozka int NULL,
    IDDoklad int NULL,
    Qty float NULL
)
GO

-- A warehouse's alternative warehouses by priority, that an order may be served from
-- (038 Objednavky.Dodavatele.Objednavka.GetPotentialOrderItems).
CREATE TABLE PROVOZOVNY_CIS_Sklady_Alternativa (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Sklad int NULL,
    ID_Sklad_Alt int NULL,
    Priorita int NULL
)
GO
