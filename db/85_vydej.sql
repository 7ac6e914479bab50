-- 052 Vydej: the print link table that the delivery print (Tisk_Rozvoz) fills with the chosen
-- documents under one print number and clears after printing (PRINT_vazebni_tabulka).

CREATE TABLE PRINT_vazebni_tabulka (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Tisk int NULL,
    ID_Doklad int NULL
)
GO

-- 052 Vydej: the role flag that narrows the issued-document and delivery-note lists to the
-- user's own partners (Core User.ViewOwnPartnerInformations).
ALTER TABLE UZIVATELE_Role ADD
    ViewOwnPartnerInformations int NULL
GO

-- 052 Vydej: the delivery note's orderer and print record (Core Warehouse.Vydejka IDObjednatel,
-- Tisknuto; ctlVydejky's list reads Printed, Printed_Date, Printed_IDUzivatel).
ALTER TABLE DOKLADY_Prijemky ADD
    ID_Objednatel int NULL,
    Printed int NULL,
    Printed_Date datetime NULL,
    Printed_IDUzivatel int NULL
GO

-- 052 Vydej: the delivery driver of an issued document (frmZmenaRidice, Core Doklad.RozvozIDRidic),
-- its delivery flag and print flag, which the document list (ctlDoklady) reads.
ALTER TABLE DOKLADY ADD
    Rozvoz_IDRidic int NULL,
    Rozvoz int NULL,
    Printed int NULL
GO

-- 052 Vydej: the number series of issued documents for every centre (Core Doklad.Create and Copy):
-- invoices, advance invoices, receipts and credit notes, domestic and in a foreign currency
-- (038 DocumentSeries.Enums.DocumentType VD_*).
INSERT INTO DOKLADY_CiselneRady (DruhDokladu, Predpona, PocetMist, Posledni) VALUES (3002, N'FA', 6, 0)
INSERT INTO DOKLADY_CiselneRady (DruhDokladu, Predpona, PocetMist, Posledni) VALUES (30021, N'FAZ', 6, 0)
INSERT INTO DOKLADY_CiselneRady (DruhDokladu, Predpona, PocetMist, Posledni) VALUES (3003, N'ZF', 6, 0)
INSERT INTO DOKLADY_CiselneRady (DruhDokladu, Predpona, PocetMist, Posledni) VALUES (30031, N'ZFZ', 6, 0)
INSERT INTO DOKLADY_CiselneRady (DruhDokladu, Predpona, PocetMist, Posledni) VALUES (3004, N'PP', 6, 0)
INSERT INTO DOKLADY_CiselneRady (DruhDokladu, Predpona, PocetMist, Posledni) VALUES (30041, N'PPZ', 6, 0)
INSERT INTO DOKLADY_CiselneRady (DruhDokladu, Predpona, PocetMist, Posledni) VALUES (3005, N'DB', 6, 0)
INSERT INTO DOKLADY_CiselneRady (DruhDokladu, Predpona, PocetMist, Posledni) VALUES (30051, N'DBZ', 6, 0)
GO
