-- 045 Banka: bank statements and their items, payment orders and their items, the firm's own bank
-- accounts, partners' bank accounts, and what the liability and receivable lists read from
-- documents (amounts in the foreign currency, payment state, payment approval) and their payments.

-- The firm's own bank accounts (Core Setting.SettingForBankaPokladnaUhrady, InterniUcty).
CREATE TABLE GLOBAL_BankovniUcty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Provozovna int NULL,
    ID_Stredisko int NULL,
    ID_Mena int NULL,
    Banka_Text nvarchar(100) NULL,
    CisloUctu_Predcisli nvarchar(10) NULL,
    CisloUctu_Text nvarchar(20) NULL,
    CisloUctu_KodBanky nvarchar(10) NULL,
    CisloUctu_System nvarchar(50) NULL,
    IBAN nvarchar(50) NULL,
    Swift nvarchar(20) NULL,
    BLZ nvarchar(20) NULL,
    VolbaTisku int NULL,
    Je_Hlavni int NULL,
    Je_Platny int NULL,
    Popis nvarchar(255) NULL
)
GO

-- A statement (Vypis.Save) and its items (Vypis.SavePolozka; FrmPlatba, which writes the symbols as
-- numbers).
CREATE TABLE BANKA_Vypisy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Soubor nvarchar(1500) NULL,
    CisloUctu nvarchar(50) NULL,
    NazevUctu nvarchar(50) NULL,
    IBAN nvarchar(30) NULL,
    Swift nvarchar(11) NULL,
    ID_Mena int NULL,
    Datum_Pocatek datetime NULL,
    Datum_Konec datetime NULL,
    Zustatek_Pocatek float NULL,
    Zustatek_Konec float NULL,
    Zustatek_Pocatek_Znak nvarchar(3) NULL,
    Zustatek_Konec_Znak nvarchar(3) NULL,
    Obrat_Debet float NULL,
    Obrat_Kredit float NULL,
    Pocet_Debet_Polozek int NULL,
    Pocet_Kredit_Polozek int NULL,
    Zustatek float NULL,
    Datum_Importu datetime NULL
)
GO

CREATE TABLE BANKA_Vypisy_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Vypis int NULL,
    ID_TypTransakce int NULL,
    ID_UcetniKod int NULL,
    ID_Mena int NULL,
    ID_TypUveru int NULL,
    ID_Avizo int NULL,
    ID_Kontakt int NULL,
    CisloUctu nvarchar(50) NULL,
    RefCisloPrikazu nvarchar(50) NULL,
    RefCisloiBanky nvarchar(50) NULL,
    Datum_Splatnost datetime NULL,
    Castka float NULL,
    PredCisloUctuProtistrany nvarchar(20) NULL,
    ZaklCisloUctuProtistrany nvarchar(50) NULL,
    ZaklCisloUctuProtistrany_Cislo float NULL,
    KodBankyProtistrany nvarchar(10) NULL,
    CisloUctuProtistrany nvarchar(50) NULL,
    KonstSymbol bigint NULL,
    VarSymbol bigint NULL,
    SpecSymbol bigint NULL,
    NazevPlatce nvarchar(100) NULL,
    ZpravaPrijemce_1 nvarchar(255) NULL,
    ZpravaPrijemce_2 nvarchar(255) NULL,
    ZpravaPrijemce_3 nvarchar(255) NULL,
    ZpravaPrijemce_4 nvarchar(255) NULL,
    NazevAdresaPlatce_1 nvarchar(255) NULL,
    NazevAdresaPlatce_2 nvarchar(255) NULL,
    NazevAdresaPlatce_3 nvarchar(255) NULL,
    NazevAdresaPlatce_4 nvarchar(255) NULL,
    NazevAdresaBankyPlatce_1 nvarchar(255) NULL,
    NazevAdresaBankyPlatce_2 nvarchar(255) NULL,
    NazevAdresaBankyPlatce_3 nvarchar(255) NULL,
    NazevAdresaBankyPlatce_4 nvarchar(255) NULL,
    DetailyPlatby_1 nvarchar(255) NULL,
    DetailyPlatby_2 nvarchar(255) NULL,
    DetailyPlatby_3 nvarchar(255) NULL,
    DetailyPlatby_4 nvarchar(255) NULL,
    PopisZarazeni nvarchar(255) NULL,
    Poplatky float NULL,
    PlatebniTitul nvarchar(50) NULL,
    Kurz float NULL,
    CastkaVeMenePlatby float NULL,
    CisloUveru nvarchar(50) NULL,
    CisloTD nvarchar(50) NULL,
    PocetDniTD int NULL,
    UrokovaSazba float NULL,
    IBAN nvarchar(30) NULL,
    IBANProtistrana nvarchar(30) NULL,
    Swift nvarchar(11) NULL,
    SwiftProtistrana nvarchar(11) NULL
)
GO

