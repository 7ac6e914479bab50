-- One plain print form for each print group that the print windows and print dialogs offer
-- (Core.Printing.UI.GetList_AvailableDocs, PrintDialog, PrintDialogModal), named as the document it
-- prints. Its report (the report engine stand-in's own form, stubs/CrystalDecisions) reads the
-- table or view that the window's ID or selection formula names; an ID selects that table's row. A
-- further table that the selection names follows as the report's next table, joined by its Link.

-- What 034 Tisk_VykazPrace selects ({Print_VykazPrace.Mesic}, .ID_User, .Rok): the user's work
-- sheet rows of the month.
CREATE VIEW Print_VykazPrace AS
SELECT *, ID_Zamestnanec AS ID_User FROM PRACOVNIVYKAZY_UkoloveListy
GO

-- 017's cash vouchers: the cash book of a user's till in a month (Tisk_Pokladna: .Rok, .Mesic and the
-- till's user, v_UZIVATELE_Jmeno) and the summary vouchers of a day or month (Tisk_SouhrneDoklady:
-- .Datum_ZeDne, .ID_Druh).
CREATE VIEW print_UCTO_Pokladna_HromadnaLikvidace AS
SELECT ID, ID_Druh, ID_Uzivatel, year(Datum) AS Rok, month(Datum) AS Mesic, Datum, Cislo, Ucel, Castka
FROM DOKLADY_PrijmoveDoklady
GO
CREATE VIEW print_UCTO_Pokladna AS
SELECT ID, ID_Druh, Datum AS Datum_ZeDne, Cislo, Ucel, Castka FROM DOKLADY_PrijmoveDoklady
GO

-- 009's acceptance protocol of a received invoice (Tisk_PrejimProtokol: .ID_Doklad, and the stock
-- card of the line's product in the warehouse, SKLAD_Karty.ID_Sklad): its acceptance lines.
CREATE VIEW Print_PrejimaciProtokol AS
SELECT ID, ID_Doklad, ID_Produkt, MJ_Fakturace, MJ_Dodano, MJ_Rozdil, MJ_Poskozeno FROM DOKLADY_Prejimka
GO

-- 008's stock card of a product group (Tisk_SkladovaKarta_Top: .ID_Sklad, .ID_Produkt the group):
-- the group's stock in a warehouse and the stock cards of its products (SKLAD_Produkty.ID_Parent).
CREATE VIEW Print_SK_LEVEL_1_Header AS
SELECT P.ID_Parent AS ID_Produkt, K.ID_Sklad, sum(K.MJ_FIFO) AS MJ_FIFO
FROM SKLAD_Karty K JOIN SKLAD_Produkty P ON P.ID = K.ID_Produkt GROUP BY P.ID_Parent, K.ID_Sklad
GO
CREATE VIEW Print_SK_LEVEL_1_Items AS
SELECT K.ID, P.ID_Parent AS ID_Produkt, K.ID_Sklad, P.ID AS ID_PodProdukt, P.Kod_Zbozi, K.MJ_FIFO
FROM SKLAD_Karty K JOIN SKLAD_Produkty P ON P.ID = K.ID_Produkt
GO

-- 045's statement items of the firm's account in a period (Tisk_Vypisy: .CisloUctu, .Datum_Splatnost).
CREATE VIEW Print_Bank_Vypisy_Polozky AS
SELECT ID, ID_Vypis, CisloUctu, Datum_Splatnost, Castka, VarSymbol, CisloUctuProtistrany, NazevPlatce
FROM BANKA_Vypisy_Polozky
GO

-- 021's internal document (Tisk_InterniDoklad: .ID) and its journal entries (_Polozky.ID_Doklad).
CREATE VIEW v_UCTO_LikvidaceDokladu AS
SELECT ID, Cislo_Dokladu, Datum, Castka, Poznamka FROM DOKLADY
GO
CREATE VIEW v_UCTO_LikvidaceDokladu_Polozky AS
SELECT ID, ID_Doklad, Datum, UCT_MD, UCT_DL, UCT_MD_Castka AS Castka, Text FROM UCTO_Denik
GO

INSERT INTO PRINT_Report (ID_Skupina, Nazev, SortIndex, Copies, Report)
SELECT Skupina, Nazev, 0, 1, CAST('<Report><Table Name="' + Tabulka + '" /></Report>' AS varbinary(max))
FROM (VALUES
    -- 052 issued documents, 046's defaults of a partner, 028 Tisk_Denik
    (1, N'Adresní štítek', 'DOKLADY'),
    (3, N'Faktura', 'DOKLADY'),
    (4, N'Dobropis', 'DOKLADY'),
    (11, N'Paragon', 'DOKLADY'),
    (81, N'Zálohová faktura', 'DOKLADY'),
    (301, N'Daňový doklad k přijaté záloze', 'DOKLADY_Zalohy_DPHDoklady'),
    (100060, N'Přehled vydaných dokladů', 'DOKLADY'),
    (100061, N'Přehled vydaných dokladů partnera', 'DOKLADY'),
    (1239921, N'Rozvozová pokladna', 'PRINT_Seznamy'),
    (2100, N'Příkaz k jízdě', 'PRINT_vazebni_tabulka'),
    -- stock notes (052, 009, 008, 032)
    (10, N'Výdejka', 'DOKLADY_Prijemky'),
    (700, N'Hromadná výdejka', 'DOKLADY_Prijemky'),
    (10552, N'Přehled výdejek', 'DOKLADY_Prijemky'),
    (701, N'Příjemka', 'DOKLADY_Prijemky'),
    (95, N'Přejímací protokol dodacích listů', 'DOKLADY'),
    (17, N'Protokol chyb', 'DOKLADY'),
    (600, N'Skladový převod', 'DOKLADY_Prevody'),
    (34, N'Výkaz práce', 'Print_VykazPrace'),
    (702, N'Přehled hodnoty skladových zásob', 'SKLAD_Sestavy_Inventarizace'),
    -- labels and product cards (008, 009, 016, 022, 032, 035, 053)
    (18, N'Skladový štítek', 'SKLAD_Produkty'),
    (202, N'Štítek příjmu', 'SKLAD_Produkty'),
    (26, N'Skladová karta', 'SKLAD_Karty'),
    (203, N'Štítek na zboží', 'SKLAD_Karty'),
    (704, N'Štítek na polici', 'SKLAD_Karty'),
    (503, N'Poziční štítek', 'SKLAD_CIS_Pozice'),
    (703, N'Štítek police', 'SKLAD_CIS_Pozice'),
    (80, N'Karta produktu', 'SKLAD_Produkty'),
    (82, N'Cenovka', 'SKLAD_Produkty'),
    -- orders (053, 016, 008)
    (90, N'Objednávka odběratele', 'OBJEDNAVKY'),
    (108, N'Expediční příkaz', 'OBJEDNAVKY'),
    (601, N'Předexpediční příkaz', 'OBJEDNAVKY'),
    (100071, N'Objednávka k dodavateli', 'OBJEDNAVKY'),
    (100072, N'Přehled objednávek u dodavatele', 'OBJEDNAVKY'),
    (1039921, N'Proforma dodací list', 'OBJEDNAVKY'),
    (53, N'Seznam objednávek', 'OBJEDNAVKY'),
    (54, N'Seznam objednávek partnera', 'OBJEDNAVKY'),
    (220, N'Objednávky k realizaci', 'OBJEDNAVKY'),
    (221, N'Objednávky k realizaci zákazníka', 'OBJEDNAVKY'),
    -- enquiries and offers (040, 036)
    (302, N'Poptávka u dodavatele', 'POPTAVKY'),
    (303, N'Poptávka odběratele', 'POPTAVKY'),
    (304, N'Nabídka dodavatele', 'NABIDKY'),
    (305, N'Nabídka odběrateli', 'NABIDKY'),
    -- cash (017, 052)
    (20, N'Příjmový pokladní doklad', 'DOKLADY_PrijmoveDoklady'),
    (6, N'Výdajový pokladní doklad', 'DOKLADY_PrijmoveDoklady'),
    (55, N'Souhrnný příjmový doklad', 'print_UCTO_Pokladna'),
    (56, N'Souhrnný výdajový doklad', 'print_UCTO_Pokladna'),
    (57, N'Souhrnný příjmový doklad za měsíc', 'print_UCTO_Pokladna'),
    (58, N'Souhrnný výdajový doklad za měsíc', 'print_UCTO_Pokladna'),
    -- transport (044, 052, 002)
    (2, N'Nákladový list', 'DOPRAVA_NakladoveListy'),
    (14, N'Seznam nákladových listů', 'DOPRAVA_NakladoveListy'),
    (150, N'Archy nákladových listů', 'DOPRAVA_NakladoveListy'),
    (40, N'Poštovní poukázka', 'DOPRAVA_NakladoveListy'),
    (1500, N'Zásilka dodavatele', 'ZASILKY_DODAVATEL'),
    -- bank, claims, set-offs (045, 042, 001)
    (30, N'Bankovní výpis', 'Print_Bank_Vypisy_Polozky'),
    (32, N'Příkaz k úhradě', 'BANKA_Prikazy'),
    (15562, N'Balík pohledávek', 'DOKLADY_Pohledavky_Baliky'),
    (22, N'Interní zápočet', 'DOKLADY'),
    (23, N'Zápočet', 'DOKLADY'),
    -- returns and complaints (027)
    (7, N'Reklamace', 'REKLAMACE'),
    (8, N'Zpětný list', 'VRACENKY'),
    (750, N'Soupis zpětných listů', 'VRACENKY_Soupisy'),
    -- accounting (028, 021, 039)
    (61, N'Výsledovka', 'UCTO_VYKAZ_Vysledovka'),
    (64, N'Inventarizace', 'UCTO_Inventarizace'),
    (71, N'Souhrnné hlášení', 'UCTO_DPH_VYKAZ_SouhrnneHlaseni'),
    (72, N'Daňové přiznání', 'UCTO_DPH_VYKAZ_DanovePriznani'),
    (73, N'Daňové doklady', 'UCTO_DPH_VYKAZ_DanoveDoklady'),
    (105, N'Hlavní účetní kniha', 'UCTO_VYKAZ_HlavniKniha'),
    (38, N'Likvidační protokol', 'MAJETEK_Likvidace'),
    -- partners (046)
    (101, N'Karta partnera', 'SYSTEM_Kontakty'),
    (2001, N'Přihlášení do e-shopu', 'PROVOZOVNY'),
    (2002, N'Nefakturované položky', 'SYSTEM_Kontakty'),
    -- inventories (061), wages (056)
    (29, N'Inventura', 'INVENTURA'),
    (1002, N'Inventura podle šablony', 'INVENTURA'),
    (49, N'Rozdíly inventury', 'INVENTURA'),
    (501, N'Přehled složek mzdy', 'MZDY_Navrhy_Polozky'),
    (502, N'Návrh mezd', 'MZDY_Navrhy')
) AS T (Skupina, Nazev, Tabulka)
GO
-- The default stock label of the items' label tools and the product card (Core Produkty.Print.
-- GetDefaultNastaveniSkladovyStitek, SET_ID 100018014): the stock-label form above.
INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) SELECT 100018014, CAST(ID AS nvarchar(20)) FROM PRINT_Report WHERE ID_Skupina=18
GO

