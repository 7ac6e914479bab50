-- 041 Statistiky, the overview Prehled (PREHLED_ZBOZI) and its reports: the advanced access rights
-- of reports (Core.NETCore.Users.AdvancedAccess: a report's key with its name, and the rights
-- granted to users by kind: 0 view, 1 export, 2 print, 3 management).

CREATE TABLE USERS_AdvancedAccess (
    ID int IDENTITY(1,1) PRIMARY KEY,
    GUID nvarchar(100) NULL,
    Nazev nvarchar(255) NULL,
    Popis nvarchar(500) NULL
)
GO

CREATE TABLE USERS_AdvancedAccess_Prava (
    ID int IDENTITY(1,1) PRIMARY KEY,
    GUID nvarchar(100) NULL,
    ID_Uzivatel int NULL,
    Typ int NULL
)
GO

-- Supplier orders that the stock turnover report creates (Core.NETCore.Objednavky.Dodavatele.Objednavka,
-- OBJEDNAVKY.ID_Typ 2) and the order columns the sales report reads.
ALTER TABLE OBJEDNAVKY ADD
    ID_Sklad int NULL,
    ID_Mena int NULL,
    Kurz float NULL,
    Poznamka nvarchar(500) NULL,
    Cislo_objednavky nvarchar(50) NULL,
    ID_Podrizeny int NULL
GO

ALTER TABLE OBJEDNAVKY_Polozky ADD
    ID_Skupina int NULL,
    ID_SkladKarta int NULL
GO

-- The customers' baskets that the overview of baskets (sklad_PrehledKosiku, report 90) lists, with
-- the basket states; the columns are those of 016's basket list (AX_Manager_Kosik_Prehled).
CREATE TABLE SKLAD_Kosik (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Produkt int NULL,
    ID_SklKarta int NULL,
    ID_Zakaznik int NULL,
    ID_Uzivatel int NULL,
    ID_Stav int NULL,
    Datum datetime NULL,
    Mnozstvi_Skladem float NULL,
    Mnozstvi_Pozadavek float NULL,
    Mnozstvi_Rezervace float NULL,
    Mnozstvi_Objednavka float NULL,
    IS_Deleted int NULL
)
GO

CREATE TABLE SKLAD_CIS_Kosik_Stavy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(100) NULL
)
GO

-- The movement of a document item (1 receipt, 2 issue) that the turnover reports sum.
ALTER TABLE DOKLADY_Polozky ADD ID_DruhPohybu int NULL
GO

-- The telephone exchange's lines and its call log, as the call reports (telefony_*) and the
-- employees' turnover (obrat_Zamestanci: answered incoming calls, ID_Smer 1 and id_Vyhodnoceni 1)
-- read them.
CREATE TABLE NETCOM_PhoneLines (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Line_Name nvarchar(100) NULL
)
GO

CREATE TABLE NETCOM_PhoneLines_Log (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Line int NULL,
    ID_User int NULL,
    ID_Kontakt int NULL,
    ID_Smer int NULL,
    id_Vyhodnoceni int NULL,
    CallerID nvarchar(50) NULL,
    RingStart datetime NULL,
    DialStart datetime NULL,
    CallStart datetime NULL,
    CallTimeSeconds int NULL,
    Poznamka nvarchar(500) NULL
)
GO
