-- 053 Objednavky: the customer order editor (Objednavka_Odberatel, its items, Import_Polozky, frmEshopOrdersInfo).

-- The user who took an e-shop order item over (frmEshopOrdersInfo, Polozka.IDResitel).
ALTER TABLE OBJEDNAVKY_Polozky ADD IDResitel int NULL
GO

-- The file columns last chosen for the item import of a partner's orders (Import_Polozky).
ALTER TABLE SYSTEM_Kontakty ADD ImportFields_Orders nvarchar(max) NULL
GO

-- The customer's own information on an order item (Add_Polozka).
ALTER TABLE OBJEDNAVKY_Polozky ADD
    CustomerInfo2 nvarchar(50) NULL,
    CustomerInfo3 nvarchar(50) NULL,
    CustomerCode nvarchar(50) NULL,
    CustomerCodeBrand nvarchar(50) NULL
GO
