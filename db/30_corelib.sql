-- Tables that only the Core library's own SQL (062_Core) reads and writes.
-- Users, accounts, events (_Sysevents) and global settings are in 10_core.sql / 20_ciselniky.sql.

-- Login records: one row per logged-in session (Users.User.SaveLogIn / SaveLogOut).
-- The online-users pane (020 dpUsers) and Licencing.UI read it; AppType 1 = the ixleza client.
CREATE TABLE _Sysevents_Users (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NOT NULL,
    AppType int NOT NULL,
    State int NULL,
    Datum datetime NULL,
    Stanice nvarchar(100) NULL
);

-- Record locks held by users while they edit (SystemRecordLocking.RecordLock).
CREATE TABLE _SysRecordLocks (
    ID int IDENTITY(1,1) PRIMARY KEY,
    TableID int NOT NULL,
    RecordID int NOT NULL,
    ID_Uzivatel int NOT NULL,
    Datum datetime NULL
);

-- Processes running on the server (ThreadProcessing.ProcessManager; 020 dpTaskScheduller).
CREATE TABLE _Sysevents_Processes (
    ID int IDENTITY(1,1) PRIMARY KEY,
    TaskID int NULL,
    TaskType int NULL,
    Datum datetime NULL
);

-- Warehouses of each centre (Users.User.IDSklad; 008 and 009 read it too).
CREATE TABLE PROVOZOVNY_Strediska_Sklady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Stredisko int NOT NULL,
    ID_Sklad int NOT NULL
);

-- The seeded company's centre 1 keeps its warehouse 1.
INSERT INTO PROVOZOVNY_Strediska_Sklady (ID_Stredisko, ID_Sklad) VALUES (1, 1);
