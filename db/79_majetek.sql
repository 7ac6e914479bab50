-- 039 Majetek (EVIDENCE_MAJETEK, LIKVIDACE_MAJETEK) and 051 ObchodniPripady (PRIJATE_OBCHPRIPADY):
-- the asset card and its lists (code lists, depreciation groups, depreciations, movements,
-- assignment, accessories), disposal protocols with their committee, and the business cases
-- with their states and linked documents.

-- Assets (FrmMajetek, FrmList_Majetek, Synaptic_Majetek, EditorLikvidace, DuvodVyrazeni).
CREATE TABLE MAJETEK (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Inv_Cislo nvarchar(50) NULL,
    JineCislo nvarchar(50) NULL,
    ID_Kategorie int NULL,
    Popis nvarchar(400) NULL,
    ID_Umisteni int NULL,
    ID_Stredisko int NULL,
    ID_Nazvoslovi int NULL,
    Nazvoslovi nvarchar(50) NULL,
    ID_OdpisovaSkupina int NULL,
    Datum_Porizeni datetime NULL,
    Datum_Pouzito datetime NULL,
    Datum_Vyrazeno datetime NULL,
    Poznamka nvarchar(350) NULL,
    Is_Pouzito int NULL,
    Is_Vyrazeno int NULL,
    DruhOdpisu int NULL,
    ID_Vyrobce int NULL,
    ID_Dodavatel int NULL,
    ID_Typ int NULL,
    ID_Druh int NULL,
    ID_Povaha int NULL,
    Cena decimal(18,2) NULL,
    Cena_Zustatku decimal(18,2) NULL,
    Cena_Vstupni decimal(18,2) NULL,
    Cislo_Vyrobni nvarchar(50) NULL,
    UCT_Ucet_Majetek nvarchar(50) NULL,
    UCT_Ucet_Opravky nvarchar(50) NULL,
    UCT_Ucet_Odpis nvarchar(50) NULL,
    ID_Polozka int NULL,
    ID_Doklad int NULL,
    ID_Likvidace int NULL,
    ID_DuvodVyrazeni int NULL
)
GO

CREATE TABLE MAJETEK_CIS_Typy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

CREATE TABLE MAJETEK_CIS_Druhy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

CREATE TABLE MAJETEK_CIS_Povaha (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Povaha nvarchar(100) NULL
)
GO

-- Depreciation groups (Core.NETCore.Estates): length in years, straight-line rates of the first
-- and later years and at a raised entry price, accelerated coefficients of the first and later years.
CREATE TABLE MAJETEK_OdpisoveSkupiny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    DelkaOdpisu int NULL,
    SazbaPrvniRok float NULL,
    SazbaDalsiRok float NULL,
    SazbaZvysenaCena float NULL,
    KoefPrvniRok float NULL,
    KoefDalsiRok float NULL
)
GO

-- Depreciations (ID_TypOdpisu 1 accounting, 2 tax).
CREATE TABLE MAJETEK_Odpisy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Majetek int NULL,
    ID_TypOdpisu int NULL,
    Datum datetime NULL,
    Castka decimal(18,2) NULL,
    Poznamka nvarchar(255) NULL,
    ID_Uzivatel int NULL
)
GO

-- Asset movements (ID_Druh 5 depreciation, 7 disposal, 8 first receipt) and their kinds.
CREATE TABLE MAJETEK_Pohyby (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Majetek int NULL,
    ID_Druh int NULL,
    ID_Doklad int NULL,
    ID_LikvidacniProtokol int NULL,
    ID_Uzivatel int NULL,
    Datum datetime NULL,
    Castka decimal(18,2) NULL,
    Poznamka nvarchar(450) NULL
)
GO

CREATE TABLE MAJETEK_Pohyby_CIS_Druhy (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Zkratka nvarchar(10) NULL,
    PraceSCenou int NULL,
    SortIndex int NULL
)
GO

CREATE TABLE MAJETEK_Prideleni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Majetek int NULL,
    ID_Osoba int NULL,
    Osoba nvarchar(80) NULL,
    DatumOd datetime NULL,
    DatumDo datetime NULL,
    Vraceno int NULL,
    DatumVraceno datetime NULL,
    Poznamka nvarchar(255) NULL
)
GO

CREATE TABLE MAJETEK_Prislusenstvi (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Majetek int NULL,
    Nazev nvarchar(255) NULL,
    Mnozstvi float NULL,
    MJ nvarchar(20) NULL,
    Poznamka nvarchar(255) NULL
)
GO

