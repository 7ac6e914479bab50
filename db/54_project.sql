-- Tasks and calendar, 054 Ixleza7Project (menu keys UKOLY_SEZNAM / MAIN_SCHEDULER: frmTasksList,
-- UKOLY_KALENDAR / MAIN_CALENDAR: frmCalendar): tasks with their team, recurrences, pins,
-- product items and e-mail recipients, task groups and types, calendar events, notes.

CREATE TABLE PROJECT (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(100) NULL,
    DateStart datetime NULL
)
GO

-- A task (Core.NETCore.Project.Item.Create; AddItem edits it), with its resources as text, which a
-- project's task list (ctlProjectTasks) shows and groups by, and how it recurs (frmRecurrency, opened
-- from AddItem): the number of repeats, on chosen weekdays (Recurrence_Day, Recurrence_Day_1..7 from
-- Monday), monthly on a day of the month or yearly on a day of a month.
CREATE TABLE PROJECT_Items (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDProject int NULL,
    IDPartner int NULL,
    IDCRMItem int NULL,
    IDUserCreated int NULL,
    IDUserChanged int NULL,
    IDUserAssigned int NULL,
    IDSupervisor int NULL,
    HoldControl int NULL,
    IDPredecessor int NULL,
    IDTemplateItem int NULL,
    DependentOnThirdParty int NULL,
    IDGroup int NULL,
    IDType int NULL,
    IDCountry int NULL,
    IDState int NULL,
    TaskName nvarchar(250) NULL,
    TaskGroup nvarchar(50) NULL,
    PartnerName nvarchar(250) NULL,
    Resources nvarchar(250) NULL,
    Description nvarchar(max) NULL,
    Priority int NULL,
    CreatedDate datetime NULL,
    ChangedDate datetime NULL,
    PlanedDate_Start datetime NULL,
    PlanedDate_Finish datetime NULL,
    PlanedHours float NULL,
    Duration_Days int NULL,
    Duration_Hours float NULL,
    TaskStarted int NULL,
    TaskStartedDate datetime NULL,
    TaskFinished int NULL,
    TaskFinishedDate datetime NULL,
    TaskCancelled int NULL,
    TaskCancelledDate datetime NULL,
    TaskCancelledReason nvarchar(250) NULL,
    TaskRejected int NULL,
    TaskRejectedDate datetime NULL,
    TaskRejectedReason nvarchar(250) NULL,
    Recurrence int NULL,
    Recurrence_Count int NULL,
    Recurrence_Day int NULL,
    Recurrence_Day_1 int NULL,
    Recurrence_Day_2 int NULL,
    Recurrence_Day_3 int NULL,
    Recurrence_Day_4 int NULL,
    Recurrence_Day_5 int NULL,
    Recurrence_Day_6 int NULL,
    Recurrence_Day_7 int NULL,
    Recurrence_Month int NULL,
    Recurrence_Month_DayInMonth int NULL,
    Recurrence_Year int NULL,
    Recurrence_Year_MonthInYear int NULL,
    Recurrence_Year_DayInMonth int NULL,
    ViewInEvents int NULL,
    EventDate datetime NULL,
    HasComment int NULL,
    HasAttachement int NULL,
    IsCharged int NULL,
    ChargePerHour float NULL,
    ChargeTotal float NULL,
    ChargeIDCurrency int NULL,
    ChargeConfirmed int NULL,
    ChargeConfirmedDate datetime NULL,
    ChargeFinished int NULL,
    ChargeFinishedDate datetime NULL
)
GO

CREATE TABLE PROJECT_Items_Team (
    IDTaskItem int NULL,
    IDUser int NULL,
    Started datetime NULL,
    Finished datetime NULL,
    Description nvarchar(250) NULL,
    PlanedHours float NULL
)
GO

CREATE TABLE PROJECT_Items_Recurrence (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDProject int NULL,
    IDProjectItem int NULL,
    RecurDate datetime NULL,
    TaskStarted int NULL,
    TaskStartedDate datetime NULL,
    TaskFinished int NULL,
    TaskFinishedDate datetime NULL
)
GO

CREATE TABLE PROJECT_Items_PinRows (
    IDItem int NULL,
    IDUser int NULL
)
GO

CREATE TABLE PROJECT_Items_Groups (
    ID int IDENTITY(1,1) PRIMARY KEY,
    GroupName nvarchar(100) NULL
)
GO

CREATE TABLE PROJECT_Items_Types (
    ID int IDENTITY(1,1) PRIMARY KEY,
    TypeName nvarchar(100) NULL
)
GO

