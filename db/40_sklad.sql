-- Warehouse code lists: product names (SKLAD_CIS_Nazvy) and the assortments they belong to
-- (SKLAD_CIS_Sortimenty), as 038's NETCore.Produkty.Nazev and the parts' product lists read them.
CREATE TABLE SKLAD_CIS_Sortimenty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    ID_Skupina int NULL
)
GO

CREATE TABLE SKLAD_CIS_Nazvy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    ID_Sortiment int NULL
)
GO
