-- Documents: the last print form of an issue voucher (038 NETCore Sklad.Vydejka.IDLastReport)
-- and a country's default currency (038 Country.DefaultCurrency).
CREATE TABLE DOKLADY_Prijemky_Settings (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doklad int NULL,
    ID_LastReport int NULL
)
GO

CREATE TABLE a_Ciselnik_Staty_Meny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Stat int NULL,
    ID_Mena int NULL
)
GO
