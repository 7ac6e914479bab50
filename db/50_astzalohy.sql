-- 004 ASTZalohy: deposit cards for returnable packaging (AST_Karty) with their running totals in
-- units (MJ) and value, and the document lines (DOKLADY_Polozky.ID_ASTKarta) that move them.

CREATE TABLE AST_Karty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDProdukt int NULL,
    IDPodprodukt int NULL,
    MJ_Nakup float NULL,
    MJ_Prodej float NULL,
    MJ_Vraceni_Zakaznik float NULL,
    MJ_Vraceni_Dodavatel float NULL,
    MJ_Zustatek float NULL,
    Hodnota_Zustatek float NULL
)
GO

-- Documents (received and issued) with their type and kind code lists.
CREATE TABLE DOKLADY (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_TypDokladu int NULL,
    ID_DruhDokladu int NULL,
    Datum datetime NULL,
    Cislo_Dokladu nvarchar(50) NULL,
    ID_Kontakt int NULL
)
GO

CREATE TABLE DOKLADY_CIS_Typy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

CREATE TABLE DOKLADY_CIS_Druhy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Zkratka nvarchar(20) NULL
)
GO

-- Kinds of document line (038's Doklady.Enums.TypPolozky).
CREATE TABLE DOKLADY_Polozky_Typy (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

INSERT INTO DOKLADY_Polozky_Typy (ID, Nazev) VALUES (1, 'Zboží'), (2, 'Služba'), (9, 'AST záloha výdej'), (10, 'AST záloha příjem')
GO

ALTER TABLE DOKLADY_Polozky ADD
    ID_Doklad int NULL,
    ID_ASTKarta int NULL,
    Mnozstvi_Prijem float NULL,
    Cena_MJ float NULL
GO

-- Name and level of a product (038's Skupina.Nazev, Produkt.IDSkupina).
ALTER TABLE SKLAD_Produkty ADD
    ID_Nazev int NULL,
    ID_Level int NULL,
    Nazev_2 nvarchar(100) NULL
GO

-- A partner's name as 038's Partner.Nazev builds it.
ALTER TABLE SYSTEM_Kontakty ADD
    TitulPredJmenem nvarchar(50) NULL,
    KrestniJmeno nvarchar(100) NULL,
    Prijmeni nvarchar(100) NULL,
    TitulZaJmenem nvarchar(50) NULL,
    Pridomek nvarchar(100) NULL,
    FormaPravOsoby int NULL
GO

-- The partner-name view gains the supplier's short code that the deposit list shows.
DROP VIEW V_KONTAKTY_NAZEV
GO

CREATE VIEW V_KONTAKTY_NAZEV AS
SELECT SYSTEM_KONTAKTY.ID, SYSTEM_KONTAKTY.NazevFirmy AS Nazev, SYSTEM_KONTAKTY.JeDodavatel_Zkratka AS Dodavatel_Zkratka
FROM SYSTEM_KONTAKTY
GO
