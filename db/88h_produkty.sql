-- 022 Produkty: what its product list (ctlProdukty), the warehouse-structure tree (ctlStruktura)
-- and the imports of replacements (Import_Zameny) and linked products (Import_VazaneProdukty) read
-- and write, and the import of groups (Import_Skupiny_Aktualizace).
-- A group's "new" mark (the tree's filter "only new").
ALTER TABLE SKLAD_Produkty ADD IsNew int NULL
GO
-- The managers of a structure level (the tree's "only mine").
ALTER TABLE SKLAD_CIS_ProduktoveSkupiny ADD ID_Manager int NULL, ID_Manager2 int NULL, ID_Manager3 int NULL
GO
-- Rows of the replacements import: the replacement group and its brand, and the note.
ALTER TABLE IMPORT_DiffDatabase ADD Skupina2 nvarchar(255) NULL, Vyrobce2 nvarchar(255) NULL, Poznamka nvarchar(max) NULL
GO
-- Replacements (substitutes) of product groups: ID_Nahrada may replace ID_Produkt; 057's import
-- (mdi's Save_Nahrada) writes the direction of the replacement and the import.
CREATE TABLE SKLAD_Produkty_Nahrady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Produkt int NULL,
    ID_Nahrada int NULL,
    Poznamka nvarchar(max) NULL,
    ID_TypNahrady int NULL,
    ID_Import int NULL
)
GO
-- A group's catalogue number and bar code (the import of groups, ImportSkupinProduktu).
ALTER TABLE SKLAD_Produkty ADD TecDoc_Kod nvarchar(100) NULL, CarovyKod nvarchar(100) NULL
GO
-- Rows of the import of groups (Import_Skupiny): the row's further values (name, assortment,
-- subgroup, group, additional name, note), the ID it brings (the catalogue brand) and "new".
ALTER TABLE IMPORT_DiffDatabase ADD Info1 nvarchar(255) NULL, Info2 nvarchar(255) NULL, Info3 nvarchar(255) NULL, Info4 nvarchar(255) NULL, Info5 nvarchar(255) NULL, Info6 nvarchar(max) NULL, IDImport int NULL, Nova int NULL
GO
