-- 041 Statistiky: the inventory value snapshot by stock card (ctlSkladKartyInventarizace, one per
-- user, with its rows), the stock value of warehouses (FrmHodnotaSkladu reads SKLAD_Karty.FIFO_Hodnota)
-- and cancelled stock documents, which the snapshot leaves out (DOKLADY_Prijemky.Je_Storno).

CREATE TABLE SKLAD_Sestavy_Inventarizace (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    UzivatelJmeno nvarchar(100) NULL,
    Datum datetime NULL,
    ID_Sklad int NULL,
    SkladNazev nvarchar(100) NULL
)
GO

CREATE TABLE SKLAD_Sestavy_Inventarizace_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDPrehled int NULL,
    Stredisko nvarchar(100) NULL,
    Sklad nvarchar(200) NULL,
    KodSkupiny nvarchar(100) NULL,
    KodProduktu nvarchar(100) NULL,
    Znacka nvarchar(100) NULL,
    Nazev nvarchar(255) NULL,
    ProdSkupiny nvarchar(100) NULL,
    ProdPodSkupiny nvarchar(100) NULL,
    Sortiment nvarchar(100) NULL,
    Hodnota float NULL,
    Mena nvarchar(10) NULL,
    Zustatek float NULL,
    Prepocet float NULL,
    HodnotaMJ float NULL
)
GO

ALTER TABLE SKLAD_Karty ADD FIFO_Hodnota float NULL
GO

-- A card's value is its stock at its FIFO price, whatever movement changed either of them.
CREATE TRIGGER TR_SKLAD_Karty_Hodnota ON SKLAD_Karty AFTER UPDATE AS
BEGIN
    SET NOCOUNT ON
    IF EXISTS (SELECT ID FROM inserted WHERE FIFO_Hodnota IS NULL OR FIFO_Hodnota <> isnull(MJ_FIFO, 0) * isnull(FIFO_Cena, 0))
    BEGIN
        UPDATE K SET FIFO_Hodnota = isnull(K.MJ_FIFO, 0) * isnull(K.FIFO_Cena, 0)
        FROM SKLAD_Karty K JOIN inserted I ON I.ID = K.ID
    END
END
GO

ALTER TABLE DOKLADY_Prijemky ADD Je_Storno int NULL
GO
