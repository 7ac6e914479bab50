-- 045 (order items, statement list), 017 (cash vouchers) and 028 (general ledger) on their screens:
-- the columns their SQL names that earlier db/ files do not hold.
ALTER TABLE BANKA_Vypisy_Polozky ADD InterniPrevod int NULL
GO
-- (The transport groups' Zakazat is in 76; the exchange-rate sets a cash voucher asks for are in 78.)
-- Income and expense vouchers as their dialogs (Add_PrijmovyDoklad, Add_VydajovyDoklad) write them:
-- the amount in words and whole/hundredths, the cancellation flag and reason, a note, and the
-- supplier's receipt that an expense voucher names.
ALTER TABLE DOKLADY_PrijmoveDoklady ADD
    Castka_Cela float NULL,
    Castka_Hal float NULL,
    Castka_Slovy nvarchar(255) NULL,
    Je_Storno int NULL,
    Je_Storno_Duvod nvarchar(255) NULL,
    Poznamka nvarchar(max) NULL,
    PrijmDokladDodav int NULL,
    PrijmDokladDodavText nvarchar(50) NULL
GO
