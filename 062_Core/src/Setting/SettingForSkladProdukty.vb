Namespace Setting
''' <summary>
''' Nastaveni skladu a produktu. Vlastnosti drzi Core.Shared.Setting.SettingForSkladProdukty (038);
''' tato trida je dedi a pridava typ umisteni a uroven pozic skladu a primarniho dodavatele.
''' </summary>
Public Class SettingForSkladProdukty
    Inherits Core.[Shared].Setting.SettingForSkladProdukty

    ''' <summary>Typ umisteni ve skladu; cisla 038 (_NA, Zakladni, Zjednodusene) zustavaji.</summary>
    Public Shadows Enum TypyUmisteniVeSkladu
        _NA = -1
        NEDEFINOVANO = -1
        Zakladni = 0
        RozvrzeniUmisteni = 1
        Zjednodusene = 2
        SekceRadaRegal_Oddil_PolicePatro = 3
        JmenoPozice = 4
        Radky_Jednosloupcove = 5
        positionsFromCustomCreation = 6
        ''' <summary>Jmena seznamu skladovych karet (008): jednoducha pozice karty, rozsirene pozice.</summary>
        Jednoducha_pozice = Zjednodusene
        Rozsirena_pozice_2 = Zakladni
        ''' <summary>Jednoducha pozice karty se zonami: karta nese text pozice z panelu umisteni (008).</summary>
        JednoduchoSeZonami = 101
        ''' <summary>Seznam skupin (008): pozice skupin textem (Skupiny), rozsirene pozice skupin (Roztirene), dynamicke pozice (Dynamicke).</summary>
        Skupiny = 102
        Roztirene = 103
        Dynamicke = 104
        Dynamicky = Dynamicke
        ' Jak je jmenuji okna prijatych dokladu (009).
        Pattern = Zakladni
        Extended = Roztirene
        Dynamic = Dynamicke
        PodleSkladoveKarty = Zakladni
        VolneZadani = JmenoPozice
        ' Jak je jmenuje pozice polozky kontaktniho centra (016 ctlPosition).
        FasrProNaskladneni_1 = RozvrzeniUmisteni
        ProsteUmisteniVRegulich_3 = SekceRadaRegal_Oddil_PolicePatro
        JenSkupiny_4 = JmenoPozice
    End Enum

    ''' <summary>Pozice patri kartam (WHCard), nebo skupinam zbozi (WHGroup).</summary>
    Public Enum WHLocationLevel
        WHCard = 1
        WHGroup = 2
        Card = WHCard
        Group = WHGroup
        Karta = WHCard
        ''' <summary>Jednoduche umisteni s krizenim: skladova karta panel umisteni skryje (008).</summary>
        Jednoduche_Umisteni_SKrizenim = 101
        ''' <summary>Pozice patri skupinam zbozi (008 seznam a karta skupin), jako WHGroup.</summary>
        Product = WHGroup
        ProductLine = WHGroup
        ' Jak je jmenuji okna prijatych dokladu (009).
        SkladoveKarty = WHCard
        SkladoveSkupiny = WHGroup
        Conditions = WHGroup
        ' Jak je jmenuje okno pozic kontaktniho centra (016 frmPosition).
        Polozka = WHCard
        Skupina = WHGroup
        ' Jak je jmenuje seznam produktu kontaktniho centra (016 frmListProducts).
        Produkt = WHGroup
    End Enum

    ''' <summary>Typ umisteni ve skladu IDSklad (radek 70000001, spolecny vsem skladum).</summary>
    Public Shared Overloads ReadOnly Property TypUmisteniVeSkladu(ByVal IDSklad As Integer) As TypyUmisteniVeSkladu
        Get
            Return CType(Globalni.CeleCislo(70000001), TypyUmisteniVeSkladu)
        End Get
    End Property

    ''' <summary>Uroven pozic ve skladu IDSklad (radek 70000003: 2 = skupiny, jinak karty).</summary>
    Public Shared ReadOnly Property LocationLevel(ByVal IDSklad As Integer) As WHLocationLevel
        Get
            Return If(Globalni.Cislo(70000003) = WHLocationLevel.WHGroup, WHLocationLevel.WHGroup, WHLocationLevel.WHCard)
        End Get
    End Property

    ''' <summary>Uroven pozic, spolecna vsem skladum (radek 70000003).</summary>
    Public Shared ReadOnly Property LocationLevel() As WHLocationLevel
        Get
            Return LocationLevel(-1)
        End Get
    End Property

    ''' <summary>Primarni dodavatel skladu (radek 70000004), -1 kdyz neni nastaven.</summary>
    Public Shared ReadOnly Property IDDodavatelPrimarni As Integer
        Get
            Return Globalni.ID(70000004)
        End Get
    End Property

    ''' <summary>Nakupni cena 2 (SKLAD_Produkty.Cena_Nakupni2) ma prednost pred nakupni cenou, je-li kladna (radek 70000140, 0/1).</summary>
    Public Shared ReadOnly Property PouzivatNakupniCenu2 As Boolean
        Get
            Return Trim(Globalni.Text(70000140)) = "1"
        End Get
    End Property

    ''' <summary>Prepis cen produktu skladem pri prepoctu ceniku (radek 200013003).</summary>
    Public Shared ReadOnly Property PrepisovatCenySkladem() As Boolean
        Get
            Return Globalni.Priznak(200013003)
        End Get
    End Property

    ''' <summary>
    ''' Pravidlo referencni ceny skupin pro danou uroven referencni ceny: uroven GroupLevel1 (a vychozi) je
    ''' nastaveni 105 (PravidloReferencniCenySkupiny), dalsi urovne nastaveni 105000 + uroven; -1 = zadne.
    ''' </summary>
    Public Shared Overloads Property PravidloReferencniCenySkupiny(ByVal Level As Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel) As Integer
        Get
            If Level <= Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.GroupLevel1 Then Return PravidloReferencniCenySkupiny
            Dim Vysledek As Integer = Globalni.CeleCislo(105000 + CInt(Level))
            Return If(Vysledek = 0, -1, Vysledek)
        End Get
        Set(value As Integer)
            If Level <= Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.GroupLevel1 Then
                PravidloReferencniCenySkupiny = value
                Return
            End If
            Globalni.Zapsat(105000 + CInt(Level), value)
        End Set
    End Property

    ''' <summary>Vytistena vydejka se uzamkne proti zmenam (radek 200013060 = 1).</summary>
    Public Shared ReadOnly Property UzamknoutDokladPoTisku() As Boolean
        Get
            Return Globalni.Priznak(200013060)
        End Get
    End Property

    ''' <summary>Nova skupina (022 frmAddGroup_Fast) musi mit dodavatele, jeho objednaci cislo a kartu produktu (radek 100150).</summary>
    Public Shared ReadOnly Property VyzadovatObjednaciCislo() As Boolean
        Get
            Return Globalni.Priznak(100150)
        End Get
    End Property
End Class
End Namespace
