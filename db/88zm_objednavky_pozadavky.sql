-- 053 order requests (ctlOrderRequests, which 020's frmWelcome hosts) and the automatic supplier orders made from
-- them (frmAutomateOrders, Core Objednavky.Automation.Supplier): the closed quantity of a customer order item.
ALTER TABLE OBJEDNAVKY_Polozky ADD QTY_Closed float NULL
GO
