-- 008 Sklad's list of stock groups (SKLAD_KARTY, frmList_Skupiny): the group's OE code and the
-- customs code of its product group and subgroup; the stock proposal wizard (WHSSTUDIO, WHSWizard):
-- until when a group counts as new, and the priority of its product group and subgroup.
ALTER TABLE SKLAD_Produkty ADD Kod_OE nvarchar(100) NULL, IsNewDate datetime NULL
GO
ALTER TABLE SKLAD_CIS_ProduktoveSkupiny ADD CelniKod nvarchar(50) NULL, Priority int NULL
GO
