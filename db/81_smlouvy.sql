-- 048 Smlouvy: contracts (SMLOUVY), their amendments (SMLOUVY_Dodatky) and items; a contract's items
-- are documents (DOKLADY) that carry its ID in ID_Smlouva. The two code lists the contract card
-- offers (types, positions of the parties) with their usual items.

-- A contract (Synaptic_Smlouvy lists it, FrmSmlouva edits it). PCLSmlouvy.Add reserves the row
-- through Database.NewID, so every column but ID may be NULL; its type, positions, party and business
-- case start as -1, the empty item of the card's lists (FrmSmlouva). Castka: the documents of the
-- contract less their payments (Smlouva.Castka). Platnost_Do_Neurcito, AutomatPlatba: 1 or 0.
CREATE TABLE SMLOUVY (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Cislo nvarchar(50) NULL,
    Cislo_2 nvarchar(100) NULL,
    ID_Typ int NULL DEFAULT -1,
    ID_Kontakt int NULL DEFAULT -1,
    ID_Stredisko int NULL,
    ID_Zavedl int NULL,
    ID_Pozice_1 int NULL DEFAULT -1,
    ID_Pozice_2 int NULL DEFAULT -1,
    ID_Pripad int NULL DEFAULT -1,
    Datum datetime NULL,
    Platnost_Od datetime NULL,
    Platnost_Do datetime NULL,
    Platnost_Do_Neurcito int NULL,
    Predmet nvarchar(500) NULL,
    Datum_Podpis_1 datetime NULL,
    Datum_Podpis_2 datetime NULL,
    Misto_Podpis_1 nvarchar(100) NULL,
    Misto_Podpis_2 nvarchar(100) NULL,
    Osoba_Podepsal_1 nvarchar(100) NULL,
    Osoba_Podepsal_2 nvarchar(100) NULL,
    AutomatPlatba int NULL,
    Castka float NULL
)
GO

-- Amendments of a contract (Synaptic_Smlouvy_Prilohy, AddPrilohaSmlouvy).
CREATE TABLE SMLOUVY_Dodatky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Smlouva int NULL,
    Cislo nvarchar(50) NULL,
    Datum datetime NULL,
    Predmet nvarchar(500) NULL,
    Text nvarchar(max) NULL
)
GO

-- Items of a contract that a new contract's cancel and a contract's delete remove with it.
CREATE TABLE SMLOUVY_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Smlouva int NULL
)
GO

-- The contract a document belongs to (its items' list, the contract list's balance), and the
-- amounts by VAT rate (exempt, reduced, basic; base, tax, total, and in the foreign currency) that
-- a contract's item (AddSmlouvaPolozka) saves and reads back.
ALTER TABLE DOKLADY ADD ID_Smlouva int NULL,
    Castka_Zaklad_Osvobozena decimal(18,2) NULL, Castka_Zaklad_Snizena decimal(18,2) NULL,
    Castka_Dan_Snizena decimal(18,2) NULL, Castka_Celkem_Snizena decimal(18,2) NULL,
    Castka_Zaklad_Zakladni decimal(18,2) NULL, Castka_Dan_Zakladni decimal(18,2) NULL,
    Castka_Celkem_Zakladni decimal(18,2) NULL, Castka_Zaklad_Osvobozena_Cizi decimal(18,2) NULL,
    Castka_Zaklad_Snizena_Cizi decimal(18,2) NULL, Castka_Dan_Snizena_Cizi decimal(18,2) NULL,
    Castka_Celkem_Snizena_Cizi decimal(18,2) NULL, Castka_Zaklad_Zakladni_Cizi decimal(18,2) NULL,
    Castka_Dan_Zakladni_Cizi decimal(18,2) NULL, Castka_Celkem_Zakladni_Cizi decimal(18,2) NULL
GO

-- Code lists 48001 (types of contract) and 48002 (positions of the parties), as
-- CoreOld.enums_Ciselniky numbers them.
SET IDENTITY_INSERT a_Ciselnik_Seznam_Ciselniku ON
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, SkupinaID, Pole_1, Pole_1_Typ, Active_Count, Indiv_Razeni, Hledani)
VALUES (48001, N'Typy smluv', 1, N'Název', 1, 8, 1, 0)
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, SkupinaID, Pole_1, Pole_1_Typ, Active_Count, Indiv_Razeni, Hledani)
VALUES (48002, N'Smluvní strany - pozice', 1, N'Název', 1, 8, 1, 0)
SET IDENTITY_INSERT a_Ciselnik_Seznam_Ciselniku OFF
GO
INSERT INTO a_Ciselnik (CiselnikID, Val_1, Locked, SortIndex) VALUES (48001, N'Kupní smlouva', 0, 0)
INSERT INTO a_Ciselnik (CiselnikID, Val_1, Locked, SortIndex) VALUES (48001, N'Nájemní smlouva', 0, 1)
INSERT INTO a_Ciselnik (CiselnikID, Val_1, Locked, SortIndex) VALUES (48001, N'Smlouva o dílo', 0, 2)
INSERT INTO a_Ciselnik (CiselnikID, Val_1, Locked, SortIndex) VALUES (48002, N'Prodávající', 0, 0)
INSERT INTO a_Ciselnik (CiselnikID, Val_1, Locked, SortIndex) VALUES (48002, N'Kupující', 0, 1)
INSERT INTO a_Ciselnik (CiselnikID, Val_1, Locked, SortIndex) VALUES (48002, N'Pronajímatel', 0, 2)
INSERT INTO a_Ciselnik (CiselnikID, Val_1, Locked, SortIndex) VALUES (48002, N'Nájemce', 0, 3)
GO
