Namespace NETCore.Doklady.Vydane.Enums

    ''' <summary>Druhy dokladů (DOKLADY.ID_DruhDokladu); názvy, jimiž je volající části uvádějí, čísla jako Core.Shared Doklady.Enums.Druhy.</summary>
    Public Enum Druhy
        Nedefinovan = -1
        ''' <summary>Ani faktura, ani paragon (046 frmSetFakturace bez volby).</summary>
        Neznamy = 0
        FA = Faktura
        PP = Paragon
        Faktura = 1
        Faktury = 1
        FAV = 1
        FS = 1
        FV = 1
        FakturaVystavena = 1
        Faktura_vydana = 1
        Faktura_prijata = 1
        Paragon = 6
        Vydany_paragon = 6
        DOB = 8
        DobropisFA = 8
        DobropisOdberatel = 8
        DobropisVydanyDobropis = 8
        Dobropis_fa_vydana = 8
        FakturaKreditni = 8
        OpravnyDoklad = 8
        Prijata_dobropisovaci_faktura = 8
        DodaciList = 15
        Dodaci_list = 15
        DodaciListPrijaty = 15
        EDI = 20
        EDI2015GALLENEX = DodaciList
        ''' <summary>Druhy dokladu, ktere cte ucetnictvi (028, nastroje preuctovani); Factoring jako v 038.</summary>
        PrijateDoklady = 3
        PrijataPlatba = 4
        ApplikacniList = 5
        Factoring = 15559
        dobropisc = 8
        ' Dobropisy, jak je jmenuje 027.
        Dobropisovy = 8
        Dobropis_Vydany = 8
        Prijata_faktura = 1
        ''' <summary>Pokladni doklad (uctenka, tistena i na fiskalni pokladne) je paragon.</summary>
        Pokladni_doklad = Paragon
        Pokladni = Paragon
        Dobropis = DOB
        DobropisFaktury = DOB
        Dobropisni_Faktura = DOB
        ''' <summary>Hodnotovy dodaci list od dodavatele (053 uzavreni objednavek).</summary>
        DlHodnoty = DodaciList
        ''' <summary>Paragon jako pokladni doklad (hradi se pokladnim dokladem).</summary>
        PokladniDoklad = 6
        ''' <summary>Opravny doklad (korekce).</summary>
        Korekce = 8
        ''' <summary>Bezna faktura a zalohova faktura, jak je vystavuje automaticka fakturace vydejek.</summary>
        Klasicka = 1
        Zalohova = 2
        FakturaZalohova = 2
        ' Druhy, jak je vystavuje rucni fakturace vydejek (052 FrmFakturace).
        VydanaFaktura = 1
        DobropisPrijmovy = 6
        DobropisVydajovy = 8
        ''' <summary>Doklad bez druhu (052 hromadny tisk H_Tisk_Doklady) a nabidka, jak je tiskne hromadny tisk.</summary>
        NeniDefinovano = Nedefinovan
        Nabidky = 50
        ''' <summary>Faktura za body bonusoveho programu (052 frmAddDoklad, Doklad_Faktura_Za_Body).</summary>
        FakturaZaBody = 51
        ''' <summary>Zadny druh (seznam dodacich listu 009).</summary>
        Nedefinovano = Nedefinovan
        ' Druhy, jak je jmenuji okna prijatych dokladu (009 PCLDoklady, frmAddDoklad).
        FakturaBezneUhrazena = Faktura
        FakturaBezneXDenSplatnost = Faktura
        FakturaDobropis = DOB
        ZalohovaFaktura = FakturaZalohova
        dokladDodaciList = DodaciList
        Zadny = Nedefinovan
        ' Prijate doklady, jak je jmenuji okna a importy prijatych dokladu (009); FakturaOstatni je ostatni prijata faktura.
        FP = Faktura
        FaPrijata = Faktura
        FakturaPrijata = Faktura
        PrijataFaktura = Faktura
        FakturaOstatni = 170
        DZ = FakturaZalohova
        Uvazek = DodaciList
        VydejkaZboziDoCK = DodaciList
        VydejkaInterni = Nedefinovan
        ''' <summary>Druh, ktery PCLDoklady.Add (052) dava volbe Faktura za body dialogu frmAddDoklad.</summary>
        Pohledavka_Mimo_IS = FakturaZaBody
        ''' <summary>Zalohu zaklada pruvodce novym prijatym dokladem (009 AddDokladWizard) pod timto jmenem.</summary>
        Vystavena = FakturaZalohova
        ''' <summary>Druhy prijemek, podle nichz titulkuje okno prejimky (009 FrmPrejimka); zadny radek
        ''' DOKLADY_CIS_Druhy je zde nema, okno pak ma obecny titulek.</summary>
        PrijemkaKeZpracovani = 171
        PrijemZeZahranici = 172
        PrijemzObjednavky = 173
        Prejimka = 174
    End Enum

    ''' <summary>Typy dokladů (DOKLADY.ID_TypDokladu): přijaté 1, vydané 2.</summary>
    Public Enum Typy
        FVP = 1
        FAV = 2
        FVZ = 2
        _VF_FA = 2
        Prijate = 1
        Vydane = 2
        Dobropisy = 2
        ''' <summary>Maloobchodni prodejka (paragon) je vydany doklad.</summary>
        Maloobchodni_prodejka = Vydane
        ' Jak je jmenuji okna prijatych dokladu (009).
        DodaciListy = Prijate
    End Enum

    ''' <summary>Vychozi tiskopisy vydanych dokladu (NETCore.Documents.Settings.Printing.IDBaseReport).</summary>
    ''' <summary>Typ ceny dokladu (DOKLADY.TypCeny, DOKLADY.ID_TypCeny): ceny s dani, bez dane, nebo zadane rucne.</summary>
    Public Enum TypCeny
        sDani = 0
        bezDani = 1
        Manual = 2
        S_DPH = sDani
        Bez_DPH = bezDani
        S_Dani = sDani
        Bez_Dane = bezDani
        SDPH = sDani
        BezDPH = bezDani
        ''' <summary>Ceny faktury z vydejek: nakupni (bezne) nebo vlastni (rucne zadane).</summary>
        NakupniCeny = 0
        VlastniCeny = 2
        ''' <summary>Zahranicni vydejka: ceny v cizi mene, nebo bez DPH (052 hromadny tisk).</summary>
        Mena = 50
        Ceny_Bez_DPH = bezDani
    End Enum

    Public Enum VychoziTiskopisy
        AB_DodaciList = 1
        ''' <summary>Tiskopisy faktury (052 Tisk_Faktura): obecny, bez DPH, s DPH, pro ucetni, a dodaci list.</summary>
        tiskDodaciList = AB_DodaciList
        tiskFaktura = 2
        tiskFakturaBezDPH = 3
        tiskFakturaSDPH = 4
        tiskFakturaProUcetni = 5
        Tisk_Zpětného_listu_Rekl = 27
        ''' <summary>Vydejka (dodaci list) a vydejka v cizi mene (052 Tisk_Vydejka).</summary>
        VydejkaDodaciList = 28
        VydejkaAN = 29
        VYDEJKA_2005 = 28
        ZAHRANI_VYDEJKA_2005 = 29
            ''' <summary>Tiskopisy automaticke fakturace (faktura, faktura s cenami, zalohova, soupisky).</summary>
        FakturaVydana = 30
        DokladVydejFaktura = 30
        FakturaVydana_Scenami = 31
        ZalohovaFakturaVydana = 32
        Fanout = 33
        FanoutZF = 34
        ''' <summary>Tiskopisy hromadneho tisku dokladu (052 H_Tisk_Doklady).</summary>
        Faktura = tiskFaktura
        FakturaZahraniční = 50
        NabidkaNaSluzby = 51
        Vydejka = VydejkaDodaciList
        VydejkaZahranicni = VydejkaAN
        VydejkaBezDPH = 52
        ''' <summary>Tiskopisy paragonu, zalohove faktury a dobropisu (052 Tisk_Paragon, Tisk_FakturaZalohova, Tisk_Dobropis).</summary>
        Vydej_Paragon = 120
        VydejProUcet_Paragon = 121
        Vydej_ZalohovaFaktura = ZalohovaFakturaVydana
        Vydej_ZalohovaFakturaEN = 122
        Vydej_ZalohovaFaktura_Ucetnictvi = 123
        VP_Adobropis = 124
        VP_Adobropis_Zahranicni_bezDPH = 125
        VP_Adobropis_Zahranicni = 126
        VP_Faktura = tiskFakturaProUcetni
    End Enum

    ''' <summary>Ceny dokladu (DOKLADY.TypCeny): s dani nebo bez dane.</summary>
    ''' <summary>Typy položek dokladů (DOKLADY_Polozky.ID_Typ, DOKLADY_Polozky_Typy).</summary>
    Public Enum TypPolozky
        Zbozi = 1
        ''' <summary>Typy polozek, jak je ciselne bere Core.Shared Doklady.Enums.TypPolozky; textova polozka je typ 7.</summary>
        PolozkaZbozi = Zbozi
        Dobropis_zbozi = Zbozi
        Sluzba = 2
        Text = 7
        Typ7 = 7
        Sleva = 15
        Zaloha = 21
        Korekce = 999
        ''' <summary>Bonusova polozka (body bonusoveho programu); ctlPolozkyDokladu ji otevira cislem 600.</summary>
        Bonus = 600
        ''' <summary>Cenove rady polozky, podle nichz ctlCeny omezuje upravu ceny; do DOKLADY_Polozky se neukladaji.</summary>
        Velkoobchod = 1001
        Maloobchod = 1002
        Pokladni = 1003
        ''' <summary>Textova polozka importu EDI (023 ImportEDI, jako Text v EDIAutomater).</summary>
        Polozka = Text
        ''' <summary>Nefakturovana polozka dodavatele (EDI automat 023).</summary>
        noninvoiced_item = 110
        ''' <summary>Bezna polozka zbozi vydejky (052 Add_Polozka_Zbozi ji zapisuje do ID_Typ a ctlPolozkyVydejky ji otevira jako zbozi).</summary>
        Bezny = Zbozi
        ''' <summary>Cenova rada textove polozky vydejky (052 Add_Polozka_text); do DOKLADY_Polozky se neuklada.</summary>
        Vydejka = 60
        ''' <summary>Polozka vydejky prevzata z objednavky; edituje se jako zbozi.</summary>
        PolozkaObjednavky = 61
        ''' <summary>Polozka zbozi objednavky odberatele (053 Add_Polozka, ctlCeny); katalogova polozka bez skladove karty.</summary>
        Produkt = Zbozi
        Material = Zbozi
        Katalogovy = 130
        ''' <summary>Katalogova polozka (zbozi), jak ji bere realizace objednavek (053).</summary>
        katPolozka = Zbozi
    End Enum

    ''' <summary>Smer pohybu polozky dokladu (DOKLADY_Polozky.ID_DruhPohybu): prijem 1 (zaloha), vydej 2.</summary>
    Public Enum TypPohybu
        Prijem = 1
        Vydej = 2
    End Enum

    ''' <summary>Druh noveho prijateho dokladu, ktery zaklada cast Prijem (009, PCLDoklady.Add, frmAddDoklad):
    ''' faktura (beznou uhradou), dodaci list nebo zalohova faktura; cisla jako Core.Shared Druhy.</summary>
    Public Enum TypyPrijatychFaktur
        Fakura = 1
        FAKTURA = 1
        bezneUhrazena = 1
        DodaciList = 15
        DODACI_LIST = 15
        Zaloha = 14
    End Enum

End Namespace
