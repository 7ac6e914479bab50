-- 020's start (IxlezaAppFramework.LogIn) and its main window: the user's favourite menu items
-- (MainForm.Load_Favorites, MainFormFavorites, dpFavorites, frmFavoritesManager,
-- frmFavoritesItemEdit, AddFavorite of MainFormMenu/ctlMenu/MainFormMenuV9) and the telephone
-- lines that a call is transferred to (dpPhoneLines.FillPhonesForTransfers: number, kind, exchange).
CREATE TABLE GLOBAL_Nabidka_Favorites (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    Klic nvarchar(100) NULL,
    Nazev nvarchar(200) NULL,
    Skupina nvarchar(200) NULL,
    VlastniNazev nvarchar(130) NULL,
    Popis nvarchar(100) NULL,
    Shortcut int NULL,
    BeginGroup int NULL,
    SortIndex int NULL
)
GO

ALTER TABLE NETCOM_PhoneLines ADD Line_Num nvarchar(20) NULL, ExtensionType int NULL, PbxType int NULL
GO
