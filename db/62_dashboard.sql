-- Dashboard (025 IxleZa7Dashboard, MAIN_DASHBOARD) and Core's NETCore.BI.CompanyPlans (025's plan
-- tiles, 050's ctlCompanyPlan): the company's turnover plans by year and month, per centre and per
-- salesman, as 056's plan screens enter them. 056 and Core may create the same tables first; each
-- is made here only when it is missing.
IF OBJECT_ID('BI_YearPlan') IS NULL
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

IF OBJECT_ID('BI_MonthPlan') IS NULL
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

IF OBJECT_ID('BI_YearPlanSalesman') IS NULL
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

IF OBJECT_ID('BI_MonthPlanSalesman') IS NULL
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
