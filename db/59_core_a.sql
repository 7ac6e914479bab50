-- Core administration screens: user roles (Core.frmUzivateleRole; table in 53_partneri), the exchange rate
-- list (Core.FrmKurzovniListek; 038 ExchangeRates reads the rate of a day from it) and the change
-- log (Core.NETCore.ChangeLog.UI.ShowChangeLog).
CREATE TABLE GLOBAL_KurzyMen (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Mena int NULL,
    Datum datetime NULL,
    Kurz decimal(18,4) NULL,
    Kurz_Mnozstvi decimal(18,4) NULL
)
GO

-- One row per change: when, by whom, of which record (RecordType, ID_Record), what changed.
CREATE TABLE SYSTEM_ChangeLog (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Datum datetime NULL,
    ID_Uzivatel int NULL,
    RecordType int NULL,
    ID_Record int NULL,
    ChangeType int NULL,
    Popis nvarchar(max) NULL,
    OldValue nvarchar(max) NULL,
    NewValue nvarchar(max) NULL
)
GO
