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
-- the basket states; the columns are those of 016's basket list (AX_Manager_Kosik_Prehled), and
-- the rate of a row in a foreign currency, its total and VAT in that currency and whether it was
-- saved, as 016's row editors (Frm_Akce, FrmAkceSluzba) read and save them.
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
    IS_Deleted int NULL,
    Kurz float NULL,
    Cena_Celkem_Cizi float NULL,
    Cena_MJ_DPH_Cizi float NULL,
    Cena_Celkem_DPH_Cizi float NULL,
    Saved int NULL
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

-- The customer order's item that an issued item comes from (038 Vydejka writes it) and whether it
-- was sold at an action price, as the sales and issues reports show them.
ALTER TABLE DOKLADY_Polozky ADD ID_Objednavka_Polozka int NULL, ActionPrice int NULL
GO

-- The telephone exchange's lines and its call log, as the call reports (telefony_*) and the
-- employees' turnover (obrat_Zamestanci: answered incoming calls, ID_Smer 1 and id_Vyhodnoceni 1)
-- read them; the call overview (telefony_PrehledHovoru) shows how long an incoming call rang or an
-- outgoing one was dialled (RingTimeSeconds, DialTimeSeconds) before it was answered.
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
    RingTimeSeconds int NULL,
    DialTimeSeconds int NULL,
    Poznamka nvarchar(500) NULL
)
GO

-- How many operators were logged in to the call centre's group and lines, logged over time
-- (telefony_PrihlaseniOperatori).
CREATE TABLE NETCOM_PrihlaseniUzivatele_Log (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Datum datetime NULL,
    PocetVeSkupine int NULL,
    PocetNaLince int NULL
)
GO

-- The turnover charts (Synaptic_Grafy on G_ObratyFirem, G_ObratyOsob): a chart first writes its
-- period into the one row of GRAFY_TempDate (UPDATE without WHERE), then sums a trend view of the
-- documents of that period: the companies' turnover by region as the customers' turnover report
-- counts it (odberatele_Obraty_Vyvoj: documents ID_Typ 2, not cancelled), the employees' turnover
-- as obrat_Zamestanci counts it (issued items by seller, kinds of issue counted in statistics).
CREATE TABLE GRAFY_TempDate (
    ID int IDENTITY(1,1) PRIMARY KEY,
    DatumOd datetime NULL,
    DatumDo datetime NULL
)
GO

INSERT INTO GRAFY_TempDate (DatumOd, DatumDo) VALUES (NULL, NULL)
GO

CREATE VIEW statist_GRAPH_PrehledObratuFirem_Trend AS
SELECT DATEPART(wk, P.Datum) AS Tyden, month(P.Datum) AS Mesic, year(P.Datum) AS Rok, K.Kraj AS Adresa_Kraj,
       sum(Pol.Cena_Celkem_PoSleve) AS Obrat
FROM DOKLADY_Prijemky P JOIN GRAFY_TempDate T ON P.Datum >= T.DatumOd AND P.Datum <= T.DatumDo
     JOIN DOKLADY_Polozky Pol ON Pol.ID_Prijemka = P.ID
     LEFT JOIN SYSTEM_KONTAKTY K ON K.ID = P.ID_Dodavatel
WHERE P.ID_Typ = 2 AND isnull(P.Je_Storno, 0) = 0
GROUP BY DATEPART(wk, P.Datum), month(P.Datum), year(P.Datum), P.ID_Dodavatel, K.Kraj
GO

CREATE VIEW statist_GRAPH_PrehledObratuOsob_Trend AS
SELECT DATEPART(wk, P.Datum) AS Tyden, month(P.Datum) AS Mesic, year(P.Datum) AS Rok, U.Uzivatel,
       sum(Pol.Cena_Celkem_PoSleve) AS Obrat
FROM DOKLADY_Prijemky P JOIN GRAFY_TempDate T ON P.Datum >= T.DatumOd AND P.Datum <= T.DatumDo
     JOIN DOKLADY_Polozky Pol ON Pol.ID_Prijemka = P.ID
     JOIN DOKLADY_CIS_Druh_Vydeje D ON D.ID = P.ID_DruhVydeje
     LEFT JOIN std_Uzivatele U ON U.ID = Pol.ID_Prodejce
WHERE Pol.ID_DruhPohybu = 2 AND isnull(P.Je_Storno, 0) = 0 AND D.Statistiky = 1
GROUP BY DATEPART(wk, P.Datum), month(P.Datum), year(P.Datum), Pol.ID_Prodejce, U.Uzivatel
GO

-- Stored reports of TestLayout: the part of the query after FROM (qry), the columns' order and
-- visibility ("Key=n;..."), which cards the context menu links to (Ext_*), and per column its
-- caption, format, alignment, colours (ARGB), editor (Editor_Type 0 text, 1 combo, 2 number,
-- 3 date) writing back to Editor_Table.Editor_TableField of the row whose ID is in
-- Editor_IndexField, and its summary.
CREATE TABLE SESTAVY (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Nazev nvarchar(255) NULL,
    SortIndex int NULL,
    qry nvarchar(max) NULL,
    Cols_Index nvarchar(max) NULL,
    Cols_Visible nvarchar(max) NULL,
    Ext_SkladKarta int NULL,
    Ext_ProdKarta int NULL,
    Ext_AdresKarta int NULL,
    Ext_Prijemka int NULL,
    Ext_Vydejka int NULL,
    Ext_PrijDoklad int NULL,
    Ext_VydDoklad int NULL
)
GO

CREATE TABLE SESTAVY_Sloupce (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Sestava int NULL,
    ID_Sloupec nvarchar(100) NULL,
    Nazev nvarchar(255) NULL,
    Format nvarchar(50) NULL,
    Align int NULL,
    Color_1 int NULL,
    Color_2 int NULL,
    Editor int NULL,
    Editor_Type int NULL,
    Editor_IndexField nvarchar(100) NULL,
    Editor_Table nvarchar(100) NULL,
    Editor_TableField nvarchar(100) NULL,
    Summary int NULL,
    Summary_Type int NULL,
    Summary_Align int NULL,
    Summary_Format nvarchar(50) NULL,
    Summary_Color_1 int NULL,
    Summary_Color_2 int NULL
)
GO
