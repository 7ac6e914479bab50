-- 020 IxleZa7Client: what the main window reads beside the parts' tables.

-- Who took over an e-shop order item (053's e-shop order overview sets it); the main window's
-- header counts the items nobody took over yet (Core's Objednavky.Odberatele.UI.UntakenEshopOrders).
ALTER TABLE OBJEDNAVKY_Polozky ADD IDResitel int NULL
GO
