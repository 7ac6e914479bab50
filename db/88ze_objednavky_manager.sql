-- 053 order managers (orderwizard: frmOrderManagerStock, orderwizardcustomers: frmOrderManagerCustomers):
-- the code list of work states of customer order items (OBJEDNAVKY_Polozky.WorkStateID above 0).
CREATE TABLE OBJEDNAVKY_CIS_StavyZpracovani (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

-- The supplier's bonus in percent (the stock manager's net purchase price) and the cancelled
-- quantity of a supplier order item (what is still to come when orders close by items).
ALTER TABLE SYSTEM_Kontakty ADD Dodavatel_Bonus float NULL
GO

ALTER TABLE OBJEDNAVKY_Polozky ADD QTY_Canceled float NULL
GO

-- Whether the supplier answers on-line stock queries, and by which service (OnLine.Suppliers).
ALTER TABLE SYSTEM_Kontakty_Settings ADD OnlineSupplierWS int NULL, OnlineSupplierWSType int NULL
GO
