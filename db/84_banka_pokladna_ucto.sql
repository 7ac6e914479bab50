-- 045 (order items, statement list), 017 (cash vouchers) and 028 (general ledger) on their screens:
-- the columns their SQL names that earlier db/ files do not hold.
ALTER TABLE BANKA_Vypisy_Polozky ADD InterniPrevod int NULL
GO
-- The partner control (046's ctlPartner) on these dialogs lists the transport groups that are not disabled.
ALTER TABLE DOPRAVA_CIS_SkupinyDoprav ADD Zakazat int NULL
GO
