Namespace IO.Files.Enums
''' <summary>
''' Druh dokladu, ke kteremu jsou prilozeny soubory (FILES.AttachDocType). Hodnota -1 znamena
''' zadny druh.
''' </summary>
Public Enum AttachDocType
    ''' <summary>Zadny druh.</summary>
    Undefined = -1
    ''' <summary>Prilohy smernice; nahled (FORM_SMERNICE) i uprava (Smernice) ctou tytez prilohy.</summary>
    Smernice = 41
    FORM_SMERNICE = Smernice
    ''' <summary>Bez druhu, nebo vice druhu najednou.</summary>
    NotSet_or_Multiple = -1
    ''' <summary>Ukol spravce ukolu (PROJECT_Items), mimo projekt.</summary>
    NeprojektovyUkol = 2002
    ''' <summary>Udalost kalendare (PROJECT_Events).</summary>
    ProjectUdalost = 71
    ''' <summary>Prilohy (fotografie) karty zamestnance.</summary>
    Zamestnanec = 34
    ''' <summary>Dokumenty zamestnance (seznam souboru na jeho karte).</summary>
    ZamProc = 35
    ''' <summary>Prilohy nakladoveho listu (DOPRAVA_NakladoveListy); seznam listu pocita prilohy druhu 9.</summary>
    AttachDoc_Dokument_NakladovyList = 9
    ''' <summary>Prilohy a obrazky karty partnera (ImageViewPartner).</summary>
    Partner = 10
    ''' <summary>Obrazky osoby partnera (frmKartaOsoby).</summary>
    cnt_dctPartner_KartaOsoby = 11
    ''' <summary>Pokladni doklad (prijmovy i vydajovy; jejich seznamy ctou prilohy typu 7).</summary>
    Prijmovy_pokladní_dokald = 7
    PrijmovyDoklad = 7
    VydajovyPokladni_doklad = 7
    ''' <summary>Doklad (DOKLADY): zapocty, factoring a ostatni doklady.</summary>
    Dokument = 1
    Zapocet = 1
    Factoring = 1
    None = -1
    ''' <summary>Prilohy interniho dokladu (seznam internich dokladu cte prilohy typu 8).</summary>
    InterniDoklad = 8
    ''' <summary>Prilohy a poznamky smlouvy (SMLOUVY); seznam smluv pocita prilohy tohoto druhu.</summary>
    Smlouvy = 48
    Smlouva = Smlouvy
    ''' <summary>Prilohy karty majetku; seznam majetku pocita prilohy druhu 12.</summary>
    Majetek = 12
    ''' <summary>Prilohy obchodniho pripadu.</summary>
    ObchodniPripadFile = 51
    ''' <summary>Druh neurcen (karta majetku ho nastavi v Nacist).</summary>
    UNSPECIFIEDDOCTYPE = -1
    ''' <summary>Bez typu (navrhar 027).</summary>
    Unknown = 0
    Unknow = 0
    ''' <summary>Reklamace (REKLAMACE), zpetny list (VRACENKY) a jeho polozka.</summary>
    Reklamace = 27
    ZpetnyList = 28
    adt_Vraceny_polozka = 29
    ''' <summary>Prilohy a poznamky vydaneho dokladu (faktura, jeho editor 052), jako ostatni doklady.</summary>
    P_Prijmout = Dokument
    ''' <summary>Objednavka u dodavatele (053).</summary>
    IO_Suppliers = 30
    ''' <summary>Prilohy vydaneho dokladu v seznamu vydanych dokladu (052), tytez jako v jeho editoru.</summary>
    VydejkaDoDoklady = Dokument
    ''' <summary>Prilohy a poznamky vydejky (052 Vydejka).</summary>
    Vydejka = 60
    _07Vydejka = Vydejka
    ''' <summary>Obrazky a dokumenty karty produktu (SKLAD_Produkty), dokumenty skupiny, typy sluzeb (022).</summary>
    Produkt = 13
    Skupina = 14
    Typy_Sluzeb = 15
    ''' <summary>Prilohy prijateho dokladu (seznam prijatych dokladu 009), jako ostatni doklady.</summary>
    Doklady_Prijate = Dokument
    ' Jak je jmenuji okna prijatych dokladu (009).
    Doklady = Dokument
    FakturaPrijata = Dokument
    Doklad = Dokument
    Dodavatel = Dokument
    ''' <summary>Prilohy vydaneho dokladu v editorech zalohove faktury, dobropisu, paragonu, faktury za body a pohledavky (052).</summary>
    IssuedInvoice = Dokument
    _Default = Dokument
    _Neurceno = Undefined
    ''' <summary>Obrazek kategorie e-shopove struktury (022 SetEshopStructure).</summary>
    EshopKategorie = 150
End Enum
End Namespace
