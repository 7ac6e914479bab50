-- 052 (h052c): item list's stock labels (ctlPolozkyDokladu.PrintLabel): a product's own label
-- report and foreign code, and the supplier's choice to print the foreign code on the label.
ALTER TABLE SKLAD_Produkty ADD Cizi_Kod nvarchar(100) NULL, ID_Stitek int NULL
GO
ALTER TABLE SYSTEM_Kontakty ADD TisknoutCiziKodNaSkladovyStitek int NULL
GO
