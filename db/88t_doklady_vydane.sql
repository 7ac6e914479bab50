-- 052 issued-document list (VYDANE_DOKL_SEZNAM: Seznam_Doklady, ctlDoklady) and its bulk print
-- (H_Tisk_Doklady): the partner's default report for offers (Partner.DefaultReportGroup.Nabidky),
-- and what the list's query reads: the document's last report (DOKLADY_Settings), the bonus flag
-- in the document's custom info and the items' bonus points.
ALTER TABLE SYSTEM_Kontakty ADD DefaultReport_Nabidky int NULL
GO

CREATE TABLE DOKLADY_Settings (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doklad int NULL,
    ID_LastReport int NULL
)
GO

ALTER TABLE DOKLADY_CustomInfo ADD IsBonusInvoice int NULL
GO

CREATE TABLE DOKLADY_Polozky_CustomInfo (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Polozka int NULL,
    BonusInvoice_Points float NULL
)
GO

-- Kinds of issued documents, by which the list names its rows (DruhDokladu) and the bulk print
-- keeps to one kind.
SET IDENTITY_INSERT DOKLADY_CIS_Druhy ON
INSERT INTO DOKLADY_CIS_Druhy (ID, Zkratka, Nazev) SELECT 1, N'FA', N'Faktura' WHERE NOT EXISTS (SELECT 1 FROM DOKLADY_CIS_Druhy WHERE ID=1)
INSERT INTO DOKLADY_CIS_Druhy (ID, Zkratka, Nazev) SELECT 2, N'ZF', N'Zálohová faktura' WHERE NOT EXISTS (SELECT 1 FROM DOKLADY_CIS_Druhy WHERE ID=2)
INSERT INTO DOKLADY_CIS_Druhy (ID, Zkratka, Nazev) SELECT 6, N'PP', N'Paragon' WHERE NOT EXISTS (SELECT 1 FROM DOKLADY_CIS_Druhy WHERE ID=6)
INSERT INTO DOKLADY_CIS_Druhy (ID, Zkratka, Nazev) SELECT 8, N'DOB', N'Dobropis' WHERE NOT EXISTS (SELECT 1 FROM DOKLADY_CIS_Druhy WHERE ID=8)
SET IDENTITY_INSERT DOKLADY_CIS_Druhy OFF
GO
