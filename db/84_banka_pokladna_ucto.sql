-- 045 (order items, statement list), 017 (cash vouchers) and 028 (general ledger) on their screens:
-- the columns their SQL names that earlier db/ files do not hold.
ALTER TABLE BANKA_Vypisy_Polozky ADD InterniPrevod int NULL
GO
-- The partner control (046's ctlPartner) on these dialogs lists the transport groups that are not disabled.
ALTER TABLE DOPRAVA_CIS_SkupinyDoprav ADD Zakazat int NULL
GO
-- Exchange rates (038 ExchangeRates) that a cash voucher asks for: the alternative rate sets and,
-- in the settings row with ID 0, the set each use takes. No set is configured: the base rate applies.
CREATE TABLE GLOBAL_KurzyMen_Alternativy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    IDTyp int NULL
)
GO
CREATE TABLE GLOBAL_KurzyMen_Nastaveni (
    ID int NOT NULL PRIMARY KEY,
    Using_BuyInvoice int NULL,
    Using_BuyPriceCalculation int NULL,
    Using_SellInvoice int NULL,
    Using_SellInvoiceVAT int NULL,
    Using_SellPriceCalculation int NULL,
    Using_ConcurencyPriceCalculation int NULL,
    Using_Payment int NULL,
    Using_Agreement int NULL,
    Using_InternalDocument int NULL,
    Using_OtherDocuments int NULL,
    Using_Other int NULL
)
GO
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
