-- Production (032 IxleZa.Prevod: FDVyrobit, FDVyroba, PCLVyroba) and the engine it runs on
-- (Core.NETCore.Vyroba.Produce): bills of materials, a production order's lines, who made it,
-- its warehouse, unit, note and the receipt of the product.

-- Bill of materials: product group ID_Celek is made of Mnozstvi of part ID_Dil per unit
-- (ID_Typ 1 goods: a group, issued from stock; 3 services).
CREATE TABLE SKLAD_Produkty_Kusovnik (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Celek int NULL,
    ID_Dil int NULL,
    ID_Typ int NULL,
    Mnozstvi float NULL
)
GO

ALTER TABLE DOKLADY_Vyroba ADD
    ID_Zavedl int NULL,
    ID_Sklad int NULL,
    ID_Prijemka int NULL,
    ID_MJednotka int NULL,
    Poznamka nvarchar(500) NULL
GO

-- A production order's parts: the part (group), its whole quantity and unit price, the issue that
-- took it from stock and the customer order it was made for.
CREATE TABLE DOKLADY_Vyroba_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Vyroba int NULL,
    ID_Typ int NULL,
    ID_Produkt int NULL,
    Mnozstvi float NULL,
    Cena_MJ float NULL,
    ID_Vydejka int NULL,
    IDOrder int NULL
)
GO

-- Minimum stock of a group in a warehouse (sum of its cards' minimums).
CREATE VIEW v_SKLAD_MinMax_Group_Season AS
SELECT SKLAD_Produkty.ID_Parent AS ID_Skupina, SKLAD_Karty.ID_Sklad, sum(isnull(SKLAD_Karty.Minimum_MJ,0)) AS MJ_Min
FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt
GROUP BY SKLAD_Produkty.ID_Parent, SKLAD_Karty.ID_Sklad
GO

-- Products by group with their base unit's abbreviation (a_Ciselnik Val_2), as the production
-- lists show it.
DROP VIEW std_Produkty
GO

CREATE VIEW std_Produkty AS
SELECT P.ID, P.Kod_Zbozi, N.Nazev AS Nazev_Polozky, S.Nazev AS Sortiment, P.TecDoc_BrandName, MJ.Val_2 AS MJednotka_Zkratka
FROM SKLAD_Produkty P
LEFT JOIN SKLAD_CIS_Nazvy N ON N.ID = P.ID_Nazev
LEFT JOIN SKLAD_CIS_ProduktoveSkupiny S ON S.ID = P.ID_Sortiment
LEFT JOIN a_Ciselnik MJ ON MJ.ID = P.ID_MJ_Zakladni
GO
