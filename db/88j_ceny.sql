-- Price engine of 043 IxleZaCeny (the toolbar in ctlStructure.Toolbars.vb): policy backups, price
-- locks of product groups, and the reference-price settings of the price manager's tree.

-- A backup of the whole price policy (Core.NETCore.Ceny.Tools): margins and discounts of all suppliers.
CREATE TABLE SYSTEM_Kontakty_Backup (
    ID int IDENTITY(1,1) PRIMARY KEY,
    DateCreated datetime NULL,
    IDUserCreated int NULL,
    Description nvarchar(500) NULL,
    DateRestored datetime NULL,
    IDUserRestored int NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_BACKUP_Ceny_Marze (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDBackup int NULL,
    ID_Kontakt int NULL,
    ID_Skupina int NULL,
    ID_Skupina_Typ int NULL,
    ID_Area int NULL,
    Marze_Procenta float NULL,
    Marze_Procenta_Min float NULL,
    Marze_Procenta_Max float NULL,
    EndPriceCharge float NULL,
    TypSlevy int NULL
)
GO

CREATE TABLE SYSTEM_Kontakty_BACKUP_Ceny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDBackup int NULL,
    ID_Kontakt int NULL,
    ID_Hladina int NULL,
    ID_Skupina int NULL,
    ID_Skupina_Typ int NULL,
    ID_Area int NULL,
    Rabat_Procenta float NULL,
    Rabat_Procenta_Min float NULL,
    Rabat_Eshop float NULL,
    Marze_Procenta float NULL,
    Marze_Procenta_Min float NULL,
    ValidTo datetime NULL
)
GO

-- A product group's price lock (imports and generators leave it unless told to overwrite).
ALTER TABLE SKLAD_Produkty ADD ZamekMOC int NULL, ZamekCeny_Datum datetime NULL, ZamekCeny_IDUzivatel int NULL
GO
