-- 027 Reklamace: customer claims (REKLAMACE) with their states and task settings, returns
-- (zpetne listy: VRACENKY and their items) with their states, task settings and assignments, lists
-- of returned items for suppliers, and what claims and returns read and write on documents, stock
-- documents, centres, products and partners.

-- A claim (Add_Reklamace, Synaptic_Reklamace_Seznam; Database.NewID adds the row); ID_Zasilka: the
-- shipment to the supplier it went with (002 SupplierShipmentManager).
CREATE TABLE REKLAMACE (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    ID_Produkt int NULL,
    ID_Polozka_Doklad int NULL,
    ID_SkladKarta int NULL,
    ID_Doklad int NULL,
    ID_Stredisko int NULL,
    ID_Uzivatel int NULL,
    ID_PopisZavady int NULL,
    ID_DuvodNeuznani int NULL,
    ID_DuvodKulance int NULL,
    CH_Posouzeno int NULL,
    ID_Posouzeni int NULL,
    ID_Reseni int NULL,
    RS_Dobropis_ID int NULL,
    ZAK_Vyreseno int NULL,
    DOD_OdeslaniSoupisu int NULL,
    DOD_OdeslaniZbozi int NULL,
    DOD_Posouzeni int NULL,
    DOD_PrijetiZbozi int NULL,
    DOD_IDPosouzeni int NULL,
    DOD_IDDuvodNeuznani int NULL,
    DOD_OdeslaniSoupisuIDZpusob int NULL,
    DOD_OdeslaniZboziIDDoprava int NULL,
    DOD_IDDobropis int NULL,
    DOD_Likvidace int NULL,
    DOD_Vyreseno int NULL,
    Naskladneno int NULL,
    ID_Vydejka int NULL,
    STAV_IDStav int NULL,
    STAV_Clr1 int NULL,
    STAV_Clr2 int NULL,
    STAV_IDUzivatel int NULL,
    Podepsano int NULL,
    Podepsano_IDUzivatel int NULL,
    Archivace int NULL,
    Archivace_IDUzivatel int NULL,
    Archivace_IDDuvod int NULL,
    RS_ID_Doprava int NULL,
    RS_Oprava_ID_Opravil int NULL,
    RS_Oprava_ID_PrijatyDoklad int NULL,
    ID_Zasilka int NULL,
    Mnozstvi float NULL,
    Kulance_Spoluucast float NULL,
    DT_Prijeti datetime NULL,
    DT_Posouzeni datetime NULL,
    ZAK_VyresenoDatum datetime NULL,
    DOD_OdeslaniSoupisuDatum datetime NULL,
    DOD_OdeslaniZboziDatum datetime NULL,
    DOD_PosouzeniDatum datetime NULL,
    DOD_PrijetiZboziDatum datetime NULL,
    DOD_LikvidaceDatum datetime NULL,
    DOD_VyresenoDatum datetime NULL,
    Podepsano_Datum datetime NULL,
    Archivace_Datum datetime NULL,
    RS_DT_Odeslani datetime NULL,
    RS_Oprava_DT_Oprava datetime NULL,
    RS_Oprava_DT_Zadani datetime NULL,
    Cislo nvarchar(50) NULL,
    PopisZavady nvarchar(max) NULL,
    Poznamka nvarchar(max) NULL,
    CISLO_Oem nvarchar(100) NULL,
    CISLO_Vyrobni nvarchar(100) NULL,
    CISLO_Prepravni nvarchar(100) NULL,
    GUID nvarchar(50) NULL
)
GO

