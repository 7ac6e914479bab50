-- The virtual print servers (011 ClassesVirtualPrintServer.UI: each server's printer mappings as
-- XML, with their date) and their queue (038 Core.Shared.Print.Print.PrintOnVirtualServer: the
-- report, its name, queries, copies and pages, the server that prints it).
CREATE TABLE NETCOM_VirtualServers (
    ID int IDENTITY(1,1) PRIMARY KEY,
    VirtualServer nvarchar(100) NULL,
    Mappings nvarchar(max) NULL,
    MappingsDate datetime NULL
)
GO

CREATE TABLE OBROLIN_PrintSpooler_Virtual (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDReport int NULL,
    Name nvarchar(80) NULL,
    Qry nvarchar(max) NULL,
    Qry2 nvarchar(max) NULL,
    Qry3 nvarchar(max) NULL,
    Qry4 nvarchar(max) NULL,
    Qry5 nvarchar(max) NULL,
    Copies int NULL,
    Startpage int NULL,
    EndPage int NULL,
    VirtualServer nvarchar(100) NULL
)
GO
