-- 009's goods item editor of a received document (Polozka_Zbozi): the supplier's brand and prefix
-- of the item, its costs in both currencies, its currency and the product group it reserves.
ALTER TABLE DOKLADY_Polozky ADD
    Cena_Naklady float NULL,
    Cena_Naklady_Cizi float NULL,
    Cizi_Znacka nvarchar(50) NULL,
    Cizi_Prefix nvarchar(50) NULL,
    ID_Mena int NULL,
    ID_Skupina int NULL
GO
