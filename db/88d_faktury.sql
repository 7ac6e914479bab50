-- 052 Vydej, issued invoices: cancellation (Doklad_Storno), deposits (Zalohy, AddZaloha), the list
-- of removed items (ctlDeletedItems, Core Warehouse.Vydejka.CreateItem_DeletedList) and the
-- document's print, bonus and storno columns (Core Doklady.Vydane.Doklad).

ALTER TABLE DOKLADY ADD
    Je_Storno_Datum datetime NULL,
    Je_Storno_Uzivatel int NULL,
    Je_Storno_Duvod nvarchar(255) NULL,
    ID_LastReport int NULL,
    IsInvoiceBonus int NULL,
    BonusPointsEnabled int NULL
GO

-- Deposits deducted on an invoice: the deposit document (ID_Zaloha), the amount taken and its
-- accounts (the deposit panels read them unqualified beside DOKLADY; the items' are DOKLADY_Polozky's).
CREATE TABLE DOKLADY_VAZBY_Zalohy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doklad int NULL,
    ID_Zaloha int NULL,
    Castka float NULL,
    Castka_Cizi float NULL,
    Kurz float NULL,
    Datum datetime NULL,
    Poznamka nvarchar(50) NULL,
    ID_Mena int NULL,
    ID_Mena_Cizi int NULL,
    UCT_Ucet_MD nvarchar(50) NULL,
    UCT_Ucet_DL nvarchar(50) NULL
)
GO

-- Items removed from a document or its delivery note, with who removed them and when.
CREATE TABLE DOKLADY_Polozky_Storno (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_PolozkaPuvodni int NULL,
    ID_PolozkaZdroj int NULL,
    ID_Prijemka int NULL,
    ID_Doklad int NULL,
    ID_Produkt int NULL,
    ID_SkladKarta int NULL,
    ID_MJednotka int NULL,
    Mnozstvi_Vydej float NULL,
    Cena_MJ_Nakupni float NULL,
    Cena_MJ_PoSleve float NULL,
    Cena_Celkem_PoSleve float NULL,
    Deleted_IDAction int NULL,
    Deleted_IDUzivatel int NULL,
    Deleted_Date datetime NULL
)
GO

