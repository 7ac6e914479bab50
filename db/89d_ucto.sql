-- 028 IxleZaUcto (accounting), third part: the general ledger's printout (Tisk_HlavniUcetniKniha), the
-- Intrastat file's goods codes (FDIntrastatReport) and the amounts of advance payments' tax documents
-- that the control statement (ctlB2, ctlB3, ctlB3Prehled) and 009/052's tax-document lists read.

-- Opening balances of a year: account as "000-000-<account>-000" (the ledger cuts the account out).
CREATE TABLE UCTO_Denik_PocatecniStavy (
    Rok int NULL,
    Ucet nvarchar(20) NULL,
    Castka decimal(18,2) NULL
)
GO

-- The general ledger as last compiled for printing (emptied before each run): the book (period text,
-- profit and tax base) and one row per account (turnover of the period and of its last month, opening
-- and closing balance, account name, the account group it is summed by).
CREATE TABLE UCTO_VYKAZ_HlavniKniha (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Obdobi nvarchar(255) NULL,
    Castka_HV decimal(18,2) NULL,
    Castka_ZD decimal(18,2) NULL
)
GO
CREATE TABLE UCTO_VYKAZ_HlavniKniha_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_HlavniKniha int NULL,
    Ucet nvarchar(20) NULL,
    Ucet_Skupina nvarchar(20) NULL,
    Popis nvarchar(80) NULL,
    Castka_Pocatek decimal(18,2) NULL,
    Castka_Rok_MD decimal(18,2) NULL,
    Castka_Rok_DL decimal(18,2) NULL,
    Castka_Mesic_MD decimal(18,2) NULL,
    Castka_Mesic_DL decimal(18,2) NULL,
    Castka_Konec decimal(18,2) NULL
)
GO
-- The kind and subkind of an account by which the ledger sums costs and revenues (ID_DruhUctu 3 and 4)
-- into the profit and, of subkind 3, into the tax base.
ALTER TABLE UCTO_Predkontace ADD
    ID_DruhUctu int NULL,
    ID_PodDruhUctu int NULL
GO

-- Intrastat goods codes (the item's CloNo) and their supplementary unit; no quantity is reported for ZZZ.
CREATE TABLE INTRASTAT_CIS_Codes (
    ID nvarchar(10) PRIMARY KEY,
    UnitOfMeasure nvarchar(10) NULL
)
GO

-- Tax document of an advance payment (table in 88a_ucto.sql): its number, the payment's date and the
-- base and tax by rate (O exempt, S reduced, Z standard) beside the totals.
ALTER TABLE DOKLADY_Zalohy_DPHDoklady ADD
    Cislo nvarchar(50) NULL,
    Datum_Platby datetime NULL,
    O_Castka_Zaklad decimal(18,2) NULL,
    O_Castka_DPH decimal(18,2) NULL,
    S_Castka_Zaklad decimal(18,2) NULL,
    S_Castka_DPH decimal(18,2) NULL,
    Z_Castka_Zaklad decimal(18,2) NULL,
    Z_Castka_DPH decimal(18,2) NULL
GO
