Namespace NETCore.Doklady.Prijate.Enums

    ''' <summary>Druhy přijatých dokladů (DOKLADY.ID_DruhDokladu), čísla jako Core.Shared Doklady.Enums.Druhy.</summary>
    Public Enum Druhy
        Nedefinovan = -1
        Faktura = 1
        Faktura_prijata = 1
        Dobropis_fa_prijata = 8
        OpravnyDanovyDoklad = 8
        Prijata_faktura = 1
            ''' <summary>Vydejka (DOKLADY_Prijemky.ID_Typ, Warehouse.Enums.DruhPohybu.Vydejka).</summary>
        Vydejka = 2
    End Enum

    ''' <summary>Jak seznam prijatych dokladu ukazuje polozky (027 Add_Polozka).</summary>
    Public Enum TypZobrazeniPolozek
        Vse = 0
        Zbozi = 1
        PolozkaSkladova = Zbozi
        ' Jak je jmenuji importy dokladu od dodavatelu (023): nakupni polozky (zbozi).
        Nakup = Zbozi
        Polozkove = Zbozi
        jen_x = Zbozi
        Nakupni = Zbozi
        Jednoduche = Zbozi
        Cena_s_DPH = Zbozi
        MnozstvoveZmeny_CenaPoJednotkach = Zbozi
        Skupiny = Zbozi
        NotDefined = Vse
            ' Jak je jmenuje EDI automat a import EDI (023).
        Multi = Zbozi
        JednoZobrazeni = Zbozi
        Zbozi_Sklad = Zbozi
        Zbozi_Materialy = Zbozi
        ' Jak je jmenuji seznamy prijatych dokladu a dodacich listu (009) pri kopii do vydaneho dokladu.
        Prijemka_na_sklad = Zbozi
        NovaPolozka = Zbozi
        ' Okna prijatych dokladu (009): polozky faktury a zalohy (DOKLADY_Polozky.ID_Doklad) a
        ' polozky dodaciho listu (ID_DodaciList).
        Doklady = 170
        Faktury = Doklady
        Polozky = Doklady
        Detail = Doklady
        VYSKLADNENE = Doklady
        Normal = Doklady
        Prijemky = Doklady
        Zaloha = Doklady
        Zalohy = Doklady
        PrijemSledovaniNaSklade = Doklady
        zpDodaciList = Doklady
        DodaciListy = 171
        PouzeSkladove = DodaciListy
        Prijmuto = DodaciListy
        zpDoklad = DodaciListy
    ' Jak je jmenuji okna prijatych dokladu (009).
    Doklad = Doklady
    DodaciList = DodaciListy
    Dodaci_List = DodaciListy
    Prejimka = DodaciListy
    Cizi_Polozky_Dokladu = Doklady
    VsechnyZaDoklad = Doklady
    VsechnyZaDodaciList = DodaciListy
    TUZEMSKE = Doklady
    ZAHRANICNI = Doklady
    Brutto = Doklady
    Standard = Doklady
    S_polozkami = Doklady
    SkupinyAPolozky = Doklady
    NeaplikovatMarzi = Doklady
    ' Jak je jmenuje editor polozky zbozi prijateho dokladu (009 Polozka_Zbozi).
    Knihy = Doklady
    ' Jak je jmenuji pruvodce novym dokladem, okno prejimky a kontrola prijmu (009): polozky
    ' faktury (ID_Doklad), polozky dodaciho listu (ID_DodaciList).
    produktova = Doklady
    Standartni = Doklady
    KeDnesnimuPrijmu = Doklady
    PrimoProDodaciList = DodaciListy
    Mnozstvi_MJ_Cena_MJ_Cena_Celkem = Vse
    ' Jak je jmenuji editory ostatnich polozek prijatych dokladu (009 Polozka_Sluzba, Polozka_Ostatni,
    ' Polozka_Sleva, Polozka_Zaloha, Polozka_Korekce): polozky dokladu (ID_Doklad), dodaciho listu
    ' (ID_DodaciList), vychozi hodnota pred konstruktorem.
    Zavazky = Doklady
    Vydane_faktury = Doklady
    Prijemka = Doklady
    Prijaty_doklad = Doklady
    DokladFaktura = Doklady
    Prijem = DodaciListy
    Vydane_sklad = DodaciListy
    dlPrijate = DodaciListy
    Vychozi = Vse
    CeleCeny = Vse
    TypIS = Vse
    ' Jak je jmenuji editory polozek majetku, spotreby, ceniny, priplatku AST a zbozi se seriovymi
    ' cisly (009): polozky faktury (ID_Doklad), polozky dodaciho listu (ID_DodaciList), vychozi hodnota.
    PodleFaktur = Doklady
    Faktura = Doklady
    DokladPrijate = Doklady
    PrijatePoDokladech = Doklady
    PodleDodacichListu = DodaciListy
    DodaciListPrijate = DodaciListy
    PrijatePoDL = DodaciListy
    Standardni = Doklady
    ZobrazitCizimena = Doklady
    Reklamace = Doklady
    Katalog = Doklady
End Enum

    ''' <summary>Typ polozky prijateho dokladu (DOKLADY_Polozky.ID_Typ), jak ho zapisuje editor priplatku AST (009):
    ''' polozka s produktem bez nakladu, jako Core.Shared Doklady.Enums.TypPolozky.ASTZaloha_Prijem.</summary>
    Public Enum TypPolozky
        NormalniBezNakladu = Global.Core.Shared.Doklady.Enums.TypPolozky.ASTZaloha_Prijem
    End Enum

    ''' <summary>Typ polozky spotreby (DOKLADY_Polozky.ID_Typ, 009 Polozka_Spotreba), jako Core.Shared Doklady.Enums.TypPolozky.Spotreba.</summary>
    Public Enum ePolozkaPrijatePohybu
        Slozka_Sluzby = Global.Core.Shared.Doklady.Enums.TypPolozky.Spotreba
    End Enum

    ''' <summary>Druh pohybu polozky (DOKLADY_Polozky.ID_DruhPohybu): spotreba ze skladu je vydej; tim se polozka
    ''' spotreby (typ 4) lisi od zalohy, kterou Polozka_Zaloha zapisuje tez s typem 4 a s prijmem.</summary>
    Public Enum eDruhPohybuZbozi
        Prijem = Global.Core.NETCore.Warehouse.Enums.DruhPohybu.Prijem
        SkladovaSpotreba = Global.Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej
    End Enum

    ''' <summary>Hodnoty polozky zbozi, jak je zapisuje editor zbozi se seriovymi cisly (009 Polozka_ZboziSN):
    ''' druh pohybu (ID_DruhPohybu), typ (ID_Typ) a prijem na sklad (PrijmoutNaSklad).</summary>
    Public Enum DruhPohybuResource
        Prijem = Global.Core.NETCore.Warehouse.Enums.DruhPohybu.Prijem
    End Enum

    Public Enum TypZbozi
        Zbozi = Global.Core.Shared.Doklady.Enums.TypPolozky.Zbozi
    End Enum

    Public Enum PrijmoutNaSklad
        Neprijato = 0
    End Enum

    ''' <summary>Jak se prijaty doklad otevre (PCLDoklady.Open): normalne, nebo se v okne dodaciho
    ''' listu hned spusti import polozek z objednavek, ze souboru nebo carovych kodu.</summary>
    Public Enum OpenType
        Nedefinovano = -1
        Normal = 0
        FormDefault = 0
        BeginImport_Objednavky = 1
        BeginImport_XML = 2
        BeginImport_CarKod = 3
        ' Jak je jmenuje novy prijaty doklad (009 frmAddDoklad): import polozek ze souboru, z objednavek.
        ItemsImport = BeginImport_XML
        ItemsFromOrdersImport = BeginImport_Objednavky
        ' Jak je jmenuje pruvodce novym prijatym dokladem (009 AddDokladWizard): ze souboru, z objednavek, carove kody.
        FromFile = BeginImport_XML
        FromObjednavka = BeginImport_Objednavky
        FromSklad = BeginImport_CarKod
    End Enum

End Namespace