-- The steps a claim waits for (STAV_IDStav: Add_Reklamace.enums_StavReklamace).
CREATE TABLE REKLAMACE_Stavy (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO
INSERT INTO REKLAMACE_Stavy (ID, Nazev) VALUES (1, N'Přijetí'), (2, N'Posouzení'), (3, N'Rozhodnutí o řešení'),
    (401, N'Dobropis - vystavení'), (402, N'Dobropis - odeslání'), (403, N'Dobropis - přijetí'), (404, N'Dobropis - proplacení'),
    (501, N'Oprava - odeslání k opravě'), (502, N'Oprava - přijetí opravy'), (503, N'Oprava - odeslání zákazníkovi'),
    (601, N'Výměna - odeslání'), (701, N'Vrácení zpět'), (999, N'Vyřízeno')
GO

-- Task settings of claims (NastaveniUkoluRK; profile -1 is the one claims read): for each step
-- the user who handles it, the list's row colours and the limit in days.
CREATE TABLE REKLAMACE_Nastaveni_Ukoly (
    ID int PRIMARY KEY,
    IDU_Prijeti int NULL,
    IDU_Prijeti_CLR1 int NULL,
    IDU_Prijeti_CLR2 int NULL,
    IDU_Prijeti_LIMIT int NULL,
    IDU_Posouzeni int NULL,
    IDU_Posouzeni_CLR1 int NULL,
    IDU_Posouzeni_CLR2 int NULL,
    IDU_Posouzeni_LIMIT int NULL,
    IDU_Rozhodnuti int NULL,
    IDU_Rozhodnuti_CLR1 int NULL,
    IDU_Rozhodnuti_CLR2 int NULL,
    IDU_Rozhodnuti_LIMIT int NULL,
    IDU_Dobropis_Vystaveni int NULL,
    IDU_Dobropis_Vystaveni_CLR1 int NULL,
    IDU_Dobropis_Vystaveni_CLR2 int NULL,
    IDU_Dobropis_Vystaveni_LIMIT int NULL,
    IDU_Dobropis_Odeslani int NULL,
    IDU_Dobropis_Odeslani_CLR1 int NULL,
    IDU_Dobropis_Odeslani_CLR2 int NULL,
    IDU_Dobropis_Odeslani_LIMIT int NULL,
    IDU_Dobropis_Prijeti int NULL,
    IDU_Dobropis_Prijeti_CLR1 int NULL,
    IDU_Dobropis_Prijeti_CLR2 int NULL,
    IDU_Dobropis_Prijeti_LIMIT int NULL,
    IDU_Dobropis_Proplaceni int NULL,
    IDU_Dobropis_Proplaceni_CLR1 int NULL,
    IDU_Dobropis_Proplaceni_CLR2 int NULL,
    IDU_Dobropis_Proplaceni_LIMIT int NULL,
    IDU_Oprava_OdeslaniKOprave int NULL,
    IDU_Oprava_OdeslaniKOprave_CLR1 int NULL,
    IDU_Oprava_OdeslaniKOprave_CLR2 int NULL,
    IDU_Oprava_OdeslaniKOprave_LIMIT int NULL,
    IDU_Oprava_PrijetiOpravy int NULL,
    IDU_Oprava_PrijetiOpravy_CLR1 int NULL,
    IDU_Oprava_PrijetiOpravy_CLR2 int NULL,
    IDU_Oprava_PrijetiOpravy_LIMIT int NULL,
    IDU_Oprava_OdeslaniZakaznikovi int NULL,
    IDU_Oprava_OdeslaniZakaznikovi_CLR1 int NULL,
    IDU_Oprava_OdeslaniZakaznikovi_CLR2 int NULL,
    IDU_Oprava_OdeslaniZakaznikovi_LIMIT int NULL,
    IDU_Vymena_Odeslani int NULL,
    IDU_Vymena_Odeslani_CLR1 int NULL,
    IDU_Vymena_Odeslani_CLR2 int NULL,
    IDU_Vymena_Odeslani_LIMIT int NULL,
    IDU_Vraceni_VraceniZpet int NULL,
    IDU_Vraceni_VraceniZpet_CLR1 int NULL,
    IDU_Vraceni_VraceniZpet_CLR2 int NULL,
    IDU_Vraceni_VraceniZpet_LIMIT int NULL
)
GO
INSERT INTO REKLAMACE_Nastaveni_Ukoly (ID) VALUES (-1)
GO

-- A return (zpetny list: Add_Vracenka, ctlVratky; Database.NewID adds the row).
CREATE TABLE VRACENKY (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Cislo nvarchar(50) NULL,
    Datum datetime NULL,
    ID_Uzivatel int NULL,
    ID_Stredisko int NULL,
    ID_Kontakt int NULL,
    ID_Prijemce int NULL,
    Poznamka nvarchar(500) NULL
)
GO

-- An item of a return (Add_Polozka, Synaptic_Vracenky_Polozky, Core ZpetneListy.Polozka).
CREATE TABLE VRACENKY_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Vracenka int NULL,
    ID_Kontakt int NULL,
    ID_Skupina int NULL,
    ID_Produkt int NULL,
    ID_Doklad int NULL,
    ID_Doklad_Polozka int NULL,
    RS_Dobropis_ID int NULL,
    CH_Posouzeno int NULL,
    ID_DuvodVraceni int NULL,
    ID_DuvodNeuznani int NULL,
    ID_DuvodKulance int NULL,
    ID_Posouzeni int NULL,
    ID_Reseni int NULL,
    Typ_Vinen int NULL,
    VratitDodavateli int NULL,
    DOD_OdeslaniSoupisu int NULL,
    DOD_OdeslaniZbozi int NULL,
    DOD_Posouzeni int NULL,
    DOD_IDPosouzeni int NULL,
    DOD_IDDuvodNeuznani int NULL,
    DOD_PrijetiZbozi int NULL,
    DOD_IDDobropis int NULL,
    DOD_Likvidace int NULL,
    DOD_Vyreseno int NULL,
    DOD_OdeslaniSoupisuIDZpusob int NULL,
    DOD_OdeslaniZboziIDDoprava int NULL,
    ID_Vydejka int NULL,
    ID_Prijemka int NULL,
    STAV_IDStav int NULL,
    DocGroup int NULL,
    Mnozstvi float NULL,
    Kulance_Spoluucast float NULL,
    Cena_Odkup float NULL,
    DT_Prijeti datetime NULL,
    DT_Posouzeni datetime NULL,
    DT_PrijetiZbozi datetime NULL,
    DOD_OdeslaniSoupisuDatum datetime NULL,
    DOD_OdeslaniZboziDatum datetime NULL,
    DOD_PosouzeniDatum datetime NULL,
    DOD_PrijetiZboziDatum datetime NULL,
    DOD_LikvidaceDatum datetime NULL,
    DOD_VyresenoDatum datetime NULL,
    Poznamka nvarchar(max) NULL,
    DuvodNeuznani nvarchar(255) NULL,
    DuvodVraceni nvarchar(255) NULL
)
GO

