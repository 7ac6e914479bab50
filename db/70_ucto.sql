-- 028 IxleZaUcto (accounting): the accounting journal's columns (UCTO_Denik, created by 63_backup.sql),
-- its code lists, the VAT journal's, the chart of accounts' columns the statements read, Intrastat,
-- inventory records, the control statement (kontrolni hlaseni) and the sp_UCTO_* procedures.

-- Journal entry: accounts as "000-000-<account>-000" (UCT_MD, UCT_DL) and as the bare account
-- number (UCT_MD_Raw, UCT_DL_Raw), an amount on each side, the link (document, receipt, payment).
-- The archive table keeps the same columns in the same order (sp_Archivace_UCTO copies rows whole).
ALTER TABLE UCTO_Denik ADD
    UCT_MD_Raw nvarchar(20) NULL,
    UCT_DL_Raw nvarchar(20) NULL,
    UCT_MD_Castka decimal(18,2) NULL,
    UCT_DL_Castka decimal(18,2) NULL,
    ID_Prijemka int NULL,
    ID_Uhrada int NULL,
    ID_TypOperace int NULL,
    ID_Stredisko int NULL,
    Uzamceno int NULL,
    UD_Uzivatel int NULL,
    Datum_Vyhotoveni datetime NULL,
    PocitatvPocatecnimStavu int NULL,
    GUID nvarchar(50) NULL
GO
ALTER TABLE UCTO_Denik_Archiv ADD
    UCT_MD_Raw nvarchar(20) NULL,
    UCT_DL_Raw nvarchar(20) NULL,
    UCT_MD_Castka decimal(18,2) NULL,
    UCT_DL_Castka decimal(18,2) NULL,
    ID_Prijemka int NULL,
    ID_Uhrada int NULL,
    ID_TypOperace int NULL,
    ID_Stredisko int NULL,
    Uzamceno int NULL,
    UD_Uzivatel int NULL,
    Datum_Vyhotoveni datetime NULL,
    PocitatvPocatecnimStavu int NULL,
    GUID nvarchar(50) NULL
GO

CREATE TABLE UCTO_Denik_CIS_TypyPolozek (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO
INSERT INTO UCTO_Denik_CIS_TypyPolozek (ID, Nazev) VALUES (1, N'Doklad'), (6, N'Skladový pohyb'), (7, N'Úhrada')
GO

CREATE TABLE UCTO_Denik_CIS_TypyOperaci (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

CREATE TABLE DOKLADY_CIS_DruhPohybu (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO
INSERT INTO DOKLADY_CIS_DruhPohybu (ID, Nazev) VALUES (1, N'Příjemka'), (2, N'Výdejka')
GO

-- Groups of states (EU ...) a partner's state belongs to.
CREATE TABLE a_Ciselnik_CIS_SkupinyStatu (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO
CREATE TABLE a_Ciselnik_Staty_Skupiny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Stat int NULL,
    ID_Skupina int NULL
)
GO

ALTER TABLE DOKLADY ADD
    Cislo_Interni nvarchar(50) NULL,
    Poznamka nvarchar(500) NULL,
    UCT_Mesic int NULL,
    UCT_Rok int NULL
GO
ALTER TABLE DOKLADY_Prijemky ADD
    Cislo nvarchar(50) NULL
GO
ALTER TABLE DOKLADY_CIS_Druhy ADD
    Nazev nvarchar(100) NULL
GO

-- Chart of accounts: what the balance sheet reads of an account.
ALTER TABLE UCTO_Predkontace ADD
    JeOpravkovy int NULL,
    ID_Radek_Rozvaha int NULL
GO

-- VAT rates (clenenI DPH): name and percentage.
CREATE TABLE UCTO_DPH_CIS_Sazby (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Sazba float NULL
)
GO
ALTER TABLE UCTO_DPH ADD
    Uzamceno int NULL,
    Kurz float NULL,
    ID_Mena int NULL
GO
ALTER TABLE UCTO_DPH_Archiv ADD
    Uzamceno int NULL,
    Kurz float NULL,
    ID_Mena int NULL
GO
