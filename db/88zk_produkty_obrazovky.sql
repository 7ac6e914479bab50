-- 022 screens opened from the main window (SKLAD_STRUKTURA frmStruktura with frmStrukturaSkupina,
-- frmStrukturaPodskupina and Core NETCore.Produkty.Struktura): lock, quality, priority and
-- significance of the structure's groups, subgroups and assortments.
ALTER TABLE SKLAD_CIS_ProduktoveSkupiny ADD Locked int NULL, Quality int NULL, Significance float NULL
GO

ALTER TABLE SKLAD_CIS_Sortimenty ADD Locked int NULL, Quality int NULL, Priority int NULL
GO

-- Price actions (022 frmAkceInfo, which 020's ctlInfoPanel_Akce opens; the table is made in
-- 88zd_objednavky_editor.sql): their description.
ALTER TABLE SKLAD_Produkty_Akce ADD Popis nvarchar(max) NULL
GO
