-- 008 Sklad's group card (frmSkladovaSkupina, opened from SKLAD_KARTY through PCLSkupiny): the
-- seasons of the year and a group's minimum and maximum per season and warehouse
-- (ctlSeasonMinMax), who linked a position to a group and when (UmisteniSkupina), the dynamic
-- positions' creation and their quantity changes (UmisteniSkupina, ctlLocationMoves), and the
-- basket's reservation date and no-reservation flag that the supplier's reservations (frmRezervaceDodavatel) show.
CREATE TABLE GLOBAL_CIS_Seasons (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(100) NULL,
    FromDay int NULL,
    FromMonth int NULL,
    ToDay int NULL,
    ToMonth int NULL
)
GO

CREATE TABLE SKLAD_Produkty_MinMax_Season (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Season int NULL,
    ID_Skupina int NULL,
    ID_Sklad int NULL,
    MJ_Min float NULL,
    MJ_Max float NULL,
    ModifiedDate datetime NULL,
    ModifiedIDUser int NULL
)
GO

ALTER TABLE SKLAD_Karty_Skupiny_Pozice ADD Created_Date datetime NULL, Created_IDUser int NULL
GO

ALTER TABLE SKLAD_Karty_Umisteni_Dynamicke ADD DateCreated datetime NULL, IDUserCreated int NULL
GO

CREATE TABLE SKLAD_Karty_Umisteni_Dynamicke_Pohyby (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Location int NULL,
    ID_Type int NULL,
    ID_Document int NULL,
    QtyAdd float NULL,
    DateUpdated datetime NULL,
    IDUserUpdated int NULL
)
GO

ALTER TABLE SKLAD_Kosik ADD Datum_Rezervace datetime NULL, Nerezervovat int NULL
GO
