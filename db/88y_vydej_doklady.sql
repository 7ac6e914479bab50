-- 052 Vydej: issued documents made and opened through PCLDoklady (advance invoice, credit note,
-- receipt, invoice for points, claim kept outside the system), the receipt print and the sales
-- overview.
ALTER TABLE DOKLADY_Polozky ADD ID_Storno int NULL, ID_StornoItem int NULL
GO
ALTER TABLE PRINT_Report ADD PrintSimpleInvoiceAsInvoice int NULL
GO
