-- Tables of 034 IxleZaPersonalistika (employees, their contacts, company structure, work sheets)
-- and of the Core members it calls (Employees.Employee, Users.User card state, Salaries.UI).
-- Employees are people in UZIVATELE with Je_Zamestnanec = 1.

-- The employee card (frmZamestnanec), the add wizard (RC1), the company structure (ID_Level,
-- ID_Stredisko, ID_Parent, Expanded), the current employment (PracovniPomer_ID/_Aktivni, written
-- by Fncs.Zamestnanec_AktualizaceZamestance), the work sheet manager flag (Spravce_PV) and who
-- archived the employee or user card and when (Core Employees.Employee, Users.User).
ALTER TABLE UZIVATELE ADD RC1 nvarchar(20) NULL, Rodne_Jmeno nvarchar(50) NULL, Datum_Narozeni datetime NULL,
    Misto_Narozeni nvarchar(100) NULL, Kraj_Narozeni nvarchar(100) NULL, Stat_Narozeni int NULL,
    Statni_Prislusnost nvarchar(100) NULL, Trvb_Ulice nvarchar(100) NULL, Trvb_Misto nvarchar(100) NULL,
    Trvb_PSC nvarchar(20) NULL, Trvb_Kraj nvarchar(100) NULL, Trvb_Stat int NULL, Prcb_Ulice nvarchar(100) NULL,
    Prcb_Misto nvarchar(100) NULL, Prcb_PSC nvarchar(20) NULL, Prcb_Kraj nvarchar(100) NULL, Prcb_Stat int NULL,
    OP_Cislo nvarchar(50) NULL, OP_DatumVydani datetime NULL, OP_VydanKym nvarchar(100) NULL,
    OP_PoradCislo nvarchar(50) NULL, Doprava int NULL, Znalosti nvarchar(max) NULL, ZP_Nazev int NULL,
    ZP_Ucet nvarchar(50) NULL, Duchod_Ano int NULL, Duchod_Datum datetime NULL, Duchod_Druh nvarchar(100) NULL,
    Duchod_Vyse nvarchar(50) NULL, Duchod_VyseSpec int NULL, Invalid_Ano int NULL, Invalid_Od datetime NULL,
    Invalid_Datum datetime NULL, Zdrav_Popis nvarchar(max) NULL, Urad_Prac nvarchar(255) NULL,
    Rizeni_Soudni nvarchar(255) NULL, Osobni_ZmenaStavu nvarchar(255) NULL, PracovniPomer_ID int NULL,
    PracovniPomer_Aktivni int NULL, ID_Level int NULL, ID_Stredisko int NULL, ID_Parent int NULL,
    Expanded int NULL, Spravce_PV int NULL, Zam_ArchivovalID int NULL, Zam_DatumArchivace datetime NULL,
    Zam_DuvodArchivace nvarchar(255) NULL, Uziv_ArchivovalID int NULL, Uziv_DatumArchivace datetime NULL
GO

-- Company structure (Zamestnanci_Struktura): branches and centres with their number, name and
-- whether the tree shows them expanded (90_seed.sql gives the seeded branch its number and name).
ALTER TABLE PROVOZOVNY ADD Cislo nvarchar(20) NULL, Nazev nvarchar(100) NULL, Expanded int NULL
GO
ALTER TABLE PROVOZOVNY_CIS_Strediska ADD Expanded int NULL
GO

