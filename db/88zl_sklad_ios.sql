-- 008 Sklad's IOS_MGM (frmIOS): a supplier's manufacturer rules (ctlPravidlaVyrobcu, FDPravidloVyrobce,
-- FIPravidloVyrobce*) and pairing rules (ctlPravidlaParovaci, FDParovaciPravidlo, FIParovaciPravidlo),
-- the batch import's differential table of rules (Core Import.IOS_Pravidla), the items that the
-- pairing engine (Core NETCore.IOS.IOS, frmCreateMinicross) left unpaired (ctlUnpairedItems), the
-- pairing statistics (ctlStatistiky), the supplier download profiles (frmDodavatelSelection), the
-- supplier's pairing settings and the product cards' manufacturer number (frmIOS).
CREATE TABLE IOS_PravidlaVyrobcu (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    Typ nvarchar(10) NULL,
    Prefix nvarchar(50) NULL,
    Znacka nvarchar(100) NULL,
    Cizi_Kod nvarchar(100) NULL,
    ID_Vyrobce int NULL,
    Odrezat nvarchar(20) NULL,
    OdrezatZa nvarchar(20) NULL,
    ZalozitAutomatickyNovyProdukt int NULL DEFAULT 0,
    Poznamka nvarchar(255) NULL
)
GO

CREATE TABLE IOS_PravidlaParovaci (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    ID_Vyrobce int NULL,
    Typ nvarchar(10) NULL,
    Vzor nvarchar(100) NULL,
    Preklad nvarchar(100) NULL,
    Poznamka nvarchar(100) NULL
)
GO

CREATE TABLE IMPORT_IOS_Pravidla (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    Typ nvarchar(10) NULL,
    Prefix nvarchar(50) NULL,
    Znacka nvarchar(100) NULL,
    Cizi_Kod nvarchar(100) NULL,
    Odrezat nvarchar(20) NULL,
    OdrezatZa nvarchar(20) NULL,
    ID_Vyrobce int NULL,
    Poznamka nvarchar(255) NULL,
    Overeno int NULL
)
GO

CREATE TABLE IOS_Nesparovano (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    ID_Vyrobce int NULL,
    Cizi_Kod nvarchar(100) NULL,
    Prefix nvarchar(50) NULL,
    Znacka nvarchar(100) NULL,
    Cizi_Kod_Upraveny nvarchar(100) NULL,
    Cizi_Nazev nvarchar(255) NULL
)
GO

CREATE TABLE IOS_Statistika (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontakt int NULL,
    ID_Vyrobce int NULL,
    Nazev_Vyrobce nvarchar(100) NULL,
    Identifikovano int NULL,
    Nesparovano int NULL,
    Sparovano int NULL,
    Automaticky int NULL,
    Individualne int NULL,
    Skupinove int NULL,
    Pres_minikrosy int NULL,
    Pres_Cizi_vyrobni_cislo int NULL
)
GO

CREATE TABLE GLOBAL_SuplierDownConfiguration (
    ID int NOT NULL PRIMARY KEY,
    SET_ID int NULL,
    Name nvarchar(255) NULL,
    Description nvarchar(255) NULL,
    XmlConfig nvarchar(max) NULL,
    XmlConfigMapings nvarchar(max) NULL,
    XML_Configuration nvarchar(max) NULL
)
GO

ALTER TABLE SYSTEM_Kontakty ADD Dodavatel_PouzivatVyrobce int NULL, Dodavatel_PouzivatPrefix int NULL, Dodavatel_Procenta float NULL
GO

ALTER TABLE SKLAD_Produkty ADD ID_Vyrobce int NULL
GO
