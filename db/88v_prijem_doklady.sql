-- 009 Prijem: the goods-receipt check of a received document (DOKLADY_Prejimka: invoiced,
-- ordered, delivered and damaged quantities and prices of each item). The errors list
-- (PRIJATE_DOKL_CHYBY: Prijem_Chyby, Prijem_Chyby_Seskupeni) shows its rows that differ, and the
-- transfer of faulty lines (FrmPrevodChyb) marks them transferred (A: undelivered, B: damaged,
-- C: unordered) or ignored.
CREATE TABLE DOKLADY_Prejimka (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doklad int NULL,
    ID_Polozka int NULL,
    ID_Produkt int NULL,
    ID_Zasilka int NULL,
    ID_Uzivatel int NULL,
    Cena_IDZdroj int NULL,
    Poznamka nvarchar(300) NULL,
    MJ_Fakturace float NULL,
    MJ_Objednano float NULL,
    MJ_Dodano float NULL,
    MJ_Rozdil float NULL,
    MJ_RozdilObjednavka float NULL,
    MJ_Poskozeno float NULL,
    Cena_Fakturace float NULL,
    Cena_Cenik float NULL,
    Cena_Rozdil float NULL,
    Prevedeno_A int NULL,
    Prevedeno_B int NULL,
    Prevedeno_C int NULL,
    Ignorovat_A int NULL,
    Ignorovat_B int NULL,
    Ignorovat_C int NULL
)
GO

-- The errors list shows the supplier's own code and name of the item; the item checks
-- (frmValidacePolozek, ValidacePredkontace, frmPrirazeniPozic, frmAddDeliveryNoteItems) read its
-- deposit, the quantity reserved for customers and its accounts; 008's stock breakdown
-- (frmRozpisZustatkuSkladu) the quantity of a receipt item still free.
ALTER TABLE DOKLADY_Polozky ADD Cizi_Kod nvarchar(100) NULL, Cizi_Nazev nvarchar(255) NULL, ID_Zaloha int NULL,
    Mnozstvi_Zakaznici float NULL, Sklad_Mnozstvi_Volne float NULL, UCT_Ucet_MD nvarchar(50) NULL,
    UCT_Ucet_DL nvarchar(50) NULL, UCT_Ucet_DPH_MD nvarchar(50) NULL, UCT_Ucet_DPH_DL nvarchar(50) NULL
GO
