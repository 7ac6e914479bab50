-- Wages, 056 IxlezaMzdy: turnover plans (MZDY_PLAN, frmNastaveniPlanu: BI_MonthPlan, BI_YearPlan
-- and their per-salesman twins), rewards and fines (MZDY_ODMENYPOKUTY), supplements and
-- deductions (MZDY_PRIPLATKYSRAZKY), the supervisor's evaluation by wage group (MZDY_HODNOTY)
-- and the wage proposals (MZDY_NAVRH, Core's NETCore.Salaries.Salary.NavrhnoutVyplatu).
-- Flags read as Val(x & "") = 1 are int; amounts are float.

-- Employments: the wage group, start and end, and the base salary that the wage screens read,
-- are columns of PERSONALISTIKA_PracovniPomer (55_personalistika.sql).

-- Wage groups; Hodnoceni_Castka is the amount that 100 % of the evaluation pays.
CREATE TABLE MZDY_CIS_Skupiny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Hodnoceni_Castka float NULL
)
GO

-- The evaluation criteria of a wage group, each with its weight (Dulezitost).
CREATE TABLE MZDY_CIS_Skupiny_Hodnoceni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Skupina int NULL,
    Nazev nvarchar(100) NULL,
    Dulezitost int NULL
)
GO

-- Scores 0-10 per employment, criterion and month, and the month's result in percent; the
-- evaluation screen numbers new rows itself (Max(ID) + 1).
CREATE TABLE MZDY_Hodnoceni (
    ID int PRIMARY KEY,
    ID_Hodnoceni int NULL,
    ID_PracPomer int NULL,
    Rok int NULL,
    Mesic int NULL,
    Hodnoceni int NULL
)
GO

CREATE TABLE MZDY_Hodnoceni_Vysledky (
    ID int PRIMARY KEY,
    ID_Osoba int NULL,
    ID_PracPomer int NULL,
    Rok int NULL,
    Mesic int NULL,
    Hodnoceni int NULL
)
GO

-- Rewards (ID_Typ 1) and fines (2), paid with the wage of Vyplata_Rok/Vyplata_Mesic.
CREATE TABLE MZDY_OdmenyPokuty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Osoba int NULL,
    ID_Zavedl int NULL,
    Datum datetime NULL,
    ID_Typ int NULL,
    ID_Druh int NULL,
    Popis nvarchar(max) NULL,
    Vyplata_Rok int NULL,
    Vyplata_Mesic int NULL,
    Castka float NULL,
    ID_Mena int NULL
)
GO

-- Supplements (ID_Typ 2) and deductions (1) from the first to the last wage (or open-ended),
-- optionally prorated by days (PomerovatDny); Prvni_Vyplata/Posledni_Vyplata are yyyyMM.
CREATE TABLE MZDY_PriplatkySrazky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Osoba int NULL,
    ID_Zavedl int NULL,
    Datum datetime NULL,
    ID_Typ int NULL,
    ID_Druh int NULL,
    Popis nvarchar(max) NULL,
    Prvni_Vyplata_Rok int NULL,
    Prvni_Vyplata_Mesic int NULL,
    Prvni_Vyplata int NULL,
    Posledni_Vyplata_Rok int NULL,
    Posledni_Vyplata_Mesic int NULL,
    Posledni_Vyplata int NULL,
    Castka float NULL,
    ID_Mena int NULL,
    DobaNeurcita int NULL,
    PomerovatDny int NULL
)
GO

-- Wage proposals per month, their items (one per employment) and the items' parts.
CREATE TABLE MZDY_Navrhy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Datum datetime NULL,
    Rok int NULL,
    Mesic int NULL,
    ID_Uzivatel int NULL,
    Uzamceno int NULL,
    UzamcenoDatum datetime NULL,
    UzamcenoIDUzivatel int NULL
)
GO

CREATE TABLE MZDY_Navrhy_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Navrh int NULL,
    ID_Osoba int NULL,
    ID_PracovniPomer int NULL,
    ZakladniPlat float NULL,
    HrubyPlat float NULL
)
GO

CREATE TABLE MZDY_Navrhy_Polozky_Detaily (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Polozka int NULL,
    PomerovanoDny int NULL,
    Nazev nvarchar(200) NULL,
    Popis nvarchar(max) NULL,
    Podminky nvarchar(max) NULL,
    Text nvarchar(max) NULL,
    Castka float NULL
)
GO

-- Turnover plans per month and year, for a centre (ID_Stredisko, -1 all centres) or a salesman.
-- Month plans of the centres (056 edits them; BI_REPORT, frmBIReport, lists them).
CREATE TABLE BI_MonthPlan (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Year int NULL,
    Month int NULL,
    PlanValue float NULL,
    PlanProfit float NULL,
    PlanServices float NULL,
    CreationDate datetime NULL,
    CreationIDUser int NULL,
    ID_Stredisko int NULL
)
GO

CREATE TABLE BI_YearPlan (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Year int NULL,
    PlanValue float NULL,
    PlanProfit float NULL,
    PlanServices float NULL,
    CreationDate datetime NULL,
    CreationIDUser int NULL,
    ID_Stredisko int NULL
)
GO

CREATE TABLE BI_MonthPlanSalesman (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Salesman int NULL,
    Year int NULL,
    Month int NULL,
    PlanValue float NULL,
    PlanProfit float NULL,
    PlanServices float NULL,
    CreationDate datetime NULL,
    CreationIDUser int NULL
)
GO

CREATE TABLE BI_YearPlanSalesman (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Salesman int NULL,
    Year int NULL,
    PlanValue float NULL,
    PlanProfit float NULL,
    PlanServices float NULL,
    CreationDate datetime NULL,
    CreationIDUser int NULL
)
GO

-- The code lists of the kinds: rewards 11100, fines 11101, supplements 11102, deductions 11103.
SET IDENTITY_INSERT a_Ciselnik_Seznam_Ciselniku ON
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, Pole_1, Pole_1_Typ) VALUES (11100, N'Mzdy - druhy odměn', N'Název', 1)
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, Pole_1, Pole_1_Typ) VALUES (11101, N'Mzdy - důvody pokut', N'Název', 1)
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, Pole_1, Pole_1_Typ) VALUES (11102, N'Mzdy - druhy příplatků', N'Název', 1)
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, Pole_1, Pole_1_Typ) VALUES (11103, N'Mzdy - důvody srážek', N'Název', 1)
SET IDENTITY_INSERT a_Ciselnik_Seznam_Ciselniku OFF
GO