-- Disposal protocols (locked by FrmLikvidace's AX_Zamek: Podepsano, who and when) and their
-- committee members.
CREATE TABLE MAJETEK_Likvidace (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Cislo nvarchar(50) NULL,
    Datum datetime NULL,
    ID_Uzivatel int NULL,
    Poznamka nvarchar(450) NULL,
    Podepsano int NULL,
    Podepsano_IDUzivatel int NULL,
    Podepsano_Datum datetime NULL
)
GO

CREATE TABLE MAJETEK_Likvidace_Komise (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Likvidace int NULL,
    ID_Osoba int NULL,
    Osoba nvarchar(80) NULL
)
GO

-- The asset list as FrmList_Majetek and Synaptic_Majetek read it: category (code list 301),
-- location (303), kind, type, nature, centre, accessories and the acquisition document.
CREATE VIEW std_Majetek AS
SELECT MAJETEK.*, Kat.Val_1 AS Kategorie, Um.Val_1 AS Umisteni, MAJETEK_CIS_Druhy.Nazev AS Druh_Nazev,
       MAJETEK_CIS_Typy.Nazev AS Typ_Nazev, MAJETEK_CIS_Povaha.Povaha, PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko,
       (SELECT count(*) FROM MAJETEK_Prislusenstvi P WHERE P.ID_Majetek = MAJETEK.ID) AS Prislusenstvi,
       DOKLADY.Cislo_Dokladu AS Doklad_Cislo, DOKLADY_CIS_Druhy.Nazev AS Doklad_Druh
FROM MAJETEK
LEFT JOIN a_Ciselnik Kat ON Kat.ID = MAJETEK.ID_Kategorie AND Kat.CiselnikID = 301
LEFT JOIN a_Ciselnik Um ON Um.ID = MAJETEK.ID_Umisteni AND Um.CiselnikID = 303
LEFT JOIN MAJETEK_CIS_Druhy ON MAJETEK_CIS_Druhy.ID = MAJETEK.ID_Druh
LEFT JOIN MAJETEK_CIS_Typy ON MAJETEK_CIS_Typy.ID = MAJETEK.ID_Typ
LEFT JOIN MAJETEK_CIS_Povaha ON MAJETEK_CIS_Povaha.ID = MAJETEK.ID_Povaha
LEFT JOIN PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID = MAJETEK.ID_Stredisko
LEFT JOIN DOKLADY ON DOKLADY.ID = MAJETEK.ID_Doklad
LEFT JOIN DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu
GO

-- Business cases (created by 66_doprava.sql): the card's and the list's columns.
ALTER TABLE PRIPADY ADD
    ID_Zavedl int NULL,
    ID_Vlastnik int NULL,
    ID_Vyrizuje int NULL,
    Datum_Termin datetime NULL,
    Poznamka nvarchar(max) NULL,
    ID_Stav int NULL,
    Reklamace int NULL,
    Naklady decimal(18,2) NULL,
    Vynosy decimal(18,2) NULL
GO

CREATE TABLE PRIPADY_CIS_Stavy (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

-- Documents linked to a case (ID_Typ 1 costs, 2 revenues).
CREATE TABLE PRIPADY_Doklady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Pripad int NULL,
    ID_Doklad int NULL,
    ID_Typ int NULL
)
GO

-- Code lists the screens need to start.
INSERT INTO MAJETEK_Pohyby_CIS_Druhy (ID, Nazev, SortIndex) VALUES (5, N'Odpis', 2)
INSERT INTO MAJETEK_Pohyby_CIS_Druhy (ID, Nazev, SortIndex) VALUES (7, N'Likvidace', 3)
INSERT INTO MAJETEK_Pohyby_CIS_Druhy (ID, Nazev, SortIndex) VALUES (8, N'Prvotní příjem', 1)
GO

INSERT INTO PRIPADY_CIS_Stavy (ID, Nazev) VALUES (-1, N'Nový')
INSERT INTO PRIPADY_CIS_Stavy (ID, Nazev) VALUES (1, N'Rozpracovaný')
INSERT INTO PRIPADY_CIS_Stavy (ID, Nazev) VALUES (2, N'Uzavřený')
GO

-- The tax depreciation groups 1 to 6 (years; straight-line rates; accelerated coefficients).
INSERT INTO MAJETEK_OdpisoveSkupiny (Nazev, DelkaOdpisu, SazbaPrvniRok, SazbaDalsiRok, SazbaZvysenaCena, KoefPrvniRok, KoefDalsiRok) VALUES (N'1', 3, 20, 40, 33.3, 3, 4)
INSERT INTO MAJETEK_OdpisoveSkupiny (Nazev, DelkaOdpisu, SazbaPrvniRok, SazbaDalsiRok, SazbaZvysenaCena, KoefPrvniRok, KoefDalsiRok) VALUES (N'2', 5, 11, 22.25, 20, 5, 6)
INSERT INTO MAJETEK_OdpisoveSkupiny (Nazev, DelkaOdpisu, SazbaPrvniRok, SazbaDalsiRok, SazbaZvysenaCena, KoefPrvniRok, KoefDalsiRok) VALUES (N'3', 10, 5.5, 10.5, 10, 10, 11)
INSERT INTO MAJETEK_OdpisoveSkupiny (Nazev, DelkaOdpisu, SazbaPrvniRok, SazbaDalsiRok, SazbaZvysenaCena, KoefPrvniRok, KoefDalsiRok) VALUES (N'4', 20, 2.15, 5.15, 5, 20, 21)
INSERT INTO MAJETEK_OdpisoveSkupiny (Nazev, DelkaOdpisu, SazbaPrvniRok, SazbaDalsiRok, SazbaZvysenaCena, KoefPrvniRok, KoefDalsiRok) VALUES (N'5', 30, 1.4, 3.4, 3.4, 30, 31)
INSERT INTO MAJETEK_OdpisoveSkupiny (Nazev, DelkaOdpisu, SazbaPrvniRok, SazbaDalsiRok, SazbaZvysenaCena, KoefPrvniRok, KoefDalsiRok) VALUES (N'6', 50, 1.02, 2.02, 2, 50, 51)
GO
