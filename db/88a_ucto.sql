-- 028 IxleZaUcto (accounting), second part: the sp_UCTO_* procedures that the statements, the VAT
-- reports and the ledger's closing call, the tables they fill, and the control statement
-- (kontrolni hlaseni, KONTROLNI_HLASENI) with its code lists.

-- A compiled balance sheet's cost centre (Add_Rozvaha stores it), and the lines' sum formula
-- (Vypocet_Alg: line IDs joined by + - ( ), as ctlDefiniceRozvaha and the statement generators read it).
ALTER TABLE UCTO_VYKAZ_Rozvaha ADD ID_Stredisko int NULL
GO
-- A compiled P&L statement's cost centre (AccountingResultEconomic stores it).
ALTER TABLE UCTO_VYKAZ_Vysledovka ADD ID_Stredisko int NULL
GO
ALTER TABLE UCTO_SBL_Rozvaha ADD Vypocet_Alg nvarchar(500) NULL
GO
ALTER TABLE UCTO_SBL_Vysledovka ADD Vypocet_Alg nvarchar(500) NULL
GO

-- VAT reports (DPH_Sestavy: tax return, summary report, tax documents): a header per compiled report
-- (who, period, the company's and the signing person's details) and its items.
CREATE TABLE UCTO_DPH_VYKAZ_DanovePriznani (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    Obdobi_Rok int NULL,
    Obdobi_Ctvrtleti int NULL,
    Obdobi_Mesic int NULL,
    Datum_Sestaveni datetime NULL,
    PravOsobaNazev1 nvarchar(255) NULL,
    PravOsobaNazev2 nvarchar(255) NULL,
    PravOsobaNazev3 nvarchar(255) NULL,
    FyzOsobaJmeno nvarchar(100) NULL,
    FyzOsobaPrijmeni nvarchar(100) NULL,
    FyzOsobaTitul nvarchar(50) NULL,
    ADR_Mesto nvarchar(100) NULL,
    ADR_Ulice nvarchar(100) NULL,
    ADR_PSC nvarchar(20) NULL,
    ADR_Stat nvarchar(100) NULL,
    NazevFU nvarchar(255) NULL,
    OpravnenaOsoba_Jmeno nvarchar(100) NULL,
    OpravnenaOsoba_Prijmeni nvarchar(100) NULL,
    OpravnenaOsoba_Postaveni nvarchar(100) NULL,
    Osoba_Sestavil nvarchar(100) NULL,
    Telefon nvarchar(50) NULL,
    ID_TypObdobi int NULL,
    ID_TypPlatce int NULL,
    ID_Typ int NULL,
    HlavniCinnost nvarchar(255) NULL
)
GO
CREATE TABLE UCTO_DPH_VYKAZ_SouhrnneHlaseni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    Obdobi_Rok int NULL,
    Obdobi_Ctvrtleti int NULL,
    Obdobi_Mesic int NULL,
    Datum_Sestaveni datetime NULL,
    PravOsobaNazev1 nvarchar(255) NULL,
    PravOsobaNazev2 nvarchar(255) NULL,
    PravOsobaNazev3 nvarchar(255) NULL,
    FyzOsobaJmeno nvarchar(100) NULL,
    FyzOsobaPrijmeni nvarchar(100) NULL,
    FyzOsobaTitul nvarchar(50) NULL,
    ADR_Mesto nvarchar(100) NULL,
    ADR_Ulice nvarchar(100) NULL,
    ADR_PSC nvarchar(20) NULL,
    ADR_Stat nvarchar(100) NULL,
    NazevFU nvarchar(255) NULL,
    OpravnenaOsoba_Jmeno nvarchar(100) NULL,
    OpravnenaOsoba_Prijmeni nvarchar(100) NULL,
    OpravnenaOsoba_Postaveni nvarchar(100) NULL,
    Osoba_Sestavil nvarchar(100) NULL,
    Telefon nvarchar(50) NULL,
    HlavniCinnost nvarchar(255) NULL
)
GO
CREATE TABLE UCTO_DPH_VYKAZ_DanoveDoklady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    Obdobi_Rok int NULL,
    Obdobi_Ctvrtleti int NULL,
    Obdobi_Mesic int NULL,
    Datum_Sestaveni datetime NULL,
    PravOsobaNazev1 nvarchar(255) NULL,
    PravOsobaNazev2 nvarchar(255) NULL,
    PravOsobaNazev3 nvarchar(255) NULL,
    FyzOsobaJmeno nvarchar(100) NULL,
    FyzOsobaPrijmeni nvarchar(100) NULL,
    FyzOsobaTitul nvarchar(50) NULL,
    ADR_Mesto nvarchar(100) NULL,
    ADR_Ulice nvarchar(100) NULL,
    ADR_PSC nvarchar(20) NULL,
    ADR_Stat nvarchar(100) NULL,
    NazevFU nvarchar(255) NULL,
    OpravnenaOsoba_Jmeno nvarchar(100) NULL,
    OpravnenaOsoba_Prijmeni nvarchar(100) NULL,
    OpravnenaOsoba_Postaveni nvarchar(100) NULL,
    Osoba_Sestavil nvarchar(100) NULL,
    Telefon nvarchar(50) NULL,
    ID_TypObdobi int NULL,
    HlavniCinnost nvarchar(255) NULL
)
GO
-- Tax return: base and tax by line of the return (UCTO_DPH.ID_Radek).
CREATE TABLE UCTO_DPH_VYKAZ_DanovePriznani_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Vykaz int NULL,
    ID_Radek int NULL,
    Zaklad decimal(18,2) NULL,
    Dan decimal(18,2) NULL
)
GO
-- Summary report: the base supplied to each partner in another member state, by kind of supply
-- (Kod_Plneni 0 goods, return line 20; 3 services, return line 21).
CREATE TABLE UCTO_DPH_VYKAZ_SouhrnneHlaseni_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Vykaz int NULL,
    ID_Kontakt int NULL,
    DIC nvarchar(20) NULL,
    Kod_Plneni int NULL,
    Pocet int NULL,
    Castka decimal(18,2) NULL
)
GO
-- Tax documents: each document with VAT entries in the period, its base and tax.
CREATE TABLE UCTO_DPH_VYKAZ_DanoveDoklady_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Vykaz int NULL,
    ID_Doklad int NULL,
    Cislo_Dokladu nvarchar(50) NULL,
    Datum datetime NULL,
    DIC nvarchar(20) NULL,
    Zaklad decimal(18,2) NULL,
    Dan decimal(18,2) NULL
)
GO