-- Forms whose selection also names further tables: each joins by its Link, the printing user
-- (v_UZIVATELE_Jmeno of the internal document) by none.
INSERT INTO PRINT_Report (ID_Skupina, Nazev, SortIndex, Copies, Report)
SELECT Skupina, Nazev, 0, 1, CAST(Report AS varbinary(max))
FROM (VALUES
    (12, N'Přejímací protokol', '<Report><Table Name="Print_PrejimaciProtokol" /><Table Name="SKLAD_Karty" Link="{SKLAD_Karty.ID_Produkt} = {Print_PrejimaciProtokol.ID_Produkt}" /></Report>'),
    (25, N'Pokladní kniha', '<Report><Table Name="print_UCTO_Pokladna_HromadnaLikvidace" /><Table Name="v_UZIVATELE_Jmeno" Link="{v_UZIVATELE_Jmeno.ID} = {print_UCTO_Pokladna_HromadnaLikvidace.ID_Uzivatel}" /></Report>'),
    (28, N'Skladová karta skupiny', '<Report><Table Name="Print_SK_LEVEL_1_Header" /><Table Name="Print_SK_LEVEL_1_Items" Link="{Print_SK_LEVEL_1_Items.ID_Produkt} = {Print_SK_LEVEL_1_Header.ID_Produkt} and {Print_SK_LEVEL_1_Items.ID_Sklad} = {Print_SK_LEVEL_1_Header.ID_Sklad}" /></Report>'),
    (50, N'Interní doklad', '<Report><Table Name="v_UCTO_LikvidaceDokladu" /><Table Name="v_UCTO_LikvidaceDokladu_Polozky" Link="{v_UCTO_LikvidaceDokladu_Polozky.ID_Doklad} = {v_UCTO_LikvidaceDokladu.ID}" /><Table Name="v_UZIVATELE_Jmeno" /></Report>')
) AS T (Skupina, Nazev, Report)
GO