-- A payment order (PCLBankovniPrikazy.Create, FrmPrikaz's AX_Zamek signs it, FrmPrikaz marks it
-- exported) and its items, one a payment (CreateItem).
CREATE TABLE BANKA_Prikazy (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Datum datetime NULL,
    Datum_Splatnost datetime NULL,
    ID_Vytvoril int NULL,
    ID_Ucet int NULL,
    Ucet nvarchar(50) NULL,
    Banka nvarchar(100) NULL,
    Poznamka nvarchar(30) NULL,
    Podepsano int NULL,
    Podepsano_Datum datetime NULL,
    Podepsano_IDUzivatel int NULL,
    Export int NULL,
    Export_IDUzivatel int NULL,
    Export_Datum datetime NULL
)
GO

CREATE TABLE BANKA_Prikazy_Polozky (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Prikaz int NULL,
    ID_TypLokace int NULL,
    ID_Kontakt int NULL,
    ID_Doklad int NULL,
    Zdroj_Ucet_Predcisli nvarchar(10) NULL,
    Zdroj_Ucet_Cislo nvarchar(20) NULL,
    Zdroj_Ucet_KodBanky nvarchar(10) NULL,
    Cil_Ucet_Predcisli nvarchar(10) NULL,
    Cil_Ucet_Cislo nvarchar(20) NULL,
    Cil_Ucet_KodBanky nvarchar(10) NULL,
    Castka float NULL,
    ID_Mena int NULL,
    Mena nvarchar(10) NULL,
    VariabilniSymbol nvarchar(20) NULL,
    KonstantniSymbol nvarchar(20) NULL,
    SpecifickySymbol nvarchar(20) NULL,
    ZpravaPrijemci nvarchar(35) NULL,
    Poznamka nvarchar(35) NULL
)
GO

-- The order list (Synaptic_Banka_Prikazy): an order with its account's currency, its total,
-- who made it and whether it was exported.
CREATE VIEW std_BankovniPrikazy AS
SELECT P.ID, P.ID_Vytvoril, isnull(P.Podepsano,0) AS Podepsano, P.Datum, P.Banka, P.Ucet,
       Mena.Val_2 AS Mena,
       (SELECT isnull(sum(I.Castka),0) FROM BANKA_Prikazy_Polozky I WHERE I.ID_Prikaz=P.ID) AS Castka,
       LTRIM(isnull(U.Prijmeni,'') + ' ' + isnull(U.Jmeno,'')) AS Uzivatel,
       CASE WHEN isnull(P.Export,0)=1 THEN N'Ano' ELSE N'Ne' END AS Exported,
       P.Export_IDUzivatel, P.Poznamka
FROM BANKA_Prikazy P
LEFT OUTER JOIN GLOBAL_BankovniUcty B ON B.ID=P.ID_Ucet
LEFT OUTER JOIN a_Ciselnik Mena ON Mena.ID=B.ID_Mena
LEFT OUTER JOIN UZIVATELE U ON U.ID=P.ID_Vytvoril
GO

-- What the liability and receivable lists (Zavazky, frmDRListAccounting) and Core's
-- UniversalController read from a document: amounts with and without VAT in the home and the
-- foreign currency, due date, payment state (Je_Uhrazeno: 0 unpaid, 1 paid, 2 partly, 3 in a
-- payment order), payment approval (Podpis_LEVEL6), cancellation, credit note confirmation.
ALTER TABLE DOKLADY ADD
    Datum_Prijeti datetime NULL,
    Castka_Zaklad_Cizi float NULL,
    Castka_DPH float NULL,
    KonstantniSymbol nvarchar(20) NULL,
    Je_Uhrazeno int NULL,
    StornoDoklad int NULL DEFAULT 0,
    ID_Pohledavka int NULL,
    Podpis_LEVEL6 int NULL
GO

-- Documents set off (DOKLADY_Zapocty) and sold to a factor (DOKLADY_Factoring).
CREATE TABLE DOKLADY_Zapocty (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doklad int NULL
)
GO

CREATE TABLE DOKLADY_Factoring (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Doklad int NULL
)
GO

-- Centres linked to a centre (the lists' role filters).
CREATE TABLE PROVOZOVNY_PripojeneStrediska (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ID_Stredisko int NULL,
    ID_Stredisko_Pripojene int NULL
)
GO

-- A partner's other transport (the list of liabilities to pay shows it).
ALTER TABLE SYSTEM_Kontakty ADD Doprava_Ostatni int NULL
GO

-- Whether a neutral document (type 3) is a liability (0) or a receivable (1).
ALTER TABLE DOKLADY ADD ID_TypZavazku int NULL
GO