-- Employments (frmPracovniPomer): start (Vznik), end (RozvazaniAno, RozvazaniDen, reason and
-- request), kind (Druh 0 indefinite, 1 fixed term, 2 other; Forma an a_Ciselnik item), probation,
-- pay, working time, working state and salary group.
ALTER TABLE PERSONALISTIKA_PracovniPomer ADD Vznik datetime NULL, Vznik_Value int NULL, RozvazaniAno int NULL,
    RozvazaniDen datetime NULL, RozvazaniDen_Value int NULL, RozvazaniZadost datetime NULL, RozvazaniDuvod int NULL,
    Druh int NULL, Forma int NULL, DobaDo datetime NULL, ZkusebniDoba nvarchar(50) NULL, ZkusebniDobaMJ int NULL,
    ZakladniPlat decimal(18,2) NULL, PlatovaTrida int NULL, HodinovaMzda decimal(18,2) NULL,
    DelkaUvazku decimal(10,2) NULL, DelkaUvazkuMJ int NULL, Napln nvarchar(600) NULL, SlevaDane int NULL,
    MZDA_naUcet int NULL, MZDA_Ucet nvarchar(80) NULL, Stravenky_Narok int NULL, Koeficient_Odmen decimal(18,2) NULL,
    Odmena_Pevna decimal(18,2) NULL, Koeficient_Osobni decimal(18,2) NULL, MimoRozpocet int NULL,
    ID_PracovniStav int NULL, UnDeletable int NULL, ID_MzdovaSkupina int NULL
GO

-- An employee's contacts (AX_Kontakt, frm_Kontakt_Edit); TypKontaktuID is an a_Ciselnik item
-- (421 phone, 423 mobile, 424 e-mail, as the employee lists read them).
CREATE TABLE UZIVATELE_Kontakty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    OsobaID int NULL,
    KontaktID int NULL,
    TypKontaktuID int NULL,
    ObsahKontaktu nvarchar(255) NULL,
    ObsahKontaktu_Unicode nvarchar(255) NULL,
    Popis nvarchar(255) NULL,
    Je_Hlavni int NOT NULL DEFAULT 0
)
GO

-- Warnings and praise on the employee card (ctlNapomenutiPochvaly, AddZaznamZamestnance).
CREATE TABLE PERSONALISTIKA_VystrahyPochvaly (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Typ int NULL,
    ID_Zamestnanec int NULL,
    ID_Pomer int NULL,
    ID_Zavedl int NULL,
    Datum datetime NULL,
    Popis nvarchar(max) NULL
)
GO

-- Superior positions of the organisation (PracovniVykazy.Fncs.FillZamestnanciTree), with their
-- names, departments and levels as the employment's function list shows them (frmPracovniPomer).
CREATE TABLE ORGANIZACNISTRUKTURA_Funkce (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Parent int NULL,
    Nazev nvarchar(100) NULL,
    ID_Oddeleni int NULL,
    ID_Level int NULL
)
GO

CREATE TABLE ORGANIZACNISTRUKTURA_Oddeleni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

-- Holidays of a year (Yearbook, Svatky.Fncs, frm_Svatek_Edit).
CREATE TABLE KALENDAR_Svatky (
    ID int PRIMARY KEY,
    IDSvatek int NULL,
    Nazev nvarchar(100) NULL,
    Rok int NULL,
    Mesic int NULL,
    Den int NULL,
    Datum datetime NULL
)
GO

-- Kinds of work of a day (frm_DruhPrace_Edit): working hours and break (PdOd/PdDo, PrOd/PrDo),
-- order in the menus (Poradi), offered in the work sheet's menu (Nabizet), counts as work (JePrace),
-- has a break (JePrestavka) and allows an interruption (JePreruseni), flags that the kind's editor and
-- the work sheet's day editor (frm_UkoloveListy_Edit) read as Boolean: not set on the fixed kinds.
CREATE TABLE PRACOVNIVYKAZY_DruhPrace (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Poradi int NULL,
    Nabizet int NULL,
    JePrace int NULL,
    PdOd datetime NULL,
    PdDo datetime NULL,
    PrOd datetime NULL,
    PrDo datetime NULL,
    JePrestavka bit NULL DEFAULT 0,
    JePreruseni bit NULL DEFAULT 0
)
GO

