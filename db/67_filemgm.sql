-- File manager (058_IxleZaFileMgm, Core.IO.Files/Folders): files stored in the database (FILES,
-- content in F_Data), their folders, backups and protocol. Extension, size and insert date are
-- columns of 54_project.sql.
ALTER TABLE FILES ADD
    F_Adresar nvarchar(500) NULL,
    F_Data varbinary(max) NULL,
    ID_Folder int NULL,
    ID_Uzivatel int NULL,
    Encrypted int NULL,
    Encrypted_IDAlg int NULL,
    Datum_Read datetime NULL,
    Datum_Update datetime NULL,
    Zalohy int NULL,
    Zalohy_Pocet int NULL
GO

-- Folders: ID_Parent -1 = shared root, -2 = the user's root (with ID_Uzivatel); Deleted=1 = in the bin.
CREATE TABLE FILES_Slozky (
    ID int NOT NULL PRIMARY KEY,
    ID_Parent int NULL,
    Nazev nvarchar(255) NULL,
    Popis nvarchar(255) NULL,
    ID_Uzivatel int NULL,
    Deleted int NULL
)
GO

CREATE TABLE FILES_BackUp (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_File int NULL,
    Datum datetime NULL,
    F_Data varbinary(max) NULL
)
GO

CREATE TABLE FILES_Protokol (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_File int NULL,
    ID_Akce int NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL
)
GO

CREATE TABLE FILES_CIS_Akce (
    ID int NOT NULL PRIMARY KEY,
    Akce nvarchar(100) NULL
)
GO

INSERT INTO FILES_CIS_Akce (ID, Akce) VALUES (1, N'Vložení')
INSERT INTO FILES_CIS_Akce (ID, Akce) VALUES (2, N'Čtení')
INSERT INTO FILES_CIS_Akce (ID, Akce) VALUES (3, N'Odstranění')
GO
