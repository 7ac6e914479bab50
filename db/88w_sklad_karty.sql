-- 008 (stock cards, dispatch preparation): columns that the dispatch preparation (EXPEDICE) reads.
ALTER TABLE OBJEDNAVKY ADD Datum_Expedice datetime NULL
GO

-- The stock-card list (SKLAD_PODKARTY): last receipt and issue dates and the card's indicator.
ALTER TABLE SKLAD_Karty ADD LastInDate datetime NULL, LastOutDate datetime NULL, Ukazatel1 float NULL
GO

-- Products by group as before (88o_doklady_seznam.sql), with the product's archive flag that the
-- stock-card list reads.
DROP VIEW std_Produkty
GO

CREATE VIEW std_Produkty AS
SELECT P.ID, P.Kod_Zbozi, N.Nazev AS Nazev_Polozky, S.Nazev AS Sortiment, P.TecDoc_BrandName, MJ.Val_2 AS MJednotka_Zkratka, P.Nazev_2 AS Nazev2, P.Archivace
FROM SKLAD_Produkty P
LEFT JOIN SKLAD_CIS_Nazvy N ON N.ID = P.ID_Nazev
LEFT JOIN SKLAD_CIS_ProduktoveSkupiny S ON S.ID = P.ID_Sortiment
LEFT JOIN a_Ciselnik MJ ON MJ.ID = P.ID_MJ_Zakladni
GO

-- The other warehouses' stock (frmOtherStockPreview): whether the user may switch the centre.
ALTER TABLE UZIVATELE ADD PovolitZmenuStrediska int NULL
GO

-- The stock card's location panel (Umisteni): who assigned a position to the card, and when.
ALTER TABLE SKLAD_Karty_Pozice ADD Created_IDUser int NULL, Created_Date datetime NULL
GO
