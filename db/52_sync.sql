-- Tables of 029 IxleZa7SyncManager (central synchronisation). The profiles live in
-- GLOBAL_CentralSyncConfiguration (ID -1 is the base configuration, the settings are XML in
-- Configuration). The central server is a stand-in: the same database answers as the central
-- one, with its users (SYNC_Users), the suppliers allowed to each customer
-- (SYSTEM_Kontakty_AllowSupplier) and the suppliers' products (SKLAD_Produkty).

CREATE TABLE GLOBAL_CentralSyncConfiguration (
    ID int NOT NULL PRIMARY KEY,
    Name nvarchar(100) NULL,
    Description nvarchar(255) NULL,
    IsDefault int NULL,
    Configuration nvarchar(max) NULL
)
GO

INSERT INTO GLOBAL_CentralSyncConfiguration (ID, Name, Description, IsDefault) VALUES (-1, N'(základní konfigurace)', N'', 0)
GO

CREATE TABLE SYNC_Users (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Login nvarchar(100) NULL,
    Pwd nvarchar(100) NULL,
    ID_Customer int NULL,
    SyncAllowed int NULL
)
GO

INSERT INTO SYNC_Users (Login, Pwd, ID_Customer, SyncAllowed) VALUES (N'sync', N'sync', 1, 1)
GO

CREATE TABLE SYSTEM_Kontakty_AllowSupplier (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Customer int NULL,
    ID_Supplier int NULL,
    ID_Typ int NULL
)
GO

-- The sync lists the partners marked as goods suppliers (the name columns are in 50_astzalohy.sql).
ALTER TABLE SYSTEM_Kontakty ADD JeDodavatel_Zbozi int NULL;
GO
