-- The realisation of customer orders (053 FrmVydejObjednavekInfo, ctlCommitReleaseBy*): whether a
-- customer keeps what a release did not deliver as a back order (Core Partner.StoreBackOrder).
ALTER TABLE SYSTEM_Kontakty ADD
    StoreBackOrder int NULL
GO
