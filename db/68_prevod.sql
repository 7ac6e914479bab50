-- Transfers between warehouses and the production overview (032 IxleZa.Prevod: frmList_Prevody,
-- FrmPrevod, Polozka, frmConfirmPhaseTwo; FLVyroba) and the Core members they run on
-- (Warehouse.Transfer, SkladoveKarty.Karta, Warehouse.UI, DocumentSeries.Series, User roles).

-- A transfer: its warehouses, kinds of issue and receipt, and the issue (ID_Vydejka) and receipt
-- (ID_Prijemka) that moved its stock (DOKLADY_Prijemky, ID_Typ 4).
CREATE TABLE DOKLADY_Prevody (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Cislo nvarchar(50) NULL,
    Datum datetime NULL,
    ID_Uzivatel int NULL,
    ID_SkladZdroj int NULL,
    ID_SkladCil int NULL,
    ID_DruhVydeje int NULL,
    ID_DruhPrijmu int NULL,
    ID_Mena int NULL,
    ID_Vydejka int NULL,
    ID_Prijemka int NULL,
    Uzavreno int NULL,
    Castka float NULL,
    Popis nvarchar(500) NULL
)
GO

-- Its lines: source (Z_) and target (C_) group, product, warehouse and card; ID_Polozka_Vazana is
-- the line a chained line was added for.
CREATE TABLE DOKLADY_Prevody_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Prevod int NULL,
    ID_Polozka_Vazana int NULL,
    Z_ID_Produkt int NULL,
    C_ID_Produkt int NULL,
    Z_ID_Podprodukt int NULL,
    C_ID_Podprodukt int NULL,
    Z_ID_Sklad int NULL,
    C_ID_Sklad int NULL,
    Z_ID_SkladKarta int NULL,
    C_ID_SkladKarta int NULL,
    Mnozstvi float NULL,
    Mnozstvi_Prijem float NULL,
    ID_MJednotka int NULL,
    Cena_MJ float NULL,
    Cena_Celkem float NULL,
    Poznamka nvarchar(500) NULL,
    ID_Vydejka int NULL,
    ID_Prijemka int NULL,
    Valid int NULL
)
GO

CREATE TABLE DOKLADY_CIS_Druh_Vydeje (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Statistiky int NULL
)
GO

CREATE TABLE DOKLADY_CIS_Druh_Prijmu (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Popis nvarchar(255) NULL,
    Statistiky int NULL
)
GO

-- The kinds a new transfer starts with (FrmPrevod: issue 203, receipt 12), and the issue kinds of
-- an invoice's and a credit note's stock note (Core Doklady.Vydane.Doklad.ZapsatNaSklad: 1, 101).
INSERT INTO DOKLADY_CIS_Druh_Vydeje (ID, Nazev, Statistiky) VALUES (1, N'Běžný výdej', 1), (101, N'Dobropis', 1), (203, N'Interní převod', 0)
INSERT INTO DOKLADY_CIS_Druh_Prijmu (ID, Nazev) VALUES (1, N'Běžný příjem'), (12, N'Převod ze skladu')
GO

-- Number series per centre are DOKLADY_CiselneRady (66_doprava.sql).

-- Goods and services chained to a product (ID_Typ 1 goods).
CREATE TABLE SKLAD_Produkty_VazaneProdukty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Typ int NULL,
    ID_Produkt int NULL,
    ID_Produkt_Vazany int NULL,
    Cena float NULL,
    Mnozstvi float NULL,
    ID_StatPrijemce int NULL
)
GO

-- Products by group: a group and a supplier's product are both SKLAD_Produkty rows (the
-- product's ID_Parent is its group); the lists join the group's code and name from here.
CREATE VIEW std_Produkty AS
SELECT P.ID, P.Kod_Zbozi, N.Nazev AS Nazev_Polozky, S.Nazev AS Sortiment, P.TecDoc_BrandName
FROM SKLAD_Produkty P
LEFT JOIN SKLAD_CIS_Nazvy N ON N.ID = P.ID_Nazev
LEFT JOIN SKLAD_CIS_ProduktoveSkupiny S ON S.ID = P.ID_Sortiment
GO

ALTER TABLE SKLAD_Produkty ADD
    ID_MJ_Zakladni int NULL,
    ID_MJ_Prodejni int NULL,
    EvidovatSerioveCisla int NULL
GO

ALTER TABLE SKLAD_Karty ADD
    Minimum_MJ float NULL,
    Maximum_MJ float NULL,
    MJ_Prijem float NULL,
    MJ_Vydej float NULL,
    Cena_Skladova float NULL,
    Is_Archived int NULL,
    Is_Deleted int NULL
GO

ALTER TABLE DOKLADY_Prijemky ADD
    ID_Sklad int NULL,
    ID_DruhVydeje int NULL,
    ID_DruhPrijmu int NULL,
    ID_Prevod int NULL,
    ID_Uzivatel int NULL
GO

ALTER TABLE DOKLADY_Polozky ADD
    ID_SkladKarta int NULL,
    Cena_MJ_Nakupni float NULL
GO

-- A user's role and what the role lets him see in a section (User.RoleOption): UZIVATELE.ID_Role
-- and UZIVATELE_Role_Sekce are in 53_partneri.sql.
ALTER TABLE UZIVATELE ADD
    set_VsechnaStrediska int NULL
GO

-- Production orders (FLVyroba): the product (group), quantity and unit price, state (Valid).
CREATE TABLE DOKLADY_Vyroba (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Cislo nvarchar(50) NULL,
    ID_Typ int NULL,
    Valid int NULL,
    Datum datetime NULL,
    DatumUzavreno datetime NULL,
    ID_Produkt int NULL,
    Mnozstvi float NULL,
    Cena_MJ float NULL,
    DateCommited datetime NULL,
    QtyCommited float NULL
)
GO
