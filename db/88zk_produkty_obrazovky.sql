-- 022 screens opened from the main window (SKLAD_STRUKTURA frmStruktura with frmStrukturaSkupina,
-- frmStrukturaPodskupina and Core NETCore.Produkty.Struktura): lock, quality, priority and
-- significance of the structure's groups, subgroups and assortments.
ALTER TABLE SKLAD_CIS_ProduktoveSkupiny ADD Locked int NULL, Quality int NULL, Significance float NULL
GO

ALTER TABLE SKLAD_CIS_Sortimenty ADD Locked int NULL, Quality int NULL, Priority int NULL
GO

-- Price actions (022 frmAkceInfo, which 020's ctlInfoPanel_Akce opens): name, description and
-- validity; their items are SKLAD_Produkty_Akce_Polozky (88u_vydejky_editor.sql).
CREATE TABLE SKLAD_Produkty_Akce (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Popis nvarchar(max) NULL,
    Datum_Od datetime NULL,
    Datum_Do datetime NULL
)
GO
