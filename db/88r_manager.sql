-- 016 Manager: the contact centre's basket (SKLAD_Kosik) as its list (ctlKosik) reads it and its
-- basket (AX_Manager_Kosik) writes it: action, currency, centre, warehouse, supplier answer,
-- units of the quantities, prices, discounts and note; the basket actions code list; the product
-- colour and image flag the list shows.
ALTER TABLE SKLAD_Kosik ADD
    ID_Akce int NULL,
    ID_Mena int NULL,
    ID_Stredisko int NULL,
    ID_Sklad int NULL,
    ID_Typ int NULL,
    OzveSe int NULL,
    Zauctovat int NULL,
    Objednat int NULL,
    Mnozstvi_Skladem_MJID int NULL,
    Mnozstvi_Pozadavek_MJID int NULL,
    Mnozstvi_Rezervace_MJID int NULL,
    Mnozstvi_Objednavka_MJID int NULL,
    Cena_MJ float NULL,
    Cena_MJ_DPH float NULL,
    Cena_MJ_Pult float NULL,
    Cena_MJ_Pult_DPH float NULL,
    Cena_Priplatky float NULL,
    Cena_Priplatky_DPH float NULL,
    Cena_Celkem float NULL,
    Cena_Celkem_DPH float NULL,
    Rabat_Zakladni float NULL,
    Rabat_Dodatecny float NULL,
    Rabat_Dodatecny_2 float NULL,
    Poznamka nvarchar(max) NULL
GO

CREATE TABLE SKLAD_CIS_Kosik_Akce (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

ALTER TABLE SKLAD_Produkty ADD
    Barva int NULL,
    Have_Image int NULL
GO

-- The contact centre's search history, newest first per user (frmContactCenter
-- SaveSearchHistoryItem, frmSearchHistory); the insert gives no date.
CREATE TABLE GLOBAL_ManagerSearchHistory (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Text nvarchar(255) NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL DEFAULT getdate()
)
GO
