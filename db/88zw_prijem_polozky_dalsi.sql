-- 009's other item editors of a received document: the consumption item's centre (-1: the
-- document's) and period, which its editor reads when it opens a new item (Polozka_Spotreba), the
-- voucher item's business case (Polozka_Cenina), and the accessories of the asset cards that the
-- asset item editor creates (Polozka_Majetek).
ALTER TABLE DOKLADY_Polozky ADD
    ID_Stredisko int NULL DEFAULT -1,
    ValidFrom datetime NULL DEFAULT getdate(),
    ValidTo datetime NULL DEFAULT getdate(),
    ID_Pripad int NULL
GO
ALTER TABLE MAJETEK ADD Prislusenstvi nvarchar(400) NULL
GO
-- The VAT rate that new items and product cards take (SettingForSkladProdukty.KartaProduktuDPHSazba):
-- the standard rate of GLOBAL_DPH_Sazby.
INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (17, N'1')
GO
