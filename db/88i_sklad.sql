-- 008 Sklad: the minimum and maximum of stock cards and of product groups per warehouse, their
-- locks (Import_MinMax, frmMinMaxLock) and the card's change history (frmChangeHistory).
ALTER TABLE SKLAD_Karty ADD
    HoldMin int NULL,
    HoldMinDate datetime NULL,
    HoldMinReason nvarchar(255) NULL,
    HoldMinIDUser int NULL,
    HoldMinDateValid datetime NULL
GO

CREATE TABLE SKLAD_Karty_ChangeHistory (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_SkladKarta int NULL,
    Datum datetime NULL,
    ID_Uzivatel int NULL,
    New_Min float NULL,
    New_Max float NULL,
    ID_Zpusob int NULL
)
GO

CREATE TABLE SKLAD_Produkty_MinMax (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Skupina int NULL,
    ID_Sklad int NULL,
    MJ_Min float NULL,
    MJ_Max float NULL,
    MJ_Min1 float NULL,
    MJ_Max1 float NULL,
    MJ_Min2 float NULL,
    MJ_Max2 float NULL,
    MJ_Min3 float NULL,
    MJ_Max3 float NULL,
    MJ_Min4 float NULL,
    MJ_Max4 float NULL,
    HOLDMIN int NULL,
    HoldMinDate datetime NULL,
    HoldMinReason nvarchar(255) NULL,
    HoldMinIDUser int NULL,
    HoldMinDateValid datetime NULL
)
GO

-- A supplier's variant of a group that Import_MinMax makes (Core.Shared Produkt.GetID with Create):
-- its type and the user who made it.
ALTER TABLE SKLAD_Produkty ADD
    ID_Typ int NULL,
    ID_Vytvoril int NULL
GO

-- The monthly closings of a stock card: stock, value, turnover and margin (ctlUzaverky; 041's
-- frmUzaverkySkladuOld sums Hodnota per warehouse).
CREATE TABLE SKLAD_Karty_Uzaverky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_SkladKarta int NULL,
    ID_Sklad int NULL,
    Rok int NULL,
    Mesic int NULL,
    Datum datetime NULL,
    Mnozstvi float NULL,
    Hodnota float NULL,
    Obrat_Castka float NULL,
    Obrat_Mnozstvi float NULL,
    Marze float NULL
)
GO
