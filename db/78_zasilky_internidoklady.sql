-- 002 Zasilky (shipments to suppliers: the list, the shipment with its items, its sent mark) and
-- 021 InterniDoklady (internal documents: DOKLADY rows of type 8, their list, card, approval stamps
-- and postings by template).

-- A shipment to a supplier (Add_Zasilka_Dodavatel; SupplierShipmentManager.Add takes its ID by
-- NewID); Podepsano/Odeslano: sent mark (FrmZamek).
CREATE TABLE ZASILKY_DODAVATEL (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    ID_Stredisko int NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL,
    Cislo nvarchar(50) NULL,
    Cislo_Dod nvarchar(50) NULL,
    Baliky float NULL,
    Poznamka nvarchar(max) NULL,
    Valid int NULL,
    Odeslano int NULL,
    Odeslano_Datum datetime NULL,
    Podepsano int NULL,
    Podepsano_IDUzivatel int NULL,
    Podepsano_Datum datetime NULL
)
GO

-- Its items (Add_ZASILKY_DODAVATEL_Polozka) and the reasons they are sent for.
CREATE TABLE ZASILKY_DODAVATEL_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Zasilka int NULL,
    ID_Reklamace int NULL,
    ID_Produkt int NULL,
    Cizi_Kod nvarchar(50) NULL,
    Cizi_Nazev nvarchar(300) NULL,
    ID_Duvod int NULL,
    Mnozstvi float NULL,
    MJ nvarchar(15) NULL,
    Balik nvarchar(50) NULL,
    Poznamka nvarchar(max) NULL,
    ID_Doklad_Zdroj int NULL,
    VZB_ID_Reklamace int NULL
)
GO

CREATE TABLE ZASILKY_DODAVATEL_CIS_TypyPolozek (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

-- What an internal document holds beside the columns other parts gave DOKLADY: the link to an
-- employee (ID_TypOdberatele 0 partner, 1 employee, 2 none), the specific symbol, the approval
-- stamps of levels 3 and 5 (the other levels and the day it was made are in 77), and the check that
-- the list marks.
ALTER TABLE DOKLADY ADD
    ID_Provereni int NULL,
    ID_Zamestnanec int NULL,
    ID_TypOdberatele int NULL,
    SpecifickySymbol nvarchar(20) NULL,
    Podpis_LEVEL3 int NULL, Podpis_LEVEL3_IDUzivatel int NULL, Podpis_LEVEL3_Datum datetime NULL,
    Podpis_LEVEL5 int NULL, Podpis_LEVEL5_IDUzivatel int NULL, Podpis_LEVEL5_Datum datetime NULL
GO

-- Postings of an internal document type (FrmInterniDoklad.Prouctovat writes one journal row each).
CREATE TABLE DOKLADY_InterniDoklady_Predkontace (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_TypDokladu int NULL,
    ID_Stredisko int NULL,
    ID_Typ int NULL,
    UCT_MD nvarchar(20) NULL,
    UCT_DL nvarchar(20) NULL,
    Castka float NULL,
    Text nvarchar(250) NULL
)
GO

-- The journal row's link to an entry (Prouctovat writes it), in the journal and its archive alike.
ALTER TABLE UCTO_Denik ADD ID_Zadani int NULL
GO
ALTER TABLE UCTO_Denik_Archiv ADD ID_Zadani int NULL
GO

-- Exchange rates by use (038 ExchangeRates, which the card asks on a new issue date or currency):
-- the alternative rate set chosen for each use (settings row ID 0) and the sets themselves.
CREATE TABLE GLOBAL_KurzyMen_Nastaveni (
    ID int PRIMARY KEY,
    Using_BuyInvoice int NULL,
    Using_BuyPriceCalculation int NULL,
    Using_SellInvoice int NULL,
    Using_SellInvoiceVAT int NULL,
    Using_SellPriceCalculation int NULL,
    Using_ConcurencyPriceCalculation int NULL,
    Using_Payment int NULL,
    Using_Agreement int NULL,
    Using_InternalDocument int NULL,
    Using_OtherDocuments int NULL,
    Using_Other int NULL
)
GO

CREATE TABLE GLOBAL_KurzyMen_Alternativy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDTyp int NULL
)
GO

-- The code list that an internal document is saved with: its type (the payment forms are in 77).
INSERT INTO DOKLADY_CIS_InterniDoklady (Nazev) VALUES (N'Ostatní')
GO