-- Control statement (frmKontrolniHlaseni): the header of a month's statement, its items (a document
-- in a section A1..B3; section 9 holds the section C totals) and the code lists it offers.
CREATE TABLE UCTO_Kontrolni_Hlaseni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Rok int NULL,
    Mesic int NULL,
    Ctvrtleti int NULL,
    Cislo_Jed_Vyzvy nvarchar(50) NULL,
    Datum_Vyhotoveni datetime NULL,
    Datum_Nasledneho datetime NULL,
    Druh_Kont_Hlaseni nvarchar(10) NULL,
    Odpoved_Na_Vyzvu nvarchar(10) NULL,
    Cislo_Orientacni nvarchar(20) NULL,
    Cislo_Popisne nvarchar(20) NULL,
    Uzemni_Pracoviste nvarchar(10) NULL,
    Telefon nvarchar(50) NULL,
    Cislo_Fin_Uradu nvarchar(10) NULL,
    DIC nvarchar(20) NULL,
    Email nvarchar(100) NULL,
    ID_Dat_Schranky nvarchar(20) NULL,
    Jmeno_Fyz_Osoby nvarchar(100) NULL,
    Mesto nvarchar(100) NULL,
    Jmeno_Oprav_Osoby nvarchar(100) NULL,
    Vztah_Prav_Osobe nvarchar(100) NULL,
    Prijmeni_Oprav_Osoby nvarchar(100) NULL,
    Prijmeni_Fyz_Osoby nvarchar(100) NULL,
    PSC nvarchar(20) NULL,
    Jmeno_Sest_Osoby nvarchar(100) NULL,
    Prijmeni_Sest_Osoby nvarchar(100) NULL,
    Tel_Sest_Osoby nvarchar(50) NULL,
    Stat nvarchar(100) NULL,
    Titul nvarchar(50) NULL,
    Typ_Dan_Subj nvarchar(10) NULL,
    Ulice nvarchar(100) NULL,
    Datum_Narozeni datetime NULL,
    Cislo_Evid_Poradce nvarchar(50) NULL,
    ICO nvarchar(20) NULL,
    Jmeno_Pod_Osoby nvarchar(100) NULL,
    Kod_Pod_Osoby nvarchar(20) NULL,
    Jmeno_Prav_Osoby nvarchar(255) NULL,
    Prijmeni_Pod_Osoby nvarchar(100) NULL,
    Typ_Pod_Osoby nvarchar(10) NULL,
    Jmeno_Prav_Osoby_Obchodni nvarchar(255) NULL,
    Typ_Dokumentu nvarchar(10) NULL,
    Zkr_Dan_Ulohy nvarchar(10) NULL,
    ID_Zavedl int NULL,
    Datum_Vytvoreni datetime NULL,
    ID_Upravil int NULL,
    Datum_Upravy datetime NULL,
    ID_Smazal int NULL,
    Datum_Smazani datetime NULL
)
GO
CREATE TABLE UCTO_Kontrolni_Hlaseni_Polozka (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Kontrolni_Hlaseni int NULL,
    ID_Dokladu int NULL,
    ID_Sekce int NULL,
    Poradi int NULL,
    IsSmazano int NULL,
    Id_Kod_Predmetu_Plneni int NULL,
    Id_Kod_Rezimu_Plneni int NULL,
    IsZDPH int NULL,
    IsPomer int NULL,
    Datum_Vytvoreni datetime NULL,
    ID_Uzivatele int NULL,
    Zaklady_Dane_A1 decimal(18,2) NULL,
    Zaklady_Dane_A2 decimal(18,2) NULL,
    Zaklady_Dane_A4_A5_ZS decimal(18,2) NULL,
    Zaklady_Dane_A4_A5_SS decimal(18,2) NULL,
    Zaklady_Dane_A4_A5_ZS_Rucni decimal(18,2) NULL,
    Zaklady_Dane_A4_A5_SS_Rucni decimal(18,2) NULL,
    Zaklady_Dane_B1_ZS decimal(18,2) NULL,
    Zaklady_Dane_B1_SS decimal(18,2) NULL,
    Zaklady_Dane_B2_B3_ZS decimal(18,2) NULL,
    Zaklady_Dane_B2_B3_SS decimal(18,2) NULL,
    Zaklady_Dane_B2_B3_ZS_Rucni decimal(18,2) NULL,
    Zaklady_Dane_B2_B3_SS_Rucni decimal(18,2) NULL
)
GO
CREATE TABLE UCTO_CIS_Predmet_Plneni (ID int PRIMARY KEY, Kod nvarchar(10) NULL, Typ nvarchar(255) NULL)
GO
CREATE TABLE UCTO_CIS_Rezim_Plneni (ID int PRIMARY KEY, Kod nvarchar(10) NULL, Typ nvarchar(255) NULL)
GO
CREATE TABLE UCTO_CIS_ZDPH (ID int PRIMARY KEY, Kod nvarchar(10) NULL, Typ nvarchar(100) NULL)
GO
CREATE TABLE UCTO_CIS_Pomer (ID int PRIMARY KEY, Kod nvarchar(10) NULL, Typ nvarchar(100) NULL)
GO
CREATE TABLE UCTO_CIS_Uzemni_Pracoviste (_c_pracufo nvarchar(10) PRIMARY KEY, _c_ufo nvarchar(10) NULL, _nazu_pracufo nvarchar(255) NULL)
GO
CREATE TABLE UCTO_CIS_Financi_Organy (_c_ufo nvarchar(10) PRIMARY KEY, _nazu_ufo nvarchar(255) NULL)
GO
-- The statement's lists select their first entry when the form opens: one tax office and its
-- workplace; the kinds of regime (A4/B2: 0 ordinary, 1 special) and the ratio (B2) it codes.
INSERT INTO UCTO_CIS_Financi_Organy (_c_ufo, _nazu_ufo) VALUES ('451', N'Finanční úřad pro hlavní město Prahu')
GO
INSERT INTO UCTO_CIS_Uzemni_Pracoviste (_c_pracufo, _c_ufo, _nazu_pracufo) VALUES ('2001', '451', N'Územní pracoviště pro Prahu 1')
GO
INSERT INTO UCTO_CIS_Rezim_Plneni (ID, Kod, Typ) VALUES (1, '0', N'běžné plnění'), (2, '1', N'zvláštní režim')
GO
INSERT INTO UCTO_CIS_ZDPH (ID, Kod, Typ) VALUES (1, 'N', N'bez opravy podle § 44'), (2, 'A', N'oprava podle § 44 ZDPH')
GO
INSERT INTO UCTO_CIS_Pomer (ID, Kod, Typ) VALUES (1, 'N', N'nárok na odpočet v plné výši'), (2, 'A', N'nárok na odpočet v poměrné výši')
GO
-- Groups of states the sections go by (1 home country, 2 other member states, 3 third countries) and
-- the seeded states' groups (Czech Republic, Slovakia: 90_seed.sql).
SET IDENTITY_INSERT a_Ciselnik_CIS_SkupinyStatu ON
INSERT INTO a_Ciselnik_CIS_SkupinyStatu (ID, Nazev) VALUES (1, N'Tuzemsko'), (2, N'EU'), (3, N'Třetí země')
SET IDENTITY_INSERT a_Ciselnik_CIS_SkupinyStatu OFF
GO
INSERT INTO a_Ciselnik_Staty_Skupiny (ID_Stat, ID_Skupina) VALUES (5, 1), (6, 2)
GO

