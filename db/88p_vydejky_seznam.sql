-- 052 Vydej: the delivery-note list VYDEJKY (ctlVydejky) and the manual invoicing of delivery
-- notes (FrmFakturace): document group for mass print, cancellation document, customer
-- confirmation, loans; the customer's billing preference and credit blocks; an invoice's date of
-- supply; the delivery-note items view; the recipient's address and contacts that 038's
-- Vydejka.ImportInfoPrijemce_zObjednavky copies from the order.
ALTER TABLE DOKLADY_Prijemky ADD
    DocGroup int NULL,
    StornoDocument int NULL,
    IDCustomerConfirmation int NULL,
    Zapujcka int NULL,
    ZapujckaDatum datetime NULL,
    Adresa_PRJ_Ulice nvarchar(255) NULL,
    Adresa_PRJ_Mesto nvarchar(255) NULL,
    Adresa_PRJ_Okres nvarchar(50) NULL,
    Adresa_PRJ_Kraj nvarchar(30) NULL,
    Adresa_PRJ_ICO nvarchar(20) NULL,
    Adresa_PRJ_DIC nvarchar(20) NULL,
    PRJ_Fax nvarchar(30) NULL,
    PRJ_Mobil nvarchar(30) NULL,
    PRJ_Email nvarchar(60) NULL,
    PRJ_Www nvarchar(50) NULL
GO

-- The list counts the customer's orders marked for dispatch.
ALTER TABLE OBJEDNAVKY ADD
    Expedovat int NULL
GO

-- How a customer is invoiced: on invoices or on delivery notes, the kind of document and the period
-- (Core Periody: 2 week to 6 year; monthly unless set, as the invoicing settings, frmSetFakturace,
-- offer only these).
ALTER TABLE SYSTEM_Kontakty ADD
    ID_TypFakturace int NULL,
    ID_TypFakturace_DruhDokladu int NULL,
    ID_TypFakturace_TypObdobi int NOT NULL DEFAULT 3,
    Fakturace_Den int NULL,
    BlokovatDodaciListy int NULL,
    BlokovatPrevod int NULL,
    BlokovatObjednavky int NULL
GO

ALTER TABLE DOKLADY ADD
    DUZP datetime NULL
GO

-- A delivery note's items with their product's names: the item's product (its group is the
-- product's ID_Parent), group code, brand and supplier, as the invoicing tree and item list show them.
CREATE VIEW v_DOKLADY_Polozky_Vydej AS
SELECT DP.ID, DP.ID_Prijemka, DP.ID_Doklad,
       isnull(G.Kod_Zbozi, '') + ' ' + isnull(P.Kod_Zbozi, '') AS FullItemName,
       isnull(N.Nazev, P.Kod_Zbozi) AS Name, P.Kod_Zbozi AS ProductCode, G.Kod_Zbozi AS GroupCode,
       P.TecDoc_BrandName AS BrandName, K.NazevFirmy AS SupplierName,
       CASE WHEN isnull(DP.ID_Doklad, -1) > 0 THEN N'Vyfakturováno' ELSE N'Nevyfakturováno' END AS ItemState
FROM DOKLADY_Polozky DP
LEFT JOIN SKLAD_Produkty P ON P.ID = DP.ID_Produkt
LEFT JOIN SKLAD_Produkty G ON G.ID = P.ID_Parent
LEFT JOIN SKLAD_CIS_Nazvy N ON N.ID = P.ID_Nazev
LEFT JOIN SYSTEM_Kontakty K ON K.ID = P.ID_Dodavatel
WHERE isnull(DP.ID_Prijemka, 0) > 0
GO
