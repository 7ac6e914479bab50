-- Directives (smernice), 006 IxleZaSmernice: the folder tree, the directives, who must sign
-- them; the attachments list (Core.FilesView) and access rights (Core AccessRightManager) they use.
-- Flags that the code reads as Val(x & "") = 1 are int, not bit: a bit reads back as "True".

-- Folders. Top-level folders have ID_Parent = -1 (the tree's root key).
CREATE TABLE SMERNICE_Struktura (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Parent int NULL,
    Nazev nvarchar(255) NULL,
    Deleted int NULL
)
GO

-- Directives. ID_Typ 0 = for everyone, 1 = for the selected people; Obsah is RTF.
CREATE TABLE SMERNICE (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Folder int NULL,
    Nazev nvarchar(255) NULL,
    Obsah nvarchar(max) NULL,
    ID_Typ int NULL,
    Datum_Zavedeni datetime NULL,
    ID_Zavedl int NULL,
    Datum_Upravy datetime NULL,
    ID_Upravil int NULL
)
GO

-- The people a directive is for, and whether (and when) each has signed having read it.
CREATE TABLE SMERNICE_Uzivatele (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    ID_Smernice int NULL,
    Podepsano int NULL,
    Podepsano_Datum datetime NULL
)
GO

-- Files attached to a document (AttachDocType: Core.IO.Files.Enums.AttachDocType).
CREATE TABLE FILES (
    ID int IDENTITY(1,1) PRIMARY KEY,
    F_Nazev nvarchar(255) NULL,
    AttachDocID int NULL,
    AttachDocType int NULL,
    Deleted int NULL
)
GO

-- Access rights granted to a user (Authorized = 1); supervisors hold every right.
CREATE TABLE UZIVATELE_Opravneni_Pristupy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    ID_Opravneni int NULL,
    Authorized int NULL,
    Datum datetime NULL
)
GO
