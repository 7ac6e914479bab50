-- Attendance, 060 IxlezaDochazka (main toolbar tool 'Docházka', frmDochazka): the month's
-- calendar with weekends and public holidays, the attendance events (arrival/departure pairs),
-- shifts, terminal actions and the shift plan.

-- Public holidays by month and day (Core.DateTime.mdDateTime.JeSvatek / GetSvatek; 034's
-- holiday list edits them).
CREATE TABLE KALENDAR_SeznamSvatku (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL,
    Mesic int NULL,
    Den int NULL
)
GO

INSERT INTO KALENDAR_SeznamSvatku (Nazev, Mesic, Den) VALUES
 (N'Den obnovy samostatného českého státu', 1, 1),
 (N'Svátek práce', 5, 1),
 (N'Den vítězství', 5, 8),
 (N'Den slovanských věrozvěstů Cyrila a Metoděje', 7, 5),
 (N'Den upálení mistra Jana Husa', 7, 6),
 (N'Den české státnosti', 9, 28),
 (N'Den vzniku samostatného československého státu', 10, 28),
 (N'Den boje za svobodu a demokracii', 11, 17),
 (N'Štědrý den', 12, 24),
 (N'1. svátek vánoční', 12, 25),
 (N'2. svátek vánoční', 12, 26)
GO

-- Work shifts; Barvapozadi / Barvatextu are KnownColor numbers.
CREATE TABLE DOCHAZKA_CIS_PracovniSmeny (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Zkratka nvarchar(20) NULL,
    Nazev nvarchar(100) NULL,
    Barvapozadi int NULL,
    Barvatextu int NULL
)
GO

-- Shifts a user may be planned on.
CREATE TABLE DOCHAZKA_PracovniSmeny_Opravneni (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Smena int NULL,
    ID_Uzivatel int NULL
)
GO

-- Actions of the attendance terminal (arrival, departure, lunch ...).
CREATE TABLE DOCHAZKA_Terminal_Akce (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

INSERT INTO DOCHAZKA_Terminal_Akce (Nazev) VALUES (N'Příchod'), (N'Odchod')
GO

-- One attendance event (Datum, ID_Akce) with its counter-event (DatumProtiAkce, ID_ProtiAkce).
-- A new row (Database.NewID before 060's FrmDochazkaAkceEdit, which reads both dates) starts now.
CREATE TABLE PERSONALISTIKA_VykazPrace_Detaily (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Uzivatel int NULL,
    ID_Smena int NULL,
    Datum datetime NULL DEFAULT getdate(),
    ID_Akce int NULL,
    DatumProtiAkce datetime NULL DEFAULT getdate(),
    ID_ProtiAkce int NULL
)
GO

-- Employments; Funkce is an a_Ciselnik item.
CREATE TABLE PERSONALISTIKA_PracovniPomer (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Zamestnanec int NULL,
    Funkce int NULL,
    Aktivni int NULL
)
GO

-- Shift plan: one shift per person and day (frmPlanDochazky).
CREATE TABLE DOCHAZKA_PlanSmen (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Osoba int NULL,
    Rok int NULL,
    Mesic int NULL,
    Den int NULL,
    ID_Smena int NULL,
    ID_Provedl int NULL
)
GO

ALTER TABLE UZIVATELE ADD DefaultIDStredisko int NULL;
GO
