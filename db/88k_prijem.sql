-- 009 Prijem: the goods-received list (AX_Seznam_Prijemky) shows a receipt's currency
-- (DOKLADY_Prijemky.ID_Mena, a code-list row) and the receipt window its note.
ALTER TABLE DOKLADY_Prijemky ADD
    ID_Mena int NULL,
    Poznamka nvarchar(300) NULL
GO