-- The states of a return item (Core ZpetneListy.Polozka.RefreshState).
CREATE TABLE VRACENKY_Stavy (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO
INSERT INTO VRACENKY_Stavy (ID, Nazev) VALUES (1, N'Přijato'), (2, N'Posouzeno'), (3, N'Vyřešeno')
GO

-- Task settings of returns (NastaveniUkoluZL), as those of claims.
CREATE TABLE VRACENKY_Nastaveni_Ukoly (
    ID int PRIMARY KEY,
    IDU_Prijeti int NULL,
    IDU_Prijeti_CLR1 int NULL,
    IDU_Prijeti_CLR2 int NULL,
    IDU_Prijeti_LIMIT int NULL,
    IDU_Posouzeni int NULL,
    IDU_Posouzeni_CLR1 int NULL,
    IDU_Posouzeni_CLR2 int NULL,
    IDU_Posouzeni_LIMIT int NULL,
    IDU_Rozhodnuti int NULL,
    IDU_Rozhodnuti_CLR1 int NULL,
    IDU_Rozhodnuti_CLR2 int NULL,
    IDU_Rozhodnuti_LIMIT int NULL,
    IDU_Dobropis_Vystaveni int NULL,
    IDU_Dobropis_Vystaveni_CLR1 int NULL,
    IDU_Dobropis_Vystaveni_CLR2 int NULL,
    IDU_Dobropis_Vystaveni_LIMIT int NULL,
    IDU_Dobropis_Odeslani int NULL,
    IDU_Dobropis_Odeslani_CLR1 int NULL,
    IDU_Dobropis_Odeslani_CLR2 int NULL,
    IDU_Dobropis_Odeslani_LIMIT int NULL,
    IDU_Dobropis_Prijeti int NULL,
    IDU_Dobropis_Prijeti_CLR1 int NULL,
    IDU_Dobropis_Prijeti_CLR2 int NULL,
    IDU_Dobropis_Prijeti_LIMIT int NULL,
    IDU_Dobropis_Proplaceni int NULL,
    IDU_Dobropis_Proplaceni_CLR1 int NULL,
    IDU_Dobropis_Proplaceni_CLR2 int NULL,
    IDU_Dobropis_Proplaceni_LIMIT int NULL,
    IDU_Vraceni_VraceniZpet int NULL,
    IDU_Vraceni_VraceniZpet_CLR1 int NULL,
    IDU_Vraceni_VraceniZpet_CLR2 int NULL,
    IDU_Vraceni_VraceniZpet_LIMIT int NULL
)
GO
INSERT INTO VRACENKY_Nastaveni_Ukoly (ID) VALUES (-1)
GO

-- Users assigned to the tasks of returns (Prideleni_ZL, FrmPrideleni_ZL).
CREATE TABLE VRACENKY_SET_Ukoly (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Ukol int NULL,
    ID_Uzivatel int NULL,
    Limit int NULL,
    CLR_1 int NULL,
    CLR_2 int NULL
)
GO

-- Lists of returned items sent to a supplier (ctlVratky, Tisk_Soupis) and their items.
CREATE TABLE VRACENKY_Soupisy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Datum datetime NULL,
    ID_Dodavatel int NULL,
    ID_Uzivatel int NULL
)
GO
CREATE TABLE VRACENKY_Soupisy_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    DocGroup int NULL,
    ID_Polozka int NULL,
    KodDodavatele nvarchar(100) NULL,
    DatumNakup nvarchar(100) NULL,
    DokladDodavatele nvarchar(100) NULL
)
GO

