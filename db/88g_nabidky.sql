-- 036 Nabidky: offers (NABIDKY; ID_Typ 1 from suppliers, 2 to customers). A supplier offer keeps
-- its supplier (ID_Kontakt) with the supplier's (DOD), own company's (ODB) and establishment's
-- (PRJ) addresses and bank details copied in at saving; a customer offer keeps its customer and
-- recipient (ID_Odberatel, ID_Prijemce), currency and rate. Items (NABIDKY_Polozky): supplier
-- offers 1 a product group, 2 a free text (Popis); customer offers 1 a product, 7 a text (Nazev_2).
CREATE TABLE NABIDKY (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Typ int NULL,
    Cislo nvarchar(50) NULL,
    Cislo_2 nvarchar(100) NULL,
    Datum datetime NULL,
    ID_Kontakt int NULL,
    ID_Odberatel int NULL,
    ID_Prijemce int NULL,
    ID_Stredisko int NULL,
    ID_Zavedl int NULL,
    ID_Vyrizuje int NULL,
    ID_Pripad int NULL,
    ID_Mena int NULL,
    ID_Mena_Cizi int NULL,
    Kurz float NULL,
    Poznamka nvarchar(max) NULL,
    Adresa_DOD_Nazev nvarchar(500) NULL,
    Adresa_DOD_Ulice nvarchar(500) NULL,
    Adresa_DOD_PSC nvarchar(10) NULL,
    Adresa_DOD_Mesto nvarchar(500) NULL,
    Adresa_DOD_Okres nvarchar(500) NULL,
    Adresa_DOD_Kraj nvarchar(500) NULL,
    Adresa_DOD_Stat nvarchar(500) NULL,
    Adresa_DOD_ICO nvarchar(30) NULL,
    Adresa_DOD_DIC nvarchar(30) NULL,
    DOD_Banka_Ucet nvarchar(150) NULL,
    DOD_Banka_Nazev nvarchar(500) NULL,
    Adresa_ODB_Nazev nvarchar(500) NULL,
    Adresa_ODB_Ulice nvarchar(500) NULL,
    Adresa_ODB_PSC nvarchar(10) NULL,
    Adresa_ODB_Mesto nvarchar(500) NULL,
    Adresa_ODB_Okres nvarchar(500) NULL,
    Adresa_ODB_Kraj nvarchar(500) NULL,
    Adresa_ODB_Stat nvarchar(500) NULL,
    Adresa_ODB_ICO nvarchar(30) NULL,
    Adresa_ODB_DIC nvarchar(30) NULL,
    Adresa_ODB_Tel nvarchar(50) NULL,
    ODB_Banka_Ucet nvarchar(150) NULL,
    ODB_Banka_Nazev nvarchar(500) NULL,
    Adresa_PRJ_Nazev nvarchar(500) NULL,
    Adresa_PRJ_Ulice nvarchar(500) NULL,
    Adresa_PRJ_PSC nvarchar(10) NULL,
    Adresa_PRJ_Mesto nvarchar(500) NULL,
    Adresa_PRJ_Stat nvarchar(500) NULL
)
GO

CREATE TABLE NABIDKY_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Nabidka int NULL,
    ID_Typ int NULL,
    ID_Produkt int NULL,
    ID_MJednotka int NULL,
    ID_Pripad int NULL,
    Mnozstvi float NULL,
    Popis nvarchar(250) NULL,
    Nazev_2 nvarchar(80) NULL,
    Poznamka nvarchar(250) NULL,
    Kurz float NULL,
    Cena_MJ float NULL,
    Cena_Celkem float NULL
)
GO

-- 035 SkladSprava (storage locations): a position's size, picking flag, who made it and when,
-- and its deletion; a card's link to a position is cancelled by Deleted 1.
ALTER TABLE SKLAD_CIS_Pozice ADD
    ID_Velikost int NULL,
    Expedition int NULL,
    Created_UserID int NULL,
    Created_Date datetime NULL,
    Deleted int NULL,
    Deleted_UserID int NULL,
    Deleted_Date datetime NULL
GO

ALTER TABLE SKLAD_Karty_Pozice ADD
    Deleted int NULL
GO

-- Minimum and maximum stock of a group in a warehouse (sums of its cards'), as the location
-- manager shows them when positions belong to groups.
DROP VIEW v_SKLAD_MinMax_Group_Season
GO

CREATE VIEW v_SKLAD_MinMax_Group_Season AS
SELECT SKLAD_Produkty.ID_Parent AS ID_Skupina, SKLAD_Karty.ID_Sklad, sum(isnull(SKLAD_Karty.Minimum_MJ,0)) AS MJ_Min, sum(isnull(SKLAD_Karty.Maximum_MJ,0)) AS MJ_Max
FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt
GROUP BY SKLAD_Produkty.ID_Parent, SKLAD_Karty.ID_Sklad
GO
