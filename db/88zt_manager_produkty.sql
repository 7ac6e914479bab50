-- 016 Manager: the contact centre's product list (frmListProducts, GetPodProdukt), which the basket
-- (AX_Manager_Kosik) opens for a group found in the search: the group's note, the product-specific
-- minimum and maximum, the supplier's preferred flag and order days, and the priority of the
-- group's products.

ALTER TABLE SKLAD_Produkty ADD Poznamka nvarchar(max) NULL
GO

ALTER TABLE SKLAD_Produkty_MinMax ADD MJ_MinSpecific float NULL, MJ_MaxSpecific float NULL
GO

ALTER TABLE SYSTEM_Kontakty ADD JeDodavatel_Preferovany int NULL
GO

ALTER TABLE DELIVERY_Times ADD
    Valid_PO int NULL,
    Valid_UT int NULL,
    Valid_ST int NULL,
    Valid_CT int NULL,
    Valid_PA int NULL,
    Valid_SO int NULL,
    Valid_NE int NULL
GO

-- The products of each group (IDProdukt) with their priority: the product's own, else the
-- product's, else its supplier's.
CREATE VIEW v_PRODUKTY_Priorita AS
SELECT Produkty.ID_Parent AS IDProdukt, Produkty.ID AS IDPodprodukt,
       isnull(Produkty.Priorita_Indiv, isnull(Produkty.Priorita, isnull(Dodavatele.JeDodavatel_Priorita, 0))) AS Priorita
FROM SKLAD_Produkty Produkty
LEFT JOIN SYSTEM_Kontakty Dodavatele ON Dodavatele.ID = Produkty.ID_Dodavatel
WHERE Produkty.ID_Level = 2
GO
