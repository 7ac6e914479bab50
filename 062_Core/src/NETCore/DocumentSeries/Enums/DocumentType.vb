Namespace NETCore.DocumentSeries.Enums
''' <summary>
''' Druh dokladu, podle ktereho se vybira ciselna rada (DOKLADY_CiselneRady.DruhDokladu).
''' </summary>
Public Enum DocumentType
    NakladoveListDoprava = 800001
    Code_NakladovyListPokladnySkladovy = 800002
    Synaptic_Prevod = Core.[Shared].DocumentSeries.Enums.DocumentType.SD_Prevod
    Zapocet = Core.[Shared].DocumentSeries.Enums.DocumentType.doklad_Zapocet
    Factoring = Core.[Shared].DocumentSeries.Enums.DocumentType.Factoring
    ''' <summary>Zasilka dodavateli (002): rada reklamaci dodavatelum.</summary>
    Complaint_Supplier = Core.[Shared].DocumentSeries.Enums.DocumentType.Reklamace_Dodavatel
    ''' <summary>Interni doklad (InterniDoklad.Create).</summary>
    InterniDoklad = Core.[Shared].DocumentSeries.Enums.DocumentType.doklad_interni
    Smlouvy = Core.[Shared].DocumentSeries.Enums.DocumentType.Smlouva
    ''' <summary>Poptavka od zakaznika (cast Poptavky, Odberatele).</summary>
    Poptavka = Core.[Shared].DocumentSeries.Enums.DocumentType.PoptavkaOdberatele
    ''' <summary>Poptavka vydana dodavateli (cast Poptavky, Dodavatele).</summary>
    PoptavkaVydana = Core.[Shared].DocumentSeries.Enums.DocumentType.PoptavkaDodavateli
    ''' <summary>Pohledavka (doklad typu 6, ktery generator neplaticu sklada z faktur).</summary>
    Pohledavka = Core.[Shared].DocumentSeries.Enums.DocumentType.Pohledavka
    ''' <summary>Balik pohledavek (DOKLADY_Pohledavky_Baliky). Cislo je odhad: kod ho neukazuje.</summary>
    PohledavkyPB = 15562
    ' Majetek (039) a obchodni pripady (051): rady, jak je vede 038.
    Majetek = Core.[Shared].DocumentSeries.Enums.DocumentType.majetek
    MAJ_Majetek = Majetek
    MajetekFirma = Majetek
    ObchodniPripad = Core.[Shared].DocumentSeries.Enums.DocumentType.ObchodniPripad
    Pripad = ObchodniPripad
    ' Pokladni doklady (017): prijmove a vydajove.
    IncomeSaleDoc = Core.[Shared].DocumentSeries.Enums.DocumentType.doklad_PokladniPrijmovy
    IncomeSaleInvoice = Core.[Shared].DocumentSeries.Enums.DocumentType.doklad_PokladniPrijmovy
    D11_9 = Core.[Shared].DocumentSeries.Enums.DocumentType.doklad_PokladniVydajovy
    ''' <summary>Reklamace a zpetne listy (027).</summary>
    Reklamace = 270001
    ZpetnyList = 270002
    ''' <summary>Nabidky od dodavatelu a odberatelum (036).</summary>
    DodavatelskaNabidka = Core.[Shared].DocumentSeries.Enums.DocumentType.NabidkaDodavatele
    NABIDKY_ODBERATELUM = Core.[Shared].DocumentSeries.Enums.DocumentType.NabidkaOdberateli
    ''' <summary>Objednavky u dodavatelu (053).</summary>
    IO_Suppliers = 530001
    ''' <summary>Vydejka / dodaci list (052 Vydejka): docasne cislo noveho a konecne pri ulozeni.</summary>
    VydejkaDodaciList = Core.[Shared].DocumentSeries.Enums.DocumentType.SD_Vydejka
    Type_3000_VydejkaSkladova = Core.[Shared].DocumentSeries.Enums.DocumentType.SD_Vydejka
    ''' <summary>Paragon a pohledavka mimo system (052 Doklad_Paragon, Doklad_PohledavkaMimoIS), jak je vede 038.</summary>
    Paragon = Core.[Shared].DocumentSeries.Enums.DocumentType.VD_Paragon
    VydanyDoklad_PohledavkaMimoIS = Core.[Shared].DocumentSeries.Enums.DocumentType.Pohledavka
    VydanyDoklad_PohledavkaMimoIS_Zahranicni = Core.[Shared].DocumentSeries.Enums.DocumentType.Pohledavka
    ' Rady prijatych dokladu, jak je jmenuje precislovani (009 PrecislovaniDokladu): dodaci listy,
    ' zalohy a danove doklady (faktury, paragony a jejich opravy, tuzemske a zahranicni).
    Delivery = Core.[Shared].DocumentSeries.Enums.DocumentType.PD_DodaciList
    Advance = Core.[Shared].DocumentSeries.Enums.DocumentType.PD_ZalohovaFaktura
    AdvanceInvoice = Core.[Shared].DocumentSeries.Enums.DocumentType.PD_Faktura
    AdvanceInvoiceRec = Core.[Shared].DocumentSeries.Enums.DocumentType.PD_Faktura_Zahranicni
    AdvanceForm = Core.[Shared].DocumentSeries.Enums.DocumentType.PD_Paragon
    AdvanceFormRec = Core.[Shared].DocumentSeries.Enums.DocumentType.PD_Paragon_Zahranicni
    TAInvoiceCorrection = Core.[Shared].DocumentSeries.Enums.DocumentType.PD_Dobropis
    TAFormCorrection = Core.[Shared].DocumentSeries.Enums.DocumentType.PD_Dobropis_Zahranicni
End Enum
End Namespace