-- Which task groups and types a user group sees (-1: all).
CREATE TABLE PROJECT_Items_Groups_MembershipGroup (
    IDItemGroup int NULL,
    IDUserGroup int NULL
)
GO

CREATE TABLE PROJECT_Items_Types_MembershipGroup (
    IDItemType int NULL,
    IDUserGroup int NULL
)
GO

-- A user's groups by country (-1: any country).
CREATE TABLE UZIVATELE_GroupMembership_Countries (
    IDGroup int NULL,
    IDUser int NULL,
    IDCountry int NULL
)
GO

CREATE TABLE GLOBAL_CIS_Countries (
    ID int IDENTITY(1,1) PRIMARY KEY,
    SHALPHA2 nvarchar(2) NULL,
    Nazev nvarchar(100) NULL
)
GO

-- Products and services charged on a task (ctlTaskProductItems, frmAddProductItem).
CREATE TABLE PROJECT_Items_Products (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDTask int NULL,
    IDPartner int NULL,
    IDProduct int NULL,
    Poznamka nvarchar(100) NULL,
    Mnozstvi float NULL,
    Sleva_Procenta float NULL,
    Cena_MJ float NULL,
    Cena_MJ_Cizi float NULL,
    Cena_MJ_PoSleve float NULL,
    Cena_MJ_PoSleve_Cizi float NULL,
    Cena_Celkem_PoSleve float NULL,
    Cena_Celkem_PoSleve_Cizi float NULL,
    Kurz float NULL
)
GO

-- Who gets the task's e-mail (frmConfirmEmailInfo); UserKey is "<ID>__PARTNER" or "<ID>__USER".
CREATE TABLE PROJECT_Items_Recipient (
    IDItem int NULL,
    UserKey nvarchar(50) NULL,
    Selected int NULL
)
GO

-- A calendar event. A new one is made as an empty row (Database.NewID) before its dialog reads it,
-- so start and finish default to now.
CREATE TABLE PROJECT_Events (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDProject int NULL,
    IDPartner int NULL,
    IDUserCreated int NULL,
    IDUserChanged int NULL,
    IDUserAssigned int NULL,
    DateStart datetime NULL DEFAULT getdate(),
    DateFinish datetime NULL DEFAULT getdate(),
    GroupName nvarchar(50) NULL,
    EventName nvarchar(250) NULL,
    EventDesc nvarchar(800) NULL,
    PartnerName nvarchar(250) NULL,
    Priority int NULL,
    TimeUsingType int NULL
)
GO

-- Notes on a document of a kind (Core.Notes: ID_Typ is IO.Files.Enums.AttachDocType).
CREATE TABLE POZNAMKY (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doklad int NULL,
    ID_Typ int NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL,
    Poznamka nvarchar(max) NULL,
    WaitForPartner int NULL
)
GO

-- A partner's contact persons (the task's e-mail offers those with an e-mail).
CREATE TABLE SYSTEM_Kontakty_Osoby (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    TitulPred nvarchar(20) NULL,
    Jmeno nvarchar(50) NULL,
    Prijmeni nvarchar(50) NULL,
    TitulZa nvarchar(20) NULL,
    NPContactEmail nvarchar(100) NULL,
    NPSendEmail int NULL,
    ID_Jazyk int NULL,
    ID_FunkceVykonna int NULL
)
GO

-- A file's extension, size and date (the task preview lists a task's files).
ALTER TABLE FILES ADD F_Pripona nvarchar(50) NULL, F_Velikost bigint NULL, Datum_Insert datetime NULL;
GO

ALTER TABLE UZIVATELE ADD IDLanguage int NULL;
GO

-- Services that a task's product item picks (Core's Polozka_Sluzba).
ALTER TABLE SKLAD_Produkty ADD Je_Sluzba int NULL;
GO

-- The project module's own users (ProjectUsers.LogIn: login, password, contact and rights) and
-- whose tasks a user also sees (ProjectCore.GetTaskRelatedUsers, ProjectInformations).
CREATE TABLE PROJECT_Resources (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Login nvarchar(50) NULL,
    Password nvarchar(50) NULL,
    Name nvarchar(100) NULL,
    Email nvarchar(100) NULL,
    Phone nvarchar(50) NULL,
    Allow_Projects int NULL,
    Allow_TaskManager int NULL,
    Allow_Charts int NULL,
    Allow_Setting int NULL,
    Allow_Users int NULL
)
GO

CREATE TABLE PROJECT_Resources_Allow (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDResource int NULL,
    IDResourceAllowed int NULL
)
GO
