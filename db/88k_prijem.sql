-- 009 Prijem: the goods-received list (AX_Seznam_Prijemky) shows a receipt's currency
-- (DOKLADY_Prijemky.ID_Mena, a code-list row) and the receipt window its note.
ALTER TABLE DOKLADY_Prijemky ADD
    ID_Mena int NULL,
    Poznamka nvarchar(300) NULL
GO

-- Advances settled on received invoices (the advance-invoice list, Seznam_Doklady_Zalohy).
CREATE TABLE DOKLADY_VAZBY_Zalohy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Zaloha int NULL,
    ID_Doklad int NULL,
    Castka float NULL,
    Castka_Cizi float NULL
)
GO

-- Tax documents of an advance invoice (the advance-invoice list counts them).
CREATE TABLE DOKLADY_Zalohy_DPHDoklady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Zaloha int NULL,
    ID_Doklad int NULL
)
GO

-- The advance-invoice list shows a document's content and its state by these names.
ALTER TABLE DOKLADY_CIS_Obsah ADD Obsah nvarchar(100) NULL
GO
ALTER TABLE DOKLADY_CIS_ObsahStav ADD StavObsahu nvarchar(100) NULL
GO
