-- 022 Produkty: columns of the product groups (SKLAD_Produkty) that its imports write:
-- the identifiers A, B and C (Import_Identifikator) and the date a group was made
-- (Import_OpravaProduktu, "set as new").
ALTER TABLE SKLAD_Produkty ADD IdentA nvarchar(100) NULL, IdentB nvarchar(100) NULL, IdentC nvarchar(100) NULL, DatumVzniku datetime NULL
GO
