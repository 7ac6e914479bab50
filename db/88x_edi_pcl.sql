-- 023 EDI: sending a supplier order on-line (frmOdeslatObjednavky) and the EDI automater (PCL).

-- The quantities the supplier confirmed when the order was verified (frmOdeslatObjednavky.SaveEDI_Qty).
ALTER TABLE OBJEDNAVKY_Polozky ADD EDI_QTY_Primary float NULL, EDI_QTY_Other float NULL
GO

-- Reinvoicing a supplier's goods to a customer (046 frmNastaveniRefakturace, the automater's
-- reinvoicing: Partner.Refakturace).
CREATE TABLE SYSTEM_Kontakty_Refakturace (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Partner int NULL,
    ID_Dodavatel int NULL,
    Aktivni int NULL,
    Procenta float NULL
)
GO


-- Received delivery notes paired with a received invoice (EDIAutomater.ConnectDeliveryNoteItemToInvoice).
CREATE TABLE DOKLADY_VAZBY_DodaciListy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_DodaciList int NULL,
    ID_Doklad int NULL,
    Datum datetime NULL,
    Poznamka nvarchar(255) NULL
)
GO

-- The suppliers whose documents the EDI receipt (ImportEDI) fetches on-line: those that use the
-- Web2 exchange (046 frmEDIConfig, which reads the flag straight as a boolean) with a service of
-- type 1.
ALTER TABLE SYSTEM_Kontakty ADD UseWEB2_EDI int NOT NULL DEFAULT 0
GO
ALTER TABLE SYSTEM_Kontakty_Settings ADD EDIWSType int NULL
GO
