-- Dashboard (025 IxleZa7Dashboard, MAIN_DASHBOARD) and Core's NETCore.BI.CompanyPlans (025's plan
-- tiles, 050's ctlCompanyPlan) read the turnover plans that 056's plan screens enter
-- (BI_YearPlan, BI_MonthPlan and their salesman twins, 56_mzdy.sql).

-- The dashboard's layouts (025 DashBoardPaneList): a user's profiles, the panes of each profile
-- (ID_Profil NULL = the default profile) and the panes that a user group may place.
CREATE TABLE UZIVATELE_DashboardProfiles (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDUzivatel int NULL,
    Name nvarchar(200) NULL,
    Description nvarchar(max) NULL
)
GO

CREATE TABLE UZIVATELE_DashboardPanes (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Profil int NULL,
    ID_Uzivatel int NULL,
    PaneKey nvarchar(200) NULL,
    DataID nvarchar(200) NULL,
    PaneColumns int NULL,
    PaneHeight int NULL,
    PaneVisible int NULL,
    PaneIndex int NULL,
    PosX int NULL,
    PosY int NULL,
    AutoRefresh int NULL,
    AutoRefreshInterval int NULL,
    XMLConfig nvarchar(max) NULL
)
GO

CREATE TABLE UZIVATELE_Dashboard_PermissionGroup (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDSkupina int NULL,
    PaneKey nvarchar(200) NULL
)
GO

-- What Core's BI turnover reads from documents (CompanyBussinesInfo, CompanyDebtsInfo,
-- TurnoverWatcher, CompanyWarehouseInfo): the document's centre, salesman, issuing user,
-- warehouse, due date and paid amount; the purchase price of a line; a stock card's price and
-- minimum; a partner's rating.
ALTER TABLE DOKLADY ADD
    ID_Stredisko int NULL,
    ID_Obchodnik int NULL,
    ID_Uzivatel int NULL,
    ID_Sklad int NULL,
    Splatnost datetime NULL,
    Uhrazeno float NULL
GO

ALTER TABLE DOKLADY_Polozky ADD Cena_Nakup_MJ float NULL
GO

ALTER TABLE SKLAD_Karty ADD
    Cena_FIFO float NULL,
    Minimum float NULL
GO

ALTER TABLE SYSTEM_Kontakty ADD Bonita nvarchar(50) NULL
GO