-- The fixed kinds that the work sheet's own menu sets (Core.Enums.DruhPrace).
SET IDENTITY_INSERT PRACOVNIVYKAZY_DruhPrace ON
INSERT INTO PRACOVNIVYKAZY_DruhPrace (ID, Nazev, Poradi, Nabizet, JePrace) VALUES
    (1, N'Služební cesta', 1, 0, 1), (2, N'Dovolená', 2, 0, 0), (3, N'Nemocenská', 3, 0, 0),
    (4, N'Paragraf', 4, 0, 0), (5, N'Náhradní volno', 5, 0, 0), (6, N'Svátek', 6, 0, 0), (7, N'Ošetřovné', 7, 0, 0)
SET IDENTITY_INSERT PRACOVNIVYKAZY_DruhPrace OFF
GO

-- Work sheet days: one row per employee, employment and day (Rok, Mesic, Den); OpusteniAno, the
-- day's leave of the workplace, is read straight as a boolean (frm_UkoloveListy_Edit).
CREATE TABLE PRACOVNIVYKAZY_UkoloveListy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Zamestnanec int NULL,
    ID_PracovniPomer int NULL,
    Rok int NULL,
    Mesic int NULL,
    Den int NULL,
    Datum datetime NULL,
    DruhPrace int NULL,
    PraceSpec nvarchar(255) NULL,
    PracovniDobaOd datetime NULL,
    PracovniDobaDo datetime NULL,
    PrestavkaOd datetime NULL,
    PrestavkaDo datetime NULL,
    OpusteniAno int NOT NULL DEFAULT 0,
    OpusteniDuvod int NULL,
    OpusteniSpec nvarchar(255) NULL,
    OpusteniOd datetime NULL,
    OpusteniDo datetime NULL,
    Hodiny decimal(10,2) NULL,
    Locked int NULL
)
GO

-- A new person row (Database.NewID("UZIVATELE") before the add wizard) is an active employee
-- card once the card is saved; the card's archive button switches it.
ALTER TABLE UZIVATELE ADD CONSTRAINT DF_UZIVATELE_Je_Zamestnanec_Aktivni DEFAULT 1 FOR Je_Zamestnanec_Aktivni
GO

-- Kinds of contact (code list 31, frm_Kontakt_Edit); the employee lists read phone 421, mobile
-- 423 and e-mail 424 by these IDs.
SET IDENTITY_INSERT a_Ciselnik_Seznam_Ciselniku ON
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, SkupinaID, Pole_1, Pole_1_Typ, Active_Count, Indiv_Razeni, Hledani)
VALUES (31, N'Typy kontaktů', 1, N'Název', 1, 8, 1, 0)
SET IDENTITY_INSERT a_Ciselnik_Seznam_Ciselniku OFF
GO
SET IDENTITY_INSERT a_Ciselnik ON
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Locked, SortIndex) VALUES (421, 31, N'Telefon', 1, 0)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Locked, SortIndex) VALUES (423, 31, N'Mobil', 1, 1)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Locked, SortIndex) VALUES (424, 31, N'E-mail', 1, 2)
SET IDENTITY_INSERT a_Ciselnik OFF
GO

-- Lists on the employee card, one table for all (ID_Seznam 11 family members, 13 languages, ...):
-- Val1..Val5 text, Val6 and Val7 a_Ciselnik items.
CREATE TABLE UZIVATELE_Seznamy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    ID_Seznam int NULL,
    Val1 nvarchar(255) NULL,
    Val2 nvarchar(255) NULL,
    Val3 nvarchar(255) NULL,
    Val4 nvarchar(255) NULL,
    Val5 nvarchar(255) NULL,
    Val6 int NULL,
    Val7 int NULL
)
GO

