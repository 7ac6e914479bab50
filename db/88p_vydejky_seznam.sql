-- 052 Vydej: the delivery-note list VYDEJKY (ctlVydejky) and the manual invoicing of delivery
-- notes (FrmFakturace): document group for mass print, cancellation document, customer
-- confirmation, loans; the customer's billing preference and credit blocks; an invoice's date of
-- supply; an item's origin document.
ALTER TABLE DOKLADY_Prijemky ADD
    DocGroup int NULL,
    StornoDocument int NULL,
    IDCustomerConfirmation int NULL,
    Zapujcka int NULL,
    ZapujckaDatum datetime NULL,
    Adresa_PRJ_Ulice nvarchar(255) NULL,
    Adresa_PRJ_Mesto nvarchar(255) NULL
GO

-- The list counts the customer's orders marked for dispatch.
ALTER TABLE OBJEDNAVKY ADD
    Expedovat int NULL
GO

ALTER TABLE SYSTEM_Kontakty ADD
    ID_TypFakturace int NULL,
    ID_TypFakturace_DruhDokladu int NULL,
    ID_TypFakturace_TypObdobi int NULL,
    Fakturace_Den int NULL,
    BlokovatDodaciListy int NULL,
    BlokovatPrevod int NULL,
    BlokovatObjednavky int NULL
GO

ALTER TABLE DOKLADY ADD
    DUZP datetime NULL
GO

ALTER TABLE DOKLADY_Polozky ADD
    ID_PuvodniDoklad int NULL
GO
