-- Fiscal register (026 FiskalniModul, Core.NETCore.Hardware): each computer's settings of its
-- fiscal register (port, type, payment types) and the FM520's stored shift and closure dates,
-- by name (FM520.Port, Fiskal.FiskalType, BOWA.ShowPL1 ...).
CREATE TABLE SYSTEM_FiskalSetting (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ComputerName nvarchar(100) NOT NULL,
    Nazev nvarchar(100) NOT NULL,
    Hodnota nvarchar(500) NULL
)
GO

-- What the fiscal controls read of a cash document, and the marks of its fiscal print.
ALTER TABLE DOKLADY_PrijmoveDoklady ADD ID_Druh int NULL, Ucel nvarchar(500) NULL, ID_Mena int NULL, FiskalPrintType int NULL, PrintedOnFiskal int NULL
GO
