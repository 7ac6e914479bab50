-- 052 Vydej, delivery notes and receipts: the printing lists that the delivery cash desk
-- (frmUhradaParagonu, Core Printing.PrintingLists) saves its ticked documents in for the print
-- dialog.
CREATE TABLE PRINT_Seznamy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Typ int NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL
)
GO

CREATE TABLE PRINT_Seznamy_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Seznam int NULL,
    ID_Zaznam int NULL
)
GO

-- The delivery cash desk's list of unpaid issued documents (frmUhradaParagonu) reads the
-- deposit amount and the cancellation date and reason of each document.
ALTER TABLE DOKLADY ADD
    Castka_Zaloha float NULL
GO

-- A delivery note's cancellation (Vydejka_Storno, Core Warehouse.Vydejka.Storno): when, by whom
-- and why.
ALTER TABLE DOKLADY_Prijemky ADD
    Je_Storno_Datum datetime NULL,
    Je_Storno_Uzivatel int NULL,
    Je_Storno_Duvod nvarchar(255) NULL
GO

-- The delivery note's print (Tisk_Vydejka): the note's payment form and last report, the
-- customer's receivables and bonus points stored at its first print (Core Warehouse.Vydejka);
-- a transport's payment form and whether its loading list is printed, and whether a delivery
-- service issues a loading list with the note (Core Dopravy.Doprava, Doprava.Setting).
ALTER TABLE DOKLADY_Prijemky ADD
    ID_FormaUhrady int NULL,
    ID_LastReport int NULL,
    StavPohledavek float NULL,
    StavBonusovychBodu float NULL
GO

ALTER TABLE DOPRAVA_CIS_SeznamDoprav ADD
    ID_FormaUhrady int NULL
GO

-- A partner's default report for delivery notes as 052's print asks for it
-- (Partner.DefaultPrintReportForGroup, group DodacíListyVýdejky).
ALTER TABLE SYSTEM_Kontakty ADD
    DefaultReport_DodacíListyVýdejky int NULL
GO

-- Automatic invoicing of delivery notes (SPRAVCE_FAKTURACE, FrmFakturace_Automaticka): a note's
-- dispatch date, its "dispatch with something else" flag, note and transport sub-service; the
-- quantity of an order's items still to dispatch; the item a chained item hangs on; a
-- transport's label print; the automatic items of a transport (Core AutomatedItems).
ALTER TABLE DOKLADY_Prijemky ADD
    Datum_Expedice datetime NULL,
    Expedovat_sNecim int NULL,
    Poznamka nvarchar(max) NULL,
    ID_Doprava_Poddoprava int NULL
GO

ALTER TABLE OBJEDNAVKY_Polozky ADD
    Mnozstvi_Expedovat float NULL
GO

ALTER TABLE DOKLADY_Polozky ADD
    ID_PolozkaZdroj int NULL,
    ID_Vyrobek int NULL
GO

CREATE TABLE AUTOMAT_Polozky_Dopravy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doprava int NULL,
    ID_Produkt int NULL,
    Cena_MJ float NULL,
    Mnozstvi float NULL
)
GO
