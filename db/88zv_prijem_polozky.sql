-- 009's goods item editor of a received document (Polozka_Zbozi): the supplier's brand and prefix
-- of the item, its costs in both currencies, its currency and the product group it reserves; its
-- stock unit price, which the rate change (Tools_ZmenaKurzu) and the cost spreading
-- (frmRozpusteniNakladu) recompute beside the purchase price.
ALTER TABLE DOKLADY_Polozky ADD
    Cena_Naklady float NULL,
    Cena_Naklady_Cizi float NULL,
    Cizi_Znacka nvarchar(50) NULL,
    Cizi_Prefix nvarchar(50) NULL,
    ID_Mena int NULL,
    ID_Skupina int NULL,
    Cena_MJ_Skladova float NULL
GO

-- Serial numbers of goods: received by an item of a received document (009 Add_SerNum,
-- Add_SerNum_BarCode, frmSerialNumsGenerator, ctlSerialnum) and issued by an item of an issued
-- one (052 AX_SerialNum_Item, Core Warehouse.SerialNumbers). New rows come from Database.NewID.
CREATE TABLE DOKLADY_Polozky_SerNum (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Cislo nvarchar(100) NULL,
    ID_Doklad_In int NULL,
    ID_Polozka_In int NULL,
    ID_Polozka_Out int NULL,
    ID_Produkt int NULL,
    ID_Skupina int NULL,
    ID_SkladKarta int NULL
)
GO
