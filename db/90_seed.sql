-- What the start needs: one company with its branch, centre 1 and warehouse 1, one user to log
-- in with, the code lists with a few items, and the settings rows the start reads. No licence.
-- Rows carry their own IDs because the code and 30_corelib.sql name them (centre 1, warehouse 1,
-- code list 19 ...).

-- Company (head office 1) and its branch 1, which uses the head office's address.
SET IDENTITY_INSERT GLOBAL_SidloFirmy ON
INSERT INTO GLOBAL_SidloFirmy (ID, ADR_Nazev, ADR_Ulice, ADR_Mesto, ADR_PSC, ADR_Okres, ADR_Kraj, ADR_Stat, ADR_IDStat, ADR_Telefon, ADR_Email, ADR_Www, ICO, DIC, PlatceDPH, SpisovaZnacka1)
VALUES (1, N'Vzorová firma s.r.o.', N'Dlouhá 12', N'Praha 1', N'110 00', N'Praha', N'Hlavní město Praha', N'Česká republika', 5, N'+420 222 000 111', N'info@vzorovafirma.cz', N'www.vzorovafirma.cz', N'12345678', N'CZ12345678', 1, N'C 12345 vedená u Městského soudu v Praze')
SET IDENTITY_INSERT GLOBAL_SidloFirmy OFF
GO
SET IDENTITY_INSERT PROVOZOVNY ON
INSERT INTO PROVOZOVNY (ID, NazevFirmy, ADR_JakoSidlo, Cislo, Nazev) VALUES (1, N'Vzorová firma s.r.o.', 1, N'01', N'Vzorová firma s.r.o.')
SET IDENTITY_INSERT PROVOZOVNY OFF
GO

-- Centre 1 and its main warehouse 1 (30_corelib.sql joins them in PROVOZOVNY_Strediska_Sklady).
SET IDENTITY_INSERT PROVOZOVNY_CIS_Strediska ON
INSERT INTO PROVOZOVNY_CIS_Strediska (ID, ID_Provozovna, Number, Nazev, ADR_JinaFirma) VALUES (1, 1, N'001', N'Centrála', 0)
SET IDENTITY_INSERT PROVOZOVNY_CIS_Strediska OFF
GO
SET IDENTITY_INSERT PROVOZOVNY_CIS_Sklady ON
INSERT INTO PROVOZOVNY_CIS_Sklady (ID, ID_Provozovna, ID_Stredisko, ID_Level, ID_Parent, Number, Name, Popis, NameEshop, Archivace, Locked, IsMainStock, EshopFictiveState, EshopFictiveStateShow)
VALUES (1, 1, 1, 1, NULL, N'01', N'Hlavní sklad', N'Hlavní sklad centrály', N'Hlavní sklad', 0, 0, 1, 0, 0)
SET IDENTITY_INSERT PROVOZOVNY_CIS_Sklady OFF
GO

-- User 1 with the account "admin", password "admin". 013 dlgLogin and 020 LoginFormV9 compare
-- Trim(Heslo) with the typed password as plain text, so it is stored as plain text.
-- Account 1 is the group "Správci" (a group is an account without a user).
SET IDENTITY_INSERT UZIVATELE ON
INSERT INTO UZIVATELE (ID, Jmeno, Prijmeni, Email, ID_Provereni, Archivace, set_ID_Stredisko, Je_Ridic, Je_Uzivatel, Je_Uzivatel_Aktivni, Je_Zamestnanec, Je_Zamestnanec_Aktivni, Is_Pokladna, SystemHidden)
VALUES (1, N'Admin', N'Správce', N'admin@vzorovafirma.cz', 0, 0, 1, 0, 1, 1, 1, 1, 0, 0)
SET IDENTITY_INSERT UZIVATELE OFF
GO
SET IDENTITY_INSERT UZIVATELE_Ucty ON
INSERT INTO UZIVATELE_Ucty (ID, ID_Uzivatel, ID_Skupina, Login, Heslo, Pin, Je_Supervisor, BlockedModules) VALUES (1, NULL, NULL, N'Správci', NULL, NULL, 1, N'')
INSERT INTO UZIVATELE_Ucty (ID, ID_Uzivatel, ID_Skupina, Login, Heslo, Pin, Je_Supervisor, BlockedModules) VALUES (2, 1, 1, N'admin', N'admin', 1234, 1, N'')
SET IDENTITY_INSERT UZIVATELE_Ucty OFF
GO

-- The user's one favourite menu item, which the start puts on the main window's favourites menu
-- (MainForm.Load_Favorites).
INSERT INTO GLOBAL_Nabidka_Favorites (ID_Uzivatel, Klic, Nazev, Skupina, SortIndex) VALUES (1, N'CISELNIKY', N'Číselníky', N'Systém', 1)
GO

