-- Code lists (ciselniky): 015 CoreCiselniky (SeznamCiselniku, Add_Ciselnik, Get_Ciselnik,
-- Add_Polozka, ciselnik), 038 Ciselniky.Ciselnik and WorldRegions.Currency.

-- Groups of code lists.
CREATE TABLE a_Ciselnik_Skupiny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

-- The code lists: the caption of each of the eight value columns (Pole_n), its type (Pole_n_Typ:
-- 1 text, 2 number), and the flags for own ordering and search.
CREATE TABLE a_Ciselnik_Seznam_Ciselniku (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    SkupinaID int NULL,
    Pole_1 nvarchar(50) NULL,
    Pole_2 nvarchar(50) NULL,
    Pole_3 nvarchar(50) NULL,
    Pole_4 nvarchar(50) NULL,
    Pole_5 nvarchar(50) NULL,
    Pole_6 nvarchar(50) NULL,
    Pole_7 nvarchar(50) NULL,
    Pole_8 nvarchar(50) NULL,
    Pole_1_Typ int NULL,
    Pole_2_Typ int NULL,
    Pole_3_Typ int NULL,
    Pole_4_Typ int NULL,
    Pole_5_Typ int NULL,
    Pole_6_Typ int NULL,
    Pole_7_Typ int NULL,
    Pole_8_Typ int NULL,
    Active_Count int NULL,
    Indiv_Razeni int NULL,
    Hledani int NULL
)
GO

-- Items of the code lists (CiselnikID = a_Ciselnik_Seznam_Ciselniku.ID). New items come from
-- Database.NewID("a_Ciselnik"), which inserts a row of defaults, so every column but ID may be NULL.
CREATE TABLE a_Ciselnik (
    ID int IDENTITY(1,1) PRIMARY KEY,
    CiselnikID int NULL,
    Val_1 nvarchar(255) NULL,
    Val_2 nvarchar(255) NULL,
    Val_3 nvarchar(255) NULL,
    Val_4 nvarchar(255) NULL,
    Val_5 nvarchar(255) NULL,
    Val_6 nvarchar(255) NULL,
    Val_7 nvarchar(255) NULL,
    Val_8 nvarchar(255) NULL,
    Locked int NULL,
    SortIndex int NULL
)
GO
