-- 018 IxleZaNapoveda: directives (směrnice) in four layers, their classes, and what its print
-- dialog (Tisk_Smernice) and Core.Printing read and write.

-- Directives (SMERNICE, db/41_smernice.sql) as 018 keeps them: in four layers, layer 1 the
-- classes (frmAddRoot), layers 2 to 4 directives under a parent of the layer above
-- (FrmAddSmernice). Database.NewID inserts an empty row, so these columns start NULL.
ALTER TABLE SMERNICE ADD ID_Parent int NULL, ID_Vrstva int NULL, Kod nvarchar(50) NULL, Text nvarchar(max) NULL, Datum datetime NULL, Je_Zruseno int NULL;

-- Classes of directives that a layer-1 directive is listed under (FrmAddSmernice, layer 1).
CREATE TABLE std_TridySmernic (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Kod nvarchar(50) NULL,
    Nazev nvarchar(255) NULL
);

-- Print forms (reports) by group; Core.Printing.UI lists them, SettingForPrint reads their setting.
CREATE TABLE PRINT_Report (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Skupina int NULL,
    ID_Stredisko int NULL,
    Nazev nvarchar(255) NULL,
    SortIndex int NULL,
    Default_Printer nvarchar(255) NULL,
    Copies int NULL,
    Quality nvarchar(50) NULL,
    PaperSource nvarchar(50) NULL
);

-- The print server's queue (Core.Shared.Print.Print.PrintOnServer, Core.Printing.Print.Print).
CREATE TABLE OBROLIN_PrintSpooler (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Report int NULL,
    ReportName nvarchar(80) NULL,
    ReportQry nvarchar(max) NULL,
    ReportQry2 nvarchar(max) NULL,
    ReportQry3 nvarchar(max) NULL,
    ReportQry4 nvarchar(max) NULL,
    ReportQry5 nvarchar(max) NULL,
    ReportPrinter nvarchar(255) NULL,
    ReportCopies nvarchar(20) NULL,
    ReportQuality nvarchar(50) NULL,
    ReportPaperSource nvarchar(50) NULL,
    ID_Uzivatel int NULL,
    ID_Stredisko int NULL,
    Datum datetime NULL,
    Printed nvarchar(1) NULL
);

-- Income documents; Tisk_Smernice.GetDocInfo reads the one its Tag names.
CREATE TABLE DOKLADY_PrijmoveDoklady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    Cislo nvarchar(50) NULL,
    Castka float NULL
);
GO

-- The directives' print form (print group 27 of Tisk_Smernice) and two classes of directives
-- (code list 11001: Val_1 name, Val_2 code) that it prints.
INSERT INTO PRINT_Report (ID_Skupina, ID_Stredisko, Nazev, SortIndex, Copies) VALUES (27, NULL, N'Směrnice', 0, 1)
-- Their own IDs, clear of the IDs that 90_seed.sql gives the code lists' items.
SET IDENTITY_INSERT a_Ciselnik ON
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Locked, SortIndex) VALUES (1100101, 11001, N'Organizační směrnice', N'1', 0, 0)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Locked, SortIndex) VALUES (1100102, 11001, N'Ekonomické směrnice', N'2', 0, 1)
SET IDENTITY_INSERT a_Ciselnik OFF
INSERT INTO std_TridySmernic (Kod, Nazev) VALUES (N'1', N'Organizační směrnice')
INSERT INTO std_TridySmernic (Kod, Nazev) VALUES (N'2', N'Ekonomické směrnice')
GO