-- PostgreSQL
-- sp_DOKLADY_Storno(@ID, @IDUzivatel, @Duvod, @Krok): one step of cancelling issued document @ID,
-- as Doklad_Storno runs them in order (the detach path runs 2, 4 and 5 after unlinking the
-- delivery notes and their items itself); the caller recalculates the document afterwards.
--   1  the document's delivery notes are cancelled, their posted items' quantity back on the cards
--   2  the document is marked cancelled, by whom, when and why
--   3  the items that came from a delivery note go back: no quantity, no amount (base and VAT,
--      in the home and the document's currency, as the recalculation sums them)
--   4  the document's other items lose their quantity and amounts likewise
--   5  the deposits deducted on the document are released
create or replace function dbo.sp_doklady_storno(p_id integer, p_iduzivatel integer, p_duvod text, p_krok integer) returns void
language plpgsql as $$
begin
    if p_krok = 1 then
        update dbo.sklad_karty k set mj_fifo = coalesce(k.mj_fifo, 0) + p.mnozstvi
        from (select i.id_skladkarta, sum(coalesce(i.mnozstvi_vydej, 0)) as mnozstvi from dbo.doklady_polozky i join dbo.doklady_prijemky v on v.id = i.id_prijemka
              where v.id_doklad = $1 and coalesce(v.je_storno, 0) = 0 and i.prijmutonasklad = 1 group by i.id_skladkarta) p
        where k.id = p.id_skladkarta;
        update dbo.doklady_prijemky set je_storno = 1 where id_doklad = $1;
    elsif p_krok = 2 then
        update dbo.doklady set je_storno = 1, je_storno_datum = now(), je_storno_uzivatel = $2, je_storno_duvod = $3 where doklady.id = $1;
    elsif p_krok = 3 then
        update dbo.doklady_polozky set mnozstvi_vydej = 0, cena_celkem_posleve = 0, cena_celkem_dph = 0, cena_celkem_posleve_cizi = 0, cena_celkem_dph_cizi = 0
        where id_doklad = $1 and coalesce(id_prijemka, 0) > 0;
    elsif p_krok = 4 then
        update dbo.doklady_polozky set mnozstvi_vydej = 0, cena_celkem_posleve = 0, cena_celkem_dph = 0, cena_celkem_posleve_cizi = 0, cena_celkem_dph_cizi = 0
        where id_doklad = $1;
    elsif p_krok = 5 then
        delete from dbo.doklady_vazby_zalohy where id_doklad = $1;
    end if;
end
$$;
GO

-- Bonus programme: the points an item is sold for, the customer's points and open receivables
-- stored on the document when printed, the group's point value, and the item a spending belongs to;
-- a discount item paid with points (052 Add_Polozka_Sleva) is marked 1.
ALTER TABLE DOKLADY_Polozky ADD
    BonusPoints float NULL,
    BonusPointsDiscount int NULL
GO

ALTER TABLE DOKLADY ADD
    BonusPoints_Stav float NULL,
    Pohledavky_Stav float NULL
GO

ALTER TABLE SKLAD_Produkty ADD
    BonusovySystem_BodovaHodnotaNakup float NULL
GO

ALTER TABLE SYSTEM_Kontakty_BonusPointsUsing ADD
    ID_DocumentItem int NULL
GO

-- The document item a chained item was added for (Core Doklady.Vydane.Polozka.AddChainedItem) and
-- the item's movement direction (2 issue, 1 receipt).
ALTER TABLE DOKLADY_Polozky ADD
    ID_Polozka_Vazana int NULL
GO

-- Trigger exceptions a user holds while changing a record (Core NETCore.DBTriggerController).
CREATE TABLE SYSTEM_TriggerExceptions (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Zaznam int NULL,
    Druh int NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL
)
GO

-- The transport's print and delivery settings the invoice print reads (Core Dopravy.Doprava,
-- Doprava.Setting), the Zasilkovna flag of a transport service and its pick-up branches.
ALTER TABLE DOPRAVA_CIS_SeznamDoprav ADD
    Tisknout_Stitek int NULL,
    Tiskopis_ID_Stitek int NULL,
    NeprovadetTiskNL int NULL,
    Rozvoz int NULL,
    Rozvoz_IDRidic int NULL,
    GenerovatNakladovyList int NULL
GO

ALTER TABLE DOPRAVA_CIS_SkupinyDoprav ADD
    Zasilkovna int NULL
GO

CREATE TABLE DOPRAVA_Zasilkovna_Pobocky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(200) NULL
)
GO

-- An issued document's Intrastat data (Core Intrastat.UI.UIShowInvoiceOptions).
ALTER TABLE DOKLADY ADD
    Intrastat_DeliveryTerms nvarchar(10) NULL,
    Intrastat_Transaction nvarchar(10) NULL,
    Intrastat_Transport nvarchar(10) NULL,
    Intrastat_StatSymbol nvarchar(10) NULL
GO

-- The columns an issued document's item dialogs (Add_Polozka_*, their price panel ctlCeny) and
-- the item list read and write: the item's text, rate, warranty, stock flags, unit, VAT and the
-- prices and discounts in the home and the document's currency.
ALTER TABLE DOKLADY_Polozky ADD
    Nazev_2 nvarchar(80) NULL,
    Kurz float NULL,
    Zaruka_Dny int NULL,
    Zaruka_Mesice int NULL,
    Zaruka_Roky int NULL,
    PrijmoutNaSklad int NULL,
    PrijmutoNaSklad int NULL,
    Je_Zaokrouhleni int NULL,
    AST_Zaloha_Dodano int NULL,
    ID_Doklad_2 int NULL,
    ID_Vozidlo int NULL,
    ID_MJednotka int NULL,
    ID_DPH int NULL,
    Cena_MJ_Cizi float NULL,
    Cena_MJ_DPH float NULL,
    Cena_MJ_Pult float NULL,
    Cena_MJ_PoSleve_Cizi float NULL,
    Cena_Celkem float NULL,
    Cena_Celkem_Cizi float NULL,
    Cena_Celkem_DPH_Cizi float NULL,
    Cena_Celkem_PoSleve_Cizi float NULL,
    Sleva_Castka float NULL,
    Sleva_Castka_Cizi float NULL,
    Sleva_Procenta float NULL
GO
