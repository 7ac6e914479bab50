-- 022 ADVCOMP (frmAdvancedComparator): competitors' price lists by price-list group (Dodavatel),
-- one price (Cena, in the home currency; Cena_Cizi at Kurz) of a competitor's item (Kod_Polozky)
-- for one of our product groups (ID_Skupina: SKLAD_Produkty with ID_Level=1); 046's
-- ctlConcurencyPriceList shows and edits them.
CREATE TABLE SYSTEM_Kontakty_ConcurencyPriceList (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Partner int NULL,
    ID_Skupina int NULL,
    Kod_Polozky nvarchar(50) NULL,
    Dodavatel nvarchar(100) NULL,
    Cena_Cizi float NULL,
    Kurz float NULL,
    Cena float NULL,
    Datum datetime NULL,
    ID_Uzivatel int NULL
)
GO

-- A product's price lock: when and by whom (v_UZIVATELE_Jmeno) it was set.
ALTER TABLE SKLAD_Produkty ADD Price_Locked_Date datetime NULL, Price_Locked_IDUser int NULL
GO