-- Settings the start reads: main trading currency (SET_ID 8 = a_Ciselnik item 1, CZK) and the
-- currency's decimal digits (SET_ID 1990100193, read by IxlezaAppFramework.LogIn).
INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (8, N'1')
INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (1990100193, N'2')
GO

-- Code lists and a few items. The list numbers are the ones the code opens: 3 post codes,
-- 5 countries, 10 ways of dispatch, 19 currencies (Val_1 name, Val_2 ISO code, Val_3 format,
-- Val_4 symbol; 038 WorldRegions.Currency), 20 units.
SET IDENTITY_INSERT a_Ciselnik_Skupiny ON
INSERT INTO a_Ciselnik_Skupiny (ID, Nazev) VALUES (1, N'Obecné')
SET IDENTITY_INSERT a_Ciselnik_Skupiny OFF
GO
SET IDENTITY_INSERT a_Ciselnik_Seznam_Ciselniku ON
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, SkupinaID, Pole_1, Pole_2, Pole_3, Pole_4, Pole_5, Pole_1_Typ, Pole_2_Typ, Pole_3_Typ, Pole_4_Typ, Pole_5_Typ, Active_Count, Indiv_Razeni, Hledani)
VALUES (3, N'PSČ', 1, N'PSČ', N'Obec', N'Část obce', N'Okres', N'Kraj', 1, 1, 1, 1, 1, 8, 0, 1)
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, SkupinaID, Pole_1, Pole_2, Pole_1_Typ, Pole_2_Typ, Active_Count, Indiv_Razeni, Hledani)
VALUES (5, N'Státy', 1, N'Název', N'Kód', 1, 1, 8, 0, 1)
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, SkupinaID, Pole_1, Pole_1_Typ, Active_Count, Indiv_Razeni, Hledani)
VALUES (10, N'Způsob odeslání', 1, N'Název', 1, 8, 1, 0)
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, SkupinaID, Pole_1, Pole_2, Pole_3, Pole_4, Pole_1_Typ, Pole_2_Typ, Pole_3_Typ, Pole_4_Typ, Active_Count, Indiv_Razeni, Hledani)
VALUES (19, N'Měny', 1, N'Název', N'Kód', N'Formát', N'Symbol', 1, 1, 1, 1, 8, 0, 0)
INSERT INTO a_Ciselnik_Seznam_Ciselniku (ID, Nazev, SkupinaID, Pole_1, Pole_2, Pole_1_Typ, Pole_2_Typ, Active_Count, Indiv_Razeni, Hledani)
VALUES (20, N'Měrné jednotky', 1, N'Název', N'Zkratka', 1, 1, 8, 0, 0)
SET IDENTITY_INSERT a_Ciselnik_Seznam_Ciselniku OFF
GO
SET IDENTITY_INSERT a_Ciselnik ON
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Val_3, Val_4, Locked, SortIndex) VALUES (1, 19, N'Česká koruna', N'CZK', N'#,##0.00', N'Kč', 1, 0)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Val_3, Val_4, Locked, SortIndex) VALUES (2, 19, N'Euro', N'EUR', N'#,##0.00', N'€', 0, 1)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Locked, SortIndex) VALUES (3, 20, N'kus', N'ks', 0, 0)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Locked, SortIndex) VALUES (4, 20, N'kilogram', N'kg', 0, 1)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Locked, SortIndex) VALUES (5, 5, N'Česká republika', N'CZ', 0, 0)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Locked, SortIndex) VALUES (6, 5, N'Slovensko', N'SK', 0, 1)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Val_3, Val_4, Val_5, Locked, SortIndex) VALUES (7, 3, N'110 00', N'Praha', N'Praha 1', N'Praha', N'Hlavní město Praha', 0, 0)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Val_2, Val_3, Val_4, Val_5, Locked, SortIndex) VALUES (8, 3, N'602 00', N'Brno', N'Brno-střed', N'Brno-město', N'Jihomoravský kraj', 0, 1)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Locked, SortIndex) VALUES (9, 10, N'Osobní odběr', 0, 0)
INSERT INTO a_Ciselnik (ID, CiselnikID, Val_1, Locked, SortIndex) VALUES (10, 10, N'Česká pošta', 0, 1)
SET IDENTITY_INSERT a_Ciselnik OFF
GO

-- One transport service (Core Doprava.ListOfDopravniSluzby): the document editors (053 customer
-- order, 052 delivery note) and 044's carrier editor offer no empty item and read the one selected.
INSERT INTO DOPRAVA_CIS_SkupinyDoprav (NazevDopravy, Zakazat) VALUES (N'Osobní odběr', 0)
GO
