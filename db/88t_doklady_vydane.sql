-- 052 issued-document list (VYDANE_DOKL_SEZNAM: Seznam_Doklady, ctlDoklady) and its bulk print
-- (H_Tisk_Doklady): the partner's default report for offers (Partner.DefaultReportGroup.Nabidky).
ALTER TABLE SYSTEM_Kontakty ADD DefaultReport_Nabidky int NULL
GO