-- Document items that claims and returns credit or take back (Core Doklady.Vydane.Polozka).
ALTER TABLE DOKLADY_Polozky ADD ID_Prodejce int NULL, ID_Reklamace int NULL, ID_OriginItem int NULL, ID_Vratka int NULL, ID_VratkaPolozka int NULL
GO
-- Credit notes (Core Doklady.Vydane.Doklad.Create) and the document contents (UniversalController);
-- the sending date is in 77, the transport groups' Zakazat in 76.
ALTER TABLE DOKLADY ADD ID_OriginDocument int NULL, TypCeny int NULL, Obsah nvarchar(max) NULL, StavObsahu nvarchar(100) NULL
GO
-- The document a stock document belongs to (Core Warehouse.Vydejka.IDDoklad).
ALTER TABLE DOKLADY_Prijemky ADD ID_Doklad int NULL
GO
-- The warehouses a centre takes claimed, returned and bought-back goods into.
ALTER TABLE PROVOZOVNY_CIS_Strediska ADD ID_SkladReklamace int NULL, ID_SkladVraceneZbozi int NULL, ID_SkladOdkup int NULL
GO
-- A supplier's default report for lists of returned items (Partner.DefaultReportGroup.Purchase).
ALTER TABLE SYSTEM_Kontakty ADD DefaultReport_Purchase int NULL
GO
-- Product identifiers that the return items list shows.
ALTER TABLE SKLAD_Produkty ADD IdentifA nvarchar(100) NULL, IdentifB nvarchar(100) NULL, IdentifC nvarchar(100) NULL
GO

-- Documents as the claim and return lists join them (numbers, dates, note).
CREATE VIEW v_DOKLADY AS
SELECT D.ID, D.ID_TypDokladu, D.ID_DruhDokladu, D.ID_Kontakt, D.Cislo_Dokladu, D.Datum, D.Datum_Odeslani, D.Datum_Prijeti, D.Poznamka, D.Castka_Celkem
FROM DOKLADY D
GO

-- FIFO links of an outgoing document item (ItemIDOut) to the incoming items it was taken from
-- (ItemIDIn): ctlVratky's GetNakupInfo finds the purchase of a returned item through them.
CREATE TABLE SKLAD_Karty_FIFO (
    ItemIDIn int NULL,
    ItemIDOut int NULL
)
GO