-- An employee's bank accounts (Uzivatele_BankUcty, Add_BankUcet).
CREATE TABLE UZIVATELE_BankovniUcty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    TypUctu int NULL,
    ID_Mena int NULL,
    ID_Banka int NULL,
    Banka_Text nvarchar(100) NULL,
    CisloUctu_Predcisli nvarchar(20) NULL,
    CisloUctu bigint NULL,
    CisloUctu_Text nvarchar(50) NULL,
    IBAN nvarchar(50) NULL,
    Swift nvarchar(20) NULL,
    Je_Hlavni int NULL,
    Je_Overeny int NULL,
    Poznamka nvarchar(255) NULL,
    Ostatni_1_Typ int NULL,
    Ostatni_1_Text nvarchar(100) NULL,
    Ostatni_2_Typ int NULL,
    Ostatni_2_Text nvarchar(100) NULL,
    Ostatni_3_Typ int NULL,
    Ostatni_3_Text nvarchar(100) NULL,
    Podepsano int NULL,
    Podepsano_IDUzivatel int NULL,
    Podepsano_Datum datetime NULL
)
GO

-- Trainings and exams on the employee card (AX_Dependants, frm_Skoleni_Edit): Typ 1 training,
-- 0 exam; Druh an a_Ciselnik item.
CREATE TABLE UZIVATELE_Skoleni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    Typ int NULL,
    Druh int NULL,
    Specifikace nvarchar(255) NULL,
    PlatnostOd datetime NULL,
    PlatnostDo datetime NULL,
    PlatnostNeomezena int NULL
)
GO

-- Rewards and fines, allowances and deductions of an employment (AX_Odmeny, AX_Priplatky,
-- AX_Srazky and their cls_ classes): active, locked, who entered and who cancelled them.
CREATE TABLE PERSONALISTIKA_OdmenyPokuty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Zamestnanec int NULL,
    ID_PracovniPomer int NULL,
    ID_Druh int NULL,
    Styl int NULL,
    Popis nvarchar(255) NULL,
    Castka decimal(18,2) NULL,
    Castka_Mena int NULL,
    Vyplata_Mesic int NULL,
    Vyplata_Rok int NULL,
    Vyplata_Value int NULL,
    Aktivni int NULL,
    Zamknuto int NULL,
    DatumZavedeni datetime NULL,
    Zapsal int NULL,
    Zavedl int NULL,
    Zrusil int NULL
)
GO
CREATE TABLE PERSONALISTIKA_Priplatky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Zamestnanec int NULL,
    ID_PracovniPomer int NULL,
    ID_Druh int NULL,
    Styl int NULL,
    Popis nvarchar(255) NULL,
    Castka decimal(18,2) NULL,
    Castka_Mena int NULL,
    Vyplata_Mesic int NULL,
    Vyplata_Rok int NULL,
    Vyplata_Value int NULL,
    Aktivni int NULL,
    Zamknuto int NULL,
    DatumZavedeni datetime NULL,
    Zapsal int NULL,
    Zavedl int NULL,
    Zrusil int NULL
)
GO
CREATE TABLE PERSONALISTIKA_SrazkyZeMzdy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Zamestnanec int NULL,
    ID_PracovniPomer int NULL,
    ID_Srazka int NULL,
    SrazkaKym nvarchar(100) NULL,
    CisloUctu nvarchar(50) NULL,
    VyseCelkova decimal(18,2) NULL,
    VyseCelkova_Mena int NULL,
    PocetSrazek int NULL,
    PrvniSrazka_Mesic int NULL,
    PrvniSrazka_Rok int NULL,
    PrvniSrazka_Value int NULL,
    Aktivni int NULL,
    Zamknuto int NULL,
    DatumZavedeni datetime NULL,
    Zapsal int NULL,
    Zrusil int NULL
)
GO

-- A user's pictures (fncs.UZIVATELE_SaveObrazek: a row from Database.NewID, then its name,
-- description, stored file name, extension and bytes).
CREATE TABLE UZIVATELE_Obrazky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    Obrazek_Nazev nvarchar(255) NULL,
    Obrazek_Popis nvarchar(500) NULL,
    Obrazek_Soubor nvarchar(50) NULL,
    Obrazek_Pripona nvarchar(10) NULL,
    Obrazek varbinary(max) NULL
)
GO
