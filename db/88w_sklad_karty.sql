-- 008 (stock cards, dispatch preparation): columns that the dispatch preparation (EXPEDICE) reads.
ALTER TABLE OBJEDNAVKY ADD Datum_Expedice datetime NULL
GO
ALTER TABLE OBJEDNAVKY_Polozky ADD ID_Objednavka_Dodavatele int NULL, ID_MJednotka int NULL
GO
