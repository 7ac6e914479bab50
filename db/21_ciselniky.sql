-- Číselníky (015 CoreCiselniky): skupiny, seznam číselníků s popisem jejich sloupců a položky.
-- Tabulky vznikají jen tam, kde ještě nejsou, a výchozí řádky jen tam, kde jejich ID chybí.
IF OBJECT_ID(N'a_Ciselnik_Skupiny') IS NULL
CREATE TABLE [dbo].[a_Ciselnik_Skupiny] (
    [ID] int NOT NULL PRIMARY KEY,
    [Nazev] nvarchar(100) NULL
)
GO
IF OBJECT_ID(N'a_Ciselnik_Seznam_Ciselniku') IS NULL
CREATE TABLE [dbo].[a_Ciselnik_Seznam_Ciselniku] (
    [ID] int NOT NULL PRIMARY KEY,
    [SkupinaID] int NULL,
    [Nazev] nvarchar(100) NULL,
    [Pole_1] nvarchar(50) NULL,
    [Pole_2] nvarchar(50) NULL,
    [Pole_3] nvarchar(50) NULL,
    [Pole_4] nvarchar(50) NULL,
    [Pole_5] nvarchar(50) NULL,
    [Pole_6] nvarchar(50) NULL,
    [Pole_7] nvarchar(50) NULL,
    [Pole_8] nvarchar(50) NULL,
    [Pole_1_Typ] int NULL,
    [Pole_2_Typ] int NULL,
    [Pole_3_Typ] int NULL,
    [Pole_4_Typ] int NULL,
    [Pole_5_Typ] int NULL,
    [Pole_6_Typ] int NULL,
    [Pole_7_Typ] int NULL,
    [Pole_8_Typ] int NULL,
    [Active_Count] int NULL,
    [Indiv_Razeni] int NULL,
    [Hledani] int NULL
)
GO
IF OBJECT_ID(N'a_Ciselnik') IS NULL
CREATE TABLE [dbo].[a_Ciselnik] (
    [ID] int NOT NULL PRIMARY KEY,
    [CiselnikID] int NULL,
    [Val_1] nvarchar(255) NULL,
    [Val_2] nvarchar(255) NULL,
    [Val_3] nvarchar(255) NULL,
    [Val_4] nvarchar(255) NULL,
    [Val_5] nvarchar(255) NULL,
    [Val_6] nvarchar(255) NULL,
    [Val_7] nvarchar(255) NULL,
    [Val_8] nvarchar(255) NULL,
    [Locked] int NULL DEFAULT ((0)),
    [SortIndex] int NULL DEFAULT ((0))
)
GO
IF NOT EXISTS (SELECT 1 FROM a_Ciselnik_Skupiny WHERE ID = 1)
INSERT INTO a_Ciselnik_Skupiny (ID, Nazev) VALUES (1, N'Sklad')
IF NOT EXISTS (SELECT 1 FROM a_Ciselnik_Skupiny WHERE ID = 2)
INSERT INTO a_Ciselnik_Skupiny (ID, Nazev) VALUES (2, N'Obchod')
GO
IF NOT EXISTS (SELECT 1 FROM a_Ciselnik_Seznam_Ciselniku WHERE ID = 20)
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, SkupinaID, Nazev, Pole_1, Pole_2, Pole_1_Typ, Pole_2_Typ, Active_Count, Indiv_Razeni, Hledani)
VALUES (20, 1, N'Měrné jednotky', N'Zkratka', N'Název', 1, 1, 2, 0, 1)
IF NOT EXISTS (SELECT 1 FROM a_Ciselnik_Seznam_Ciselniku WHERE ID = 47)
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, SkupinaID, Nazev, Pole_1, Pole_1_Typ, Active_Count, Indiv_Razeni, Hledani)
VALUES (47, 2, N'Způsoby dopravy', N'Název', 1, 1, 1, 0)
GO
IF NOT EXISTS (SELECT 1 FROM a_Ciselnik WHERE ID = 1)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Locked, SortIndex) VALUES (1, 20, N'ks', N'kus', 1, 1)
IF NOT EXISTS (SELECT 1 FROM a_Ciselnik WHERE ID = 2)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Locked, SortIndex) VALUES (2, 20, N'kg', N'kilogram', 0, 2)
IF NOT EXISTS (SELECT 1 FROM a_Ciselnik WHERE ID = 3)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Locked, SortIndex) VALUES (3, 20, N'm', N'metr', 0, 3)
IF NOT EXISTS (SELECT 1 FROM a_Ciselnik WHERE ID = 4)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Locked, SortIndex) VALUES (4, 47, N'Osobní odběr', 0, 1)
IF NOT EXISTS (SELECT 1 FROM a_Ciselnik WHERE ID = 5)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Locked, SortIndex) VALUES (5, 47, N'Přepravní služba', 0, 2)
GO
