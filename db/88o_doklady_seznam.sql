-- 052: item list's stock labels (ctlPolozkyDokladu.PrintLabel): a product's own label
-- report and foreign code, and the supplier's choice to print the foreign code on the label.
ALTER TABLE SKLAD_Produkty ADD Cizi_Kod nvarchar(100) NULL, ID_Stitek int NULL
GO
ALTER TABLE SYSTEM_Kontakty ADD TisknoutCiziKodNaSkladovyStitek int NULL
GO

-- The invoice editor's customer and recipient panels (ctlOdberatel, ctlPrijemce) on DOKLADY.
ALTER TABLE DOKLADY ADD
    ODB_Telefon nvarchar(50) NULL,
    ODB_Banka_Ucet nvarchar(50) NULL,
    ODB_Banka_Nazev nvarchar(100) NULL,
    Adresa_PRJ_Stat nvarchar(100) NULL,
    PRJ_Telefon nvarchar(50) NULL
GO

-- An issued document's extra data, one row that Core's Doklad makes with the document: the marks
-- sent by e-mail and receipt printed as invoice, and the invoice editor's sub-transport.
CREATE TABLE DOKLADY_CustomInfo (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doklad int NULL,
    SentByEmail int NULL,
    ID_Doprava_Poddoprava int NULL,
    PrintedAsInvoice int NULL
)
GO

-- The item list's query names each item's order.
ALTER TABLE DOKLADY_Polozky ADD ID_Objednavka int NULL
GO

-- The invoice editor reads and sets the accounting rate (Kurz_Ucto2; its inverse Kurz_Ucto, which
-- the rate change frmZmenaKurzu writes beside it) and the supplier-document and note fields;
-- the credit note's editor (Doklad_Dobropis) its note for the print and how it was sent (code list 10).
ALTER TABLE DOKLADY ADD
    Poznamka_pro_tisk nvarchar(200) NULL,
    ID_ZpusobOdeslani int NULL,
    Kurz_Ucto2 float NULL,
    Kurz_Ucto float NULL,
    DokladDod_1_Typ nvarchar(30) NULL,
    DokladDod_2_Typ nvarchar(30) NULL,
    DokladDod_3_Typ nvarchar(30) NULL,
    DokladDod_1 nvarchar(30) NULL,
    DokladDod_2 nvarchar(30) NULL,
    DokladDod_3 nvarchar(30) NULL,
    nText1 nvarchar(10) NULL,
    nText2 nvarchar(10) NULL
GO

-- Products by group as before, with the product's second name (SKLAD_Produkty.Nazev_2) that the
-- item list shows.
DROP VIEW std_Produkty
GO

CREATE VIEW std_Produkty AS
SELECT P.ID, P.Kod_Zbozi, N.Nazev AS Nazev_Polozky, S.Nazev AS Sortiment, P.TecDoc_BrandName, MJ.Val_2 AS MJednotka_Zkratka, P.Nazev_2 AS Nazev2
FROM SKLAD_Produkty P
LEFT JOIN SKLAD_CIS_Nazvy N ON N.ID = P.ID_Nazev
LEFT JOIN SKLAD_CIS_ProduktoveSkupiny S ON S.ID = P.ID_Sortiment
LEFT JOIN a_Ciselnik MJ ON MJ.ID = P.ID_MJ_Zakladni
GO

-- The editor's VAT panel (Rozpis_DPH) and deposit panel (Zalohy): foreign-currency amounts, the
-- rate's name and rounding flag (the deposit's accounts are DOKLADY_VAZBY_Zalohy's).
ALTER TABLE DOKLADY ADD
    Castka_DPH_Cizi float NULL,
    Castka_Zaloha_Cizi float NULL,
    Castka_Zaokrouhleni_Cizi float NULL
GO
ALTER TABLE DOKLADY_DPH ADD Sazba_Nazev nvarchar(50) NULL, VATRound int NULL
GO