-- PostgreSQL
-- Columns of the documents and their lines that the control statement reads (price type of a
-- document, 0 "s DPH" where nothing sets it, as 052's Rozpis_DPH starts; a line's VAT rate and
-- tax, the rounding line of a document's VAT) and advance payments' tax documents; the issued and
-- received documents' parts may add them as well.
alter table dbo.doklady add column if not exists id_typceny integer default 0;
alter table dbo.doklady_polozky add column if not exists dphsazba double precision;
alter table dbo.doklady_polozky add column if not exists cena_celkem_dph double precision;
alter table dbo.doklady_dph add column if not exists isrounding integer;
create table if not exists dbo.doklady_zalohy_dphdoklady (
    id integer generated by default as identity primary key,
    id_zaloha integer, datum timestamp,
    o_castka_celkem numeric(18,2), s_castka_celkem numeric(18,2), z_castka_celkem numeric(18,2));
insert into dbo.ixl_names (lname, name) values ('id_typceny', 'ID_TypCeny'), ('dphsazba', 'DPHSazba'),
    ('cena_celkem_dph', 'Cena_Celkem_DPH'), ('isrounding', 'IsRounding'),
    ('doklady_zalohy_dphdoklady', 'DOKLADY_Zalohy_DPHDoklady'), ('id_zaloha', 'ID_Zaloha'),
    ('o_castka_celkem', 'O_Castka_Celkem'), ('s_castka_celkem', 'S_Castka_Celkem'), ('z_castka_celkem', 'Z_Castka_Celkem')
    on conflict do nothing;
GO

-- PostgreSQL
-- sp_UCTO_Rozvaha @Typ, @IDVykaz, @Rok, @Mesic, @DatumOd, @DatumDo, @IDStredisko: compiles balance sheet
-- @IDVykaz from the journal, for the year @Rok (@Typ 1), the year up to the end of month @Mesic (2) or the
-- dates 'dd.MM.yyyy hh:mm:ss' @DatumOd to @DatumDo (3), of the cost centre @IDStredisko (-1 all). Each
-- asset and liability account's balance (assets debit less credit, liabilities credit less debit; the
-- year's closing entries, ID_TypOperace 1 and 2 of sp_UCTO_Uzaverka, left out) goes to its balance sheet
-- line (IDRadek_Rozvaha; an adjustment account's to the line's correction), an account without a line to
-- line -1; then each sum line (JeSoucet) gets its formula's value, lines taken in ID order.
create or replace function dbo.sp_ucto_rozvaha(typ integer, idvykaz integer, rok integer, mesic integer, datumod text, datumdo text, idstredisko integer) returns void
language plpgsql as $$
declare
    od timestamp; do_ timestamp; r record; alg text; v numeric;
begin
    if typ = 1 then
        od := make_date(rok, 1, 1); do_ := make_date(rok + 1, 1, 1);
    elsif typ = 2 then
        od := make_date(rok, 1, 1); do_ := make_date(rok, mesic, 1) + interval '1 month';
    else
        od := to_timestamp(datumod, 'DD.MM.YYYY HH24:MI:SS'); do_ := to_timestamp(datumdo, 'DD.MM.YYYY HH24:MI:SS') + interval '1 day';
    end if;
    delete from dbo.ucto_vykaz_rozvaha_polozky where id_rozvaha = idvykaz;
    insert into dbo.ucto_vykaz_rozvaha_polozky (id_rozvaha, id_radek, castka, castka_korekce)
    select idvykaz, coalesce(p.idradek_rozvaha, -1),
           sum(case when coalesce(p.jeopravkovy, 0) = 0 then s.zustatek end),
           sum(case when coalesce(p.jeopravkovy, 0) <> 0 then s.zustatek end)
    from dbo.ucto_predkontace p
    join (select u.ucet, sum(u.md) - sum(u.dl) as zustatek
          from (select uct_md_raw as ucet, uct_md_castka as md, 0 as dl from dbo.ucto_denik
                where datum >= od and datum < do_ and coalesce(id_typoperace, 0) not in (1, 2) and (idstredisko = -1 or id_stredisko = idstredisko)
                union all
                select uct_dl_raw, 0, uct_dl_castka from dbo.ucto_denik
                where datum >= od and datum < do_ and coalesce(id_typoperace, 0) not in (1, 2) and (idstredisko = -1 or id_stredisko = idstredisko)) u
          group by u.ucet) s on s.ucet = p.cislo
    where p.id_typuctu in (1, 2)
    group by coalesce(p.idradek_rozvaha, -1);
    -- liabilities are shown credit less debit
    update dbo.ucto_vykaz_rozvaha_polozky i set castka = -i.castka, castka_korekce = -i.castka_korekce
    where i.id_rozvaha = idvykaz and i.id_radek in (
        select distinct p.idradek_rozvaha from dbo.ucto_predkontace p where p.id_typuctu = 2 and p.idradek_rozvaha is not null);
    for r in select id, vypocet_alg from dbo.ucto_sbl_rozvaha where coalesce(jesoucet, 0) = 1 order by id loop
        alg := regexp_replace(coalesce(r.vypocet_alg, ''), '[^0-9+()-]', '', 'g');
        if alg = '' then continue; end if;
        alg := regexp_replace(alg, '([0-9]+)', 'coalesce((select sum(castka) from dbo.ucto_vykaz_rozvaha_polozky where id_rozvaha = '
               || idvykaz || ' and id_radek = \1), 0)', 'g');
        execute 'select ' || alg into v;
        delete from dbo.ucto_vykaz_rozvaha_polozky where id_rozvaha = idvykaz and id_radek = r.id;
        insert into dbo.ucto_vykaz_rozvaha_polozky (id_rozvaha, id_radek, castka) values (idvykaz, r.id, v);
    end loop;
end
$$;
GO

-- PostgreSQL
-- The months of a VAT report's period: the quarter @Ctvrtleti of @Rok (@TypObdobi 1) or the month
-- @Mesic (2; also when @Ctvrtleti is -1).
create or replace function dbo.ucto_dph_obdobi(typobdobi integer, rok integer, mesic integer, ctvrtleti integer, out od timestamp, out do_ timestamp)
language plpgsql as $$
begin
    if typobdobi = 1 and ctvrtleti > 0 then
        od := make_date(rok, (ctvrtleti - 1) * 3 + 1, 1); do_ := od + interval '3 months';
    else
        od := make_date(rok, mesic, 1); do_ := od + interval '1 month';
    end if;
end
$$;
GO

-- PostgreSQL
-- sp_UCTO_DPH_DanovePriznani @ID, @TypObdobi, @Rok, @Mesic, @Ctvrtleti: the tax return's items, the
-- VAT journal's base and tax of the period summed by line of the return.
create or replace function dbo.sp_ucto_dph_danovepriznani(id integer, typobdobi integer, rok integer, mesic integer, ctvrtleti integer) returns void
language plpgsql as $$
declare o record;
begin
    select * into o from dbo.ucto_dph_obdobi(typobdobi, rok, mesic, ctvrtleti);
    delete from dbo.ucto_dph_vykaz_danovepriznani_polozky where id_vykaz = $1;
    insert into dbo.ucto_dph_vykaz_danovepriznani_polozky (id_vykaz, id_radek, zaklad, dan)
    select $1, d.id_radek, sum(coalesce(d.zaklad, 0)), sum(coalesce(d.dan, 0))
    from dbo.ucto_dph d where d.datum >= o.od and d.datum < o.do_ and d.id_radek is not null
    group by d.id_radek;
end
$$;
GO

-- PostgreSQL
-- sp_UCTO_DPH_SouhrnneHlaseni @ID, @Rok, @Ctvrtleti, @Mesic (the one not used is -1): the summary
-- report's items, the base of the period's supplies to other member states (return lines 20 goods,
-- 21 services) by partner and kind.
create or replace function dbo.sp_ucto_dph_souhrnnehlaseni(id integer, rok integer, ctvrtleti integer, mesic integer) returns void
language plpgsql as $$
declare o record;
begin
    select * into o from dbo.ucto_dph_obdobi(case when ctvrtleti > 0 then 1 else 2 end, rok, mesic, ctvrtleti);
    delete from dbo.ucto_dph_vykaz_souhrnnehlaseni_polozky where id_vykaz = $1;
    insert into dbo.ucto_dph_vykaz_souhrnnehlaseni_polozky (id_vykaz, id_kontakt, dic, kod_plneni, pocet, castka)
    select $1, k.id, replace(k.dic, ' ', ''), case when d.id_radek = 20 then 0 else 3 end,
           count(distinct d.id_doklad), sum(coalesce(d.zaklad, 0))
    from dbo.ucto_dph d join dbo.doklady x on x.id = d.id_doklad join dbo.system_kontakty k on k.id = x.id_kontakt
    where d.datum >= o.od and d.datum < o.do_ and d.id_radek in (20, 21)
    group by k.id, k.dic, d.id_radek;
end
$$;
GO

-- PostgreSQL
-- sp_UCTO_DPH_DanoveDoklady @ID, @TypObdobi, @Rok, @Mesic, @Ctvrtleti: the period's tax documents, each
-- document of the VAT journal with its base and tax.
create or replace function dbo.sp_ucto_dph_danovedoklady(id integer, typobdobi integer, rok integer, mesic integer, ctvrtleti integer) returns void
language plpgsql as $$
declare o record;
begin
    select * into o from dbo.ucto_dph_obdobi(typobdobi, rok, mesic, ctvrtleti);
    delete from dbo.ucto_dph_vykaz_danovedoklady_polozky where id_vykaz = $1;
    insert into dbo.ucto_dph_vykaz_danovedoklady_polozky (id_vykaz, id_doklad, cislo_dokladu, datum, dic, zaklad, dan)
    select $1, x.id, x.cislo_dokladu, min(d.datum), replace(k.dic, ' ', ''), sum(coalesce(d.zaklad, 0)), sum(coalesce(d.dan, 0))
    from dbo.ucto_dph d join dbo.doklady x on x.id = d.id_doklad left join dbo.system_kontakty k on k.id = x.id_kontakt
    where d.datum >= o.od and d.datum < o.do_
    group by x.id, x.cislo_dokladu, k.dic;
end
$$;
GO

-- PostgreSQL
-- sp_UCTO_DPH_Polozka @IDPolozka (FrmTools, "Generování deníku DPH"; Core's VATAccounting.PreuctovatDoklad
-- for each rate of a document): writes the VAT journal entry of the line's document at the line's rate
-- anew, the base and tax of all the document's lines at that rate, dated on the taxable supply date
-- (else the document's date). Its classification is the first one of UCTO_DPH_CIS_Sazby at that rate
-- for outputs (Vystup) of an issued document (ID_TypDokladu 2), for inputs (Vstup) of another, and its
-- line of the return that classification's Vystup_Radek or Vstup_Radek (none without a classification).
-- A locked entry (Uzamceno) at that rate stays as it is.
create or replace function dbo.sp_ucto_dph_polozka(idpolozka integer) returns void
language plpgsql as $$
declare p record; c record;
begin
    select l.id_doklad, l.dphsazba, x.id_typdokladu = 2 as vystup into p
    from dbo.doklady_polozky l join dbo.doklady x on x.id = l.id_doklad where l.id = idpolozka;
    if p.id_doklad is null then return; end if;
    select s.id, case when p.vystup then s.vystup_radek else s.vstup_radek end as radek into c
    from dbo.ucto_dph_cis_sazby s
    where s.sazba = p.dphsazba and case when p.vystup then s.vystup else s.vstup end = 1
    order by s.id limit 1;
    if exists (select 1 from dbo.ucto_dph where id_doklad = p.id_doklad and sazba is not distinct from p.dphsazba and coalesce(uzamceno, 0) <> 0) then
        return;
    end if;
    delete from dbo.ucto_dph where id_doklad = p.id_doklad and sazba is not distinct from p.dphsazba;
    insert into dbo.ucto_dph (datum, id_doklad, id_typ, id_sazba, sazba, zaklad, dan, id_radek)
    select coalesce(x.datum_zdanplneni, x.datum), x.id, 1, c.id, p.dphsazba,
           sum(coalesce(l.cena_celkem_posleve, 0)), sum(coalesce(l.cena_celkem_dph, 0)), c.radek
    from dbo.doklady x join dbo.doklady_polozky l on l.id_doklad = x.id and l.dphsazba is not distinct from p.dphsazba
    where x.id = p.id_doklad
    group by x.id, x.datum_zdanplneni, x.datum;
end
$$;
GO

-- PostgreSQL
-- sp_UCTO_Uzaverka @Rok (frmPrevodZustatku): closes year @Rok and opens the next one. On 31 December
-- the expense and revenue accounts' balances go to 710 (ID_TypOperace 1), the asset and liability
-- accounts' to 702 (2); on 1 January of the next year the asset and liability balances are opened
-- against 701 (3). The entries of an earlier run are removed first (as "delete only" does).
create or replace function dbo.sp_ucto_uzaverka(rok integer) returns void
language plpgsql as $$
declare r record; konec date := make_date(rok, 12, 31); zacatek date := make_date(rok + 1, 1, 1);
begin
    delete from dbo.ucto_denik where id_typoperace in (1, 2) and extract(year from datum) = rok;
    delete from dbo.ucto_denik where id_typoperace in (3, 4, 5) and extract(year from datum) = rok + 1;
    for r in
        select p.cislo, p.id_typuctu, sum(u.md) - sum(u.dl) as zustatek
        from dbo.ucto_predkontace p
        join (select uct_md_raw as ucet, coalesce(uct_md_castka, 0) as md, 0 as dl from dbo.ucto_denik where extract(year from datum) = rok
              union all
              select uct_dl_raw, 0, coalesce(uct_dl_castka, 0) from dbo.ucto_denik where extract(year from datum) = rok) u on u.ucet = p.cislo
        where p.id_typuctu in (1, 2, 3, 4)
        group by p.cislo, p.id_typuctu
        having sum(u.md) - sum(u.dl) <> 0
    loop
        -- closing: the balance is moved off the account against 710 or 702
        perform dbo.ucto_uzaverka_zapis(konec, case when r.id_typuctu in (3, 4) then '710000' else '702000' end, r.cislo,
                                        r.zustatek, case when r.id_typuctu in (3, 4) then 1 else 2 end, rok);
        if r.id_typuctu in (1, 2) then
            perform dbo.ucto_uzaverka_zapis(zacatek, r.cislo, '701000', r.zustatek, 3, rok + 1);
        end if;
    end loop;
end
$$;
GO

-- PostgreSQL
-- One closing or opening entry: Castka on the debit of MD and the credit of DL (the other way round
-- when it is negative).
create or replace function dbo.ucto_uzaverka_zapis(datum date, md text, dl text, castka numeric, typ integer, rok integer) returns void
language plpgsql as $$
declare a text := md; b text := dl; c numeric := castka;
begin
    if c < 0 then a := dl; b := md; c := -c; end if;
    insert into dbo.ucto_denik (datum, uct_md, uct_md_raw, uct_dl, uct_dl_raw, uct_md_castka, uct_dl_castka, castka, text, id_typoperace)
    values (datum, '000-000-' || a || '-000', a, '000-000-' || b || '-000', b, c, c, c,
            case typ when 1 then 'Uzávěrka výsledkových účtů ' when 2 then 'Uzávěrka rozvahových účtů ' else 'Otevření rozvahových účtů ' end || rok, typ);
end
$$;
GO
