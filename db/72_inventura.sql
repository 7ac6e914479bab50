-- Stock-taking (061 IxleZa.Inventura, menu key INVENTURA): the inventories, the book stock taken
-- when one is made (INVENTURA_Sklad, and INVENTURA_SkladAC for the updated closure), the counted
-- entries (INVENTURA_Zapis), the differences to post (INVENTURA_MP, its breakdown
-- INVENTURA_MP_Cleneni) and the stock documents that closing wrote (INVENTURA_PrijemVydej).
-- IDs the code draws with NewID are plain keys; INVENTURA_MP's rows are inserted without an ID.
CREATE TABLE INVENTURA (
    ID int PRIMARY KEY,
    ID_Sklad int NULL,
    ID_Zavedl int NULL,
    ID_Podepsal int NULL,
    Je_Podepsano int NULL,
    Uzavreno int NULL,
    Uzavreno_Datum datetime NULL,
    Naskladneno int NULL,
    Naskladneno_Datum datetime NULL,
    Naskladneno_IDUzivatel int NULL,
    PoSkupinach int NULL,
    Datum datetime NULL,
    Datum_Od datetime NULL,
    Datum_Do datetime NULL,
    Nazev nvarchar(150) NULL,
    PosFrom nvarchar(50) NULL,
    PosTo nvarchar(50) NULL,
    GroupCondition nvarchar(100) NULL,
    Condition nvarchar(500) NULL,
    Poznamka nvarchar(max) NULL
)
GO

CREATE TABLE INVENTURA_Sklad (
    ID int PRIMARY KEY,
    ID_Inventura int NULL,
    ID_Produkt int NULL,
    ID_Podprodukt int NULL,
    ID_SkladKarta int NULL,
    Mnozstvi float NULL,
    Datum datetime NULL,
    Cena_MJ_Skladova float NULL
)
GO

CREATE TABLE INVENTURA_SkladAC (
    ID int PRIMARY KEY,
    ID_Inventura int NULL,
    ID_Produkt int NULL,
    ID_Podprodukt int NULL,
    ID_SkladKarta int NULL,
    Mnozstvi float NULL,
    Datum datetime NULL,
    Cena_MJ_Skladova float NULL
)
GO

CREATE TABLE INVENTURA_Zapis (
    ID int PRIMARY KEY,
    ID_Inventura int NULL,
    ID_Produkt int NULL,
    ID_Podprodukt int NULL,
    ID_SkladKarta int NULL,
    ID_Uzivatel int NULL,
    ID_Pozice int NULL,
    Mnozstvi float NULL,
    Mnozstvi_Zapis nvarchar(200) NULL,
    Pozice_Text nvarchar(100) NULL,
    Datum datetime NULL,
    Poznamka nvarchar(max) NULL,
    TerminalSN nvarchar(50) NULL,
    Cena_MJ_Skladova float NULL
)
GO

CREATE TABLE INVENTURA_MP (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Inventura int NULL,
    ID_Skupina int NULL,
    ID_Produkt int NULL,
    ID_SkladKarta int NULL,
    ID_Stav int NULL,
    ID_Prijemka int NULL,
    Mnozstvi float NULL,
    Cena_MJ float NULL,
    Cena_Celkem float NULL,
    Poznamka nvarchar(300) NULL
)
GO

CREATE TABLE INVENTURA_MP_Cleneni (
    ID int PRIMARY KEY,
    ID_Polozka int NULL,
    ID_Produkt int NULL,
    ID_Podprodukt int NULL,
    ID_SkladKarta int NULL,
    ID_Prijemka int NULL,
    Poznamka nvarchar(300) NULL,
    Cena_MJ float NULL,
    Cena_Celkem float NULL,
    Zustatek float NULL,
    Mnozstvi float NULL
)
GO

CREATE TABLE INVENTURA_PrijemVydej (
    ID int PRIMARY KEY,
    ID_Inventura int NULL,
    ID_Prijemka int NULL
)
GO

-- An inventory line as its editor (EditPolozka) shows and saves it: group and product, the quantity
-- on stock, the quantity counted and their difference.
CREATE TABLE INVENTURA_Polozky (
    ID int PRIMARY KEY,
    ID_Inventura int NULL,
    ID_Produkt int NULL,
    ID_Podprodukt int NULL,
    Mnozstvi_Sklad float NULL,
    Mnozstvi_Skutecne float NULL,
    Rozdil float NULL
)
GO

-- Warehouse positions (their parts make the position's name) and the positions of groups and
-- cards that an inventory may be restricted to.
CREATE TABLE SKLAD_CIS_Pozice (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Sklad int NULL,
    Sektor nvarchar(20) NULL,
    Patro nvarchar(20) NULL,
    Ulice nvarchar(20) NULL,
    Rada nvarchar(20) NULL,
    Regal nvarchar(20) NULL,
    Police nvarchar(20) NULL,
    Oddil nvarchar(20) NULL,
    OddilPolice nvarchar(20) NULL
)
GO

CREATE TABLE SKLAD_Karty_Umisteni_Dynamicke (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Sklad int NULL,
    ID_Skupina int NULL,
    ID_Pozice int NULL,
    Qty float NULL,
    IsDeleted int NULL
)
GO

CREATE TABLE SKLAD_Karty_Skupiny_Pozice (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Sklad int NULL,
    ID_Skupina int NULL,
    ID_Pozice int NULL,
    Deleted int NULL
)
GO

CREATE TABLE SKLAD_Karty_Pozice (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_SkladKarta int NULL,
    ID_Pozice int NULL
)
GO

CREATE TABLE SKLAD_Karty_Skupiny_PoziceZ (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Sklad int NULL,
    ID_Skupina int NULL,
    Pozice nvarchar(100) NULL
)
GO

-- A supplier's own code and make for a product group: SYSTEM_Kontakty_Cross (53_partneri.sql).

-- Stock cards: price and simplified position (their limits, receipts, issues and flags, the
-- products' units and the documents' kinds, warehouse and user are 68_prevod.sql's).
ALTER TABLE SKLAD_Karty ADD
    FIFO_Cena float NULL,
    Pozice_Zjednodusena nvarchar(100) NULL
GO

ALTER TABLE SKLAD_Produkty ADD
    ID_Skupina int NULL,
    ID_Podskupina int NULL
GO

-- Stock documents (receipts and issues) that closing an inventory writes.
ALTER TABLE DOKLADY_Prijemky ADD
    ID_Objednavka int NULL
GO

ALTER TABLE DOKLADY_Polozky ADD
    Poznamka nvarchar(300) NULL
GO
