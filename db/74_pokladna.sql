-- Cash desk, 017 IxleZaPokladna (menu keys POKLADNY_KNIHA, PRIJMOVE_DOKLADY, VYDAJOVE_DOKLADY, tools
-- Pokladna and FMKontrola): cash vouchers (ID_Druh 1 income, 2 expense, 4 transfer between two
-- users' tills, 6 till check, 9 opening balance), their kinds, the payments that book them
-- (DOKLADY_Uhrady, ID_Uhrada_Typ 2 and 20) and the fiscal print marks of documents.
ALTER TABLE DOKLADY_PrijmoveDoklady ADD
    ID_Doklad int NULL,
    ID_Uzivatel int NULL,
    ID_Uzivatel_2 int NULL,
    ID_Zamestnanec int NULL,
    ID_TypOdberatele int NULL,
    ID_MenaZakladni int NULL,
    Podepsano int NULL,
    Podepsano_Datum datetime NULL,
    Datum datetime NULL,
    Datum2 datetime NULL,
    Castka_Zakladni float NULL,
    Kurz float NULL,
    DokladDodav nvarchar(50) NULL,
    FiskalComputerName nvarchar(100) NULL,
    FiskalPrintDate datetime NULL
GO

CREATE TABLE DOKLADY_PrijmoveDoklady_Druhy (
    ID int PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO
INSERT INTO DOKLADY_PrijmoveDoklady_Druhy (ID, Nazev) VALUES (1, N'Příjem')
INSERT INTO DOKLADY_PrijmoveDoklady_Druhy (ID, Nazev) VALUES (2, N'Výdej')
INSERT INTO DOKLADY_PrijmoveDoklady_Druhy (ID, Nazev) VALUES (4, N'Převod mezi pokladnami')
INSERT INTO DOKLADY_PrijmoveDoklady_Druhy (ID, Nazev) VALUES (6, N'Kontrola pokladny')
INSERT INTO DOKLADY_PrijmoveDoklady_Druhy (ID, Nazev) VALUES (9, N'Počáteční stav')
GO

-- Payments (Core.Uhrady.Uhrada.Create): the paying voucher (ID_Uhrada) and its kind.
ALTER TABLE DOKLADY_Uhrady ADD
    ID_Uhrada int NULL,
    ID_Uhrada_Typ int NULL,
    ID_FormaUhrady int NULL,
    ID_Mena int NULL,
    Kurz float NULL,
    Poznamka nvarchar(500) NULL,
    Automaticky int NULL,
    Zauctovat int NULL,
    ID_Uzivatel int NULL
GO

-- Documents: fiscal print marks (FMKontrola) and the internal document's kind.
ALTER TABLE DOKLADY ADD
    Castka_Celkem float NULL,
    PrintedOnFiskal int NULL,
    FiskalComputerName nvarchar(100) NULL,
    FiskalPrintDate datetime NULL,
    ID_TypIntDokladu int NULL,
    Poznamka nvarchar(500) NULL
GO

CREATE TABLE DOKLADY_CIS_InterniDoklady (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

-- The partner's name that the voucher lists show.
CREATE VIEW std_NazevFirmy AS
SELECT SYSTEM_KONTAKTY.ID, SYSTEM_KONTAKTY.NazevFirmy AS Nazev_Firmy
FROM SYSTEM_KONTAKTY
GO

-- The users' name view gains the user's centre, by which the tills of a centre are listed.
DROP VIEW v_UZIVATELE_Jmeno
GO

CREATE VIEW v_UZIVATELE_Jmeno AS
SELECT UZIVATELE.ID, LTRIM(isnull(UZIVATELE.Prijmeni, '') + ' ' + isnull(UZIVATELE.Jmeno, '')) AS Uzivatel,
       UZIVATELE.Je_Uzivatel, isnull(UZIVATELE.Archivace, 0) AS Je_Archivovan, UZIVATELE.set_ID_Stredisko
FROM UZIVATELE
GO

-- The currencies of a user's till besides those of its vouchers (FrmPokladna's currency menu).
CREATE TABLE UZIVATELE_Pokladny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    ID_Mena int NULL
)
GO
