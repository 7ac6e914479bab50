-- 009's other item editors of a received document (Polozka_Sluzba, Polozka_Ostatni, Polozka_Sleva,
-- Polozka_Zaloha, Polozka_Korekce): the business case of an item and whether a correction item is a
-- correction (0) or a rounding (1).
ALTER TABLE DOKLADY_Polozky ADD
    ID_Pripad int NULL,
    ID_TypKorekce int NULL
GO
-- The VAT rate a new item starts with (038 SettingForSkladProdukty.KartaProduktuDPHSazba, SET_ID 17):
-- the basic rate (GLOBAL_DPH_Sazby 1).
INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (17, N'1')
GO
