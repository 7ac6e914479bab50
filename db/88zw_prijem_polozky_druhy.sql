-- 009's other item editors of a received document (Polozka_Sluzba, Polozka_Ostatni, Polozka_Sleva,
-- Polozka_Zaloha, Polozka_Korekce, Polozka_Majetek, Polozka_Spotreba, Polozka_Cenina,
-- Polozka_ASTPriplatek, Polozka_ZboziSN): the business case of an item, whether a correction item is
-- a correction (0) or a rounding (1), and the consumption item's centre (-1: the document's) and
-- period, which its editor reads when it opens a new item; the accessories of the asset cards that
-- the asset item editor creates.
ALTER TABLE DOKLADY_Polozky ADD
    ID_Pripad int NULL,
    ID_TypKorekce int NULL,
    ID_Stredisko int NULL DEFAULT -1,
    ValidFrom datetime NULL DEFAULT getdate(),
    ValidTo datetime NULL DEFAULT getdate()
GO
ALTER TABLE MAJETEK ADD Prislusenstvi nvarchar(400) NULL
GO
-- The VAT rates a new item starts with (038 SettingForSkladProdukty.KartaProduktuDPHSazba, SET_ID 17, and
-- the service card's KartaSluzbyDPHSazba, SET_ID 18, which 052's new discount item reads): the basic
-- rate (GLOBAL_DPH_Sazby 1).
INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (17, N'1'), (18, N'1')
GO
