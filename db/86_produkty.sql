-- 022 Produkty: columns of the product groups (SKLAD_Produkty) that its imports write:
-- the identifiers A, B and C (Import_Identifikator) and the date a group was made
-- (Import_OpravaProduktu, "set as new").
ALTER TABLE SKLAD_Produkty ADD IdentA nvarchar(100) NULL, IdentB nvarchar(100) NULL, IdentC nvarchar(100) NULL, DatumVzniku datetime NULL
GO

-- 022 Produkty: the main-product mark of a product's supplier variants (ctlSublistProdukty).
ALTER TABLE SKLAD_Produkty ADD Je_Hlavni int NULL
GO

-- 022 Produkty: a service group's counter price (Edit_Skupina_Pult_Sluzba) and its margin in per
-- cent (Synaptic_Podpora_Ceny).
ALTER TABLE SKLAD_Produkty ADD Cena_Pultova float NULL, Cena_Marze_Procenta float NULL
GO

-- A product's properties with their units (AX_Obaly lists them, Add_Obal edits and deletes them).
CREATE TABLE SKLAD_Produkty_Vlastnosti (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Produkt int NULL,
    ID_Vlastnost int NULL,
    ID_MernaJednotka int NULL,
    Hodnota_Text nvarchar(250) NULL
)
GO

-- A product's HTML description and the local pictures in it (frmHTMLPopis).
CREATE TABLE SKLAD_Produkty_HTMLDesc (
    IDProdukt int NULL,
    HTMLDesc nvarchar(max) NULL
)
GO

CREATE TABLE SKLAD_Produkty_HTMLDesc_Images (
    IDProdukt int NULL,
    FileName nvarchar(255) NULL,
    FileNameFullPath nvarchar(max) NULL,
    FileNameURL nvarchar(max) NULL,
    FileLenght bigint NULL,
    FileData varbinary(max) NULL
)
GO

-- Folders of the e-shop structure linked to a folder (EditRelated).
CREATE TABLE SKLAD_Produkty_EshopStructure_Related (
    ParentID int NULL,
    ChildID int NULL
)
GO
