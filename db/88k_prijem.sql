-- 009 Prijem: the goods-received list (AX_Seznam_Prijemky) shows a receipt's currency
-- (DOKLADY_Prijemky.ID_Mena, a code-list row) and the receipt window its note.
ALTER TABLE DOKLADY_Prijemky ADD
    ID_Mena int NULL
GO

-- Tax documents of an advance invoice (the advance-invoice list counts them; 88a_ucto.sql
-- made the table).
ALTER TABLE DOKLADY_Zalohy_DPHDoklady ADD ID_Doklad int NULL
GO

-- The advance-invoice list shows a document's content and its state by these names.
ALTER TABLE DOKLADY_CIS_Obsah ADD Obsah nvarchar(100) NULL
GO
ALTER TABLE DOKLADY_CIS_ObsahStav ADD StavObsahu nvarchar(100) NULL
GO
