-- 009 Prijem: received documents (PCLDoklady and its editors, PRIJATE_DOKL_SEZNAM, PRIJ_DOD_LIST).
-- A liability outside the system (ZavazekMimoIS), the kind of a received advance invoice, the
-- supplier's item-import field order, the cards' reference prices and label setting, and the log
-- of changes to delivered quantities of the goods check (by barcode or by hand).
ALTER TABLE DOKLADY ADD Je_MimoIS int NULL, ID_TypZalohy int NULL
GO

-- The goods check's lock (FrmZamekPrejimka): locked (1), by whom and when; only that user may
-- change the check's quantities (Prijem_Prejimka).
ALTER TABLE DOKLADY ADD PPPodepsano int NULL, PPPodepsano_IDUzivatel int NULL, PPPodepsano_Datum datetime NULL
GO

-- A received document's transport details (Doklad_Preprava): the carrier, the group and transport
-- packaging (count, kind of code lists 139/140, material of 142, weight), planned and, with _2, as
-- delivered, and the gross and net weight and volume.
ALTER TABLE DOKLADY ADD ID_Dopravce int NULL, ObalSkup_Pocet int NULL, ObalPrep_Pocet int NULL,
    ID_ObalSkupinovy int NULL, ID_OBalPrepravni int NULL, ID_ObalSkup_Material int NULL, ID_ObalPrep_Material int NULL,
    ObalSkup_Hmotnost float NULL, ObaPrep_Hmotnost float NULL, ObalSkup_Pocet_2 int NULL, ObalPrep_Pocet_2 int NULL,
    ID_ObalSkupinovy_2 int NULL, ID_OBalPrepravni_2 int NULL, ID_ObalSkup_Material_2 int NULL,
    ID_ObalPrep_Material_2 int NULL, ObalSkup_Hmotnost_2 float NULL, ObaPrep_Hmotnost_2 float NULL,
    Hmotnost_Brutto float NULL, Hmotnost_Netto float NULL, Objem float NULL
GO

ALTER TABLE SYSTEM_Kontakty ADD ImportFields nvarchar(max) NULL
GO

-- The business case a received document belongs to, by its number.
ALTER TABLE DOKLADY_ObchodniPripady ADD Cislo nvarchar(50) NULL
GO

ALTER TABLE SKLAD_Produkty ADD Stitek_Tisk1ks int NULL
GO

CREATE TABLE DOKLADY_Prejimka_BarCodeDetails (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Typ int NULL,
    ID_Polozka int NULL,
    ID_Uzivatel int NULL,
    Mnozstvi float NULL,
    Datum datetime NULL
)
GO

-- The kinds a received invoice may take (frmAddDoklad lists those shown; tax kinds apart).
ALTER TABLE DOKLADY_CIS_Druhy ADD Zobrazit int NULL, Je_Danovy int NULL
GO
UPDATE DOKLADY_CIS_Druhy SET Zobrazit=1, Je_Danovy=1 WHERE ID IN (1, 8)
GO

-- The received advance invoice as 009 Doklad_Zaloha saves it (038 Doklady.Enums.Druhy.Faktura_Zalohova),
-- by which its list (PRIJATE_ZALOHY_SEZNAM) names its rows.
SET IDENTITY_INSERT DOKLADY_CIS_Druhy ON
INSERT INTO DOKLADY_CIS_Druhy (ID, Zkratka, Nazev) VALUES (14, N'ZFP', N'Přijatá zálohová faktura')
SET IDENTITY_INSERT DOKLADY_CIS_Druhy OFF
GO

-- The received invoice's tax type; fixed exchange rates by period (day D, month M, quarter Q,
-- year R) that a new received document reads its rate from.
ALTER TABLE DOKLADY ADD ID_TypDanovy int NULL, ID_Objednatel int NULL, Vyrizuje nvarchar(50) NULL, Je_Dodano int NULL, Je_Dodano_Datum datetime NULL,
    Castka_Celkem_Cizi float NULL, Je_Zahranicni_BezDPH int NULL, Kurz_DPH float NULL
GO

CREATE TABLE GLOBAL_KurzyMen_Platne (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_TypObdobi int NULL,
    ID_Mena int NULL,
    D int NULL,
    M int NULL,
    Q int NULL,
    R int NULL,
    Kurz decimal(18,4) NULL,
    Kurz_Mnozstvi decimal(18,4) NULL
)
GO

-- The partner-name view gains the partner's country (the received documents' list by region)
-- and the country's abbreviation (023's export of received documents, ADR_Stat_Zkratka).
DROP VIEW V_KONTAKTY_NAZEV
GO

CREATE VIEW V_KONTAKTY_NAZEV AS
SELECT SYSTEM_KONTAKTY.ID, SYSTEM_KONTAKTY.NazevFirmy AS Nazev, SYSTEM_KONTAKTY.JeDodavatel_Zkratka AS Dodavatel_Zkratka, SYSTEM_KONTAKTY.ICO, SYSTEM_KONTAKTY.DIC,
       SYSTEM_KONTAKTY.Ulice AS ADR_Ulice, SYSTEM_KONTAKTY.PSC AS ADR_PSC, SYSTEM_KONTAKTY.Mesto AS ADR_Mesto,
       SYSTEM_KONTAKTY.Okres AS ADR_Okres, SYSTEM_KONTAKTY.Kraj AS ADR_Kraj, SYSTEM_KONTAKTY.Stat AS ADR_Stat,
       SYSTEM_KONTAKTY.VychoziFormaUhrady, SYSTEM_KONTAKTY.ID_Stat, S.Val_2 AS ADR_Stat_Zkratka
FROM SYSTEM_KONTAKTY LEFT JOIN a_Ciselnik S ON S.ID = SYSTEM_KONTAKTY.Stat
GO

-- 009 Prijem: the number series of received documents' internal numbers (Core Prijate Doklad.Create):
-- invoices, advance invoices, receipts, credit notes and delivery notes, domestic and in a foreign
-- currency (038 DocumentSeries.Enums.DocumentType PD_*).
INSERT INTO DOKLADY_CiselneRady (DruhDokladu, Predpona, PocetMist, Posledni) VALUES
    (700071, N'PFA', 6, 0), (700081, N'PFAZ', 6, 0), (3, N'PZF', 6, 0), (700072, N'PPP', 6, 0),
    (700082, N'PPPZ', 6, 0), (700073, N'PDB', 6, 0), (700083, N'PDBZ', 6, 0), (22, N'PDL', 6, 0)
GO
