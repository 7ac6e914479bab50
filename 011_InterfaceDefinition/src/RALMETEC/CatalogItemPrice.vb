' Holds the price state of one catalog product: stored net prices, purchase prices, discounts,
' margin limits and surcharges. It also works out tax-inclusive and foreign-currency figures from
' these on each read. Callers fill the public fields and setters, and the read-only properties
' recompute from the current state every time they are read. ExRate and ExRateDivide together set
' the direction of every currency conversion, and CurrencyDigits sets the rounding. DPHSazba is
' the percentage used in every (1 + rate / 100) factor. The JePodrizeny flag switches each
' _Display property to its "2" variant, and SetPriceWithVAT can pin the tax-inclusive sale price.
Namespace RALMETEC
''' <summary>
''' Marked Serializable so instances can cross a binary serialization boundary; every field goes
''' with it except iCenaPuvodni.
''' </summary>
<Serializable()> Public Class CatalogItemPrice

    ''' <summary>
    ''' Decimal places passed to each Math.Round in this class; Math.Round on Double rounds
    ''' midpoints to the even digit by default, and changing this value alters every derived figure
    ''' but no stored one.
    ''' </summary>
    Public Property CurrencyDigits() As Integer = 2

    ''' <summary>
    ''' Starts at -1 but is always overwritten by the only constructor, and with no setter the
    ''' product id stays fixed for the life of the instance.
    ''' </summary>
    Private iIDProdukt As Integer = -1
    Public ReadOnly Property IDProdukt() As Integer
        Get
            Return iIDProdukt
        End Get
    End Property


    ''' <summary>
    ''' Only constructor, so no instance can exist without a product id; all other state starts from
    ''' the field initialisers.
    ''' </summary>
    Public Sub New(ByVal IDProdukt As Integer)
        iIDProdukt = IDProdukt
    End Sub
    ''' <summary>
    ''' Kod měny pro výchozí sazbu DPH
    ''' </summary>
    Public Property IDCurrencyDefault() As Integer = -1

    ''' <summary>
    ''' Kod měny pro cenu součtovou
    ''' </summary>
    Public Property IDCurrencyPayment() As Integer = -1

    ''' <summary>
    ''' Kod měny pro cenu součtovou
    ''' </summary>
    Public Property CurrencyDefault() As String = ""

    ''' <summary>
    ''' Kod měny pro cenu součtovou
    ''' </summary>
    Public Property CurrencyPayment() As String = ""

    ''' <summary>
    ''' DPH příslušející k produktu
    ''' </summary>
    Public Property DPHSazba() As Double = 21

    ''' <summary>
    ''' DPH příslušející k produktu
    ''' 0% je povoleno pro mimozakladni sutume treba na katalogu
    ''' </summary>
    Public Property DPHSazbaID() As Integer = -1

    ''' <summary>
    ''' Raw stored rate; it may hold 0 or a negative value, which the ExRate getter hides.
    ''' </summary>
    Private iExRate As Double = 1
    ''' <summary>
    ''' Reads back 1 whenever the stored rate is 0 or negative, so each conversion below never
    ''' divides by zero; for example, after setting -2 the rate reads 1 and foreign prices equal
    ''' domestic ones.
    ''' </summary>
    Public Property ExRate() As Double
        Get
            If iExRate > 0 Then Return iExRate
            Return 1
        End Get
        Set(ByVal value As Double)
            iExRate = value
        End Set
    End Property

    ''' <summary>
    ''' Separate rate for the action price, starting at 1 like iExRate.
    ''' </summary>
    Private iExRateActionPrice As Double = 1
    ''' <summary>
    ''' The stored value wins unless it is exactly 1 while iExRate is a positive value other than 1,
    ''' or unless it is not positive. For example, stored 1 with iExRate 25 gives 25; stored 24
    ''' gives 24; stored 0 with iExRate -3 falls through to 1.
    ''' </summary>
    Public Property ExRateActionPrice() As Double
        Get
            If iExRateActionPrice > 0 Then
                If iExRateActionPrice = 1 And iExRate <> 1 And iExRate > 0 Then
                    Return iExRate
                End If
                Return iExRateActionPrice
            End If

            If iExRate > 0 Then Return iExRate
            Return 1
        End Get
        Set(ByVal value As Double)
            iExRateActionPrice = value
        End Set
    End Property
    ''' <summary>
    ''' With False, domestic equals foreign times ExRate, so every Cizi getter divides and every
    ''' Cizi setter multiplies; True reverses both. Example: CenaPultova 1000 and ExRate 25 give 40
    ''' with False, or 25000 with True.
    ''' </summary>
    Public Property ExRateDivide() As Boolean = False
    ''' <summary>
    ''' ID Polozky
    ''' </summary>
    ''' <remarks>
    ''' není vyplněna při výpočtu ceny pro akci, amotivační programy, dotykove skupiny, na objednavce a tim padem ani nefungují
    ''' </remarks>
    Public IDProduktRidici As Integer = -1

    ''' <summary>
    ''' Vrací ID produktu vyuziveneho pro nastaveni parametru
    ''' </summary>
    Public IDProduktOriginal As Integer = -1
    Public ProduktOriginal As String = String.Empty
    Public IDProduktOriginal2 As Integer = -1
    Public ProduktOriginal2 As String = String.Empty
    Public Property ProduktCode() As String = String.Empty

    ''' <summary>
    ''' Supplier or manufacturer id; -1 is the not-set value used by the id fields throughout this
    ''' class.
    ''' </summary>
    Public IDDodavatel As Integer = -1 'id dodavatele nebo výrobce
    Private _IDDodavatelOrig As Integer = -1 'id původního id pokud se jedná o pomocnou kartu výrobce
    Public Property IDDodavatelOrig() As Integer
        Get
            Return _IDDodavatelOrig
        End Get
        Set(ByVal value As Integer)
            _IDDodavatelOrig = value
        End Set
    End Property
    Public IDDodavatelRidici As Integer = -1 'id dodavatele nebo výrobce po merge z cenové politky
    Public IDSkupina As Integer = -1 'id prodejní skupiny


    ''' <summary>
    ''' These three flags are only stored here; no member of this class reads them.
    ''' </summary>
    Public GlobalniCenovaPolitika As Boolean = False
    Public GlobalniCenovaPolitikaSkupiny As Boolean = False
    Public ZakazatSlevy As Boolean = False
    ''' <summary>
    ''' Starts at -1 for the not-applicable case and skips 0, so a default-initialised variable of
    ''' this type holds a value with no named member.
    ''' </summary>
    Public Enum StavAkce
        _NA = -1
        Povoleno = 1
        Zakazano = 2
    End Enum

    ''' <summary>
    ''' Defaults to the Produkt card type until the caller sets otherwise.
    ''' </summary>
    Public Property TypSkupiny As InterfaceDefinition.Produkty.Enums.TypKarty = Produkty.Enums.TypKarty.Produkt


    'doplnek 9.10.2009
    Public Enum ZpusobyStanoveniZakladniSlevy
        SlevaProdavanehoProduktu = 1
        SlevaRidicihoProduktu = 2
    End Enum
    ''' <summary>
    ''' Defaults to the product being sold; this enum and the next have the same members and values
    ''' but are distinct types, so one cannot be assigned to the other without a cast.
    ''' </summary>
    Public StanoveniZakladniSlevy As CatalogItemPrice.ZpusobyStanoveniZakladniSlevy = CatalogItemPrice.ZpusobyStanoveniZakladniSlevy.SlevaProdavanehoProduktu
    Public Enum ZpusobyStanoveniDodatecneSlevy
        SlevaProdavanehoProduktu = 1
        SlevaRidicihoProduktu = 2
    End Enum
    Public StanoveniDodatecneSlevy As CatalogItemPrice.ZpusobyStanoveniDodatecneSlevy = CatalogItemPrice.ZpusobyStanoveniDodatecneSlevy.SlevaProdavanehoProduktu
    'doplnek 9.10.2009

    '--- polozkove ceny ------------------------------------------------------------------------------------------

    Private _CenaPultova As Double = 0
    ''' <summary>
    ''' Base net price in domestic currency; CenaPultova_SDPH and both CenaPultovaCizi forms derive
    ''' from it, and the CenaPultovaCizi setter writes it.
    ''' </summary>
    Public Property CenaPultova() As Double
        Get
            Return _CenaPultova
        End Get
        Set(ByVal value As Double)
            _CenaPultova = value
        End Set
    End Property


    ''' <summary>
    ''' Only stored; no derived property reads it.
    ''' </summary>
    Private _CenaPultovaBezKorekce As Double = 0

    Public Property CenaPultovaBezKorekce() As Double
        Get
            Return _CenaPultovaBezKorekce
        End Get
        Set(ByVal value As Double)
            _CenaPultovaBezKorekce = value
        End Set
    End Property


    ''' <summary>
    ''' Net sale price in domestic currency; the source for CenaProdejni_SDPH (unless pinned),
    ''' CenaProdejniCizi and the non-subordinate _Display values.
    ''' </summary>
    Private _CenaProdejni As Double = 0
    Public Property CenaProdejni() As Double
        Get
            Return _CenaProdejni
        End Get
        Set(ByVal value As Double)
            _CenaProdejni = value
        End Set
    End Property

    ''' <summary>
    ''' Read by CenaPultovaCizi2 only while JePodrizeny is True.
    ''' </summary>
    Private _CenaPultova2 As Double
    Public Property CenaPultova2() As Double
        Get
            Return _CenaPultova2
        End Get
        Set(ByVal value As Double)
            _CenaPultova2 = value
        End Set
    End Property

    ''' <summary>
    ''' NonSerialized, so a deserialized copy holds 0 here until SetCenaPuvodni is called again.
    ''' </summary>
    <NonSerialized()> Private iCenaPuvodni As Double = 0
    Public Function GetCenaPuvodniSDPH() As Double
        ' Tax is applied and rounded before the currency conversion, so the result is rounded
        ' twice. Example: 100 net at 21 percent gives 121; with ExRate 25 and ExRateDivide False
        ' that gives 4.84.
        Dim iCena As Double = Math.Round(iCenaPuvodni * (1 + DPHSazba / 100), CurrencyDigits)
        If Not ExRateDivide Then
            'původní cena je v cizí měně
            Return Math.Round(iCena / ExRate, CurrencyDigits)
        Else
            Return Math.Round(iCena * ExRate, CurrencyDigits)
        End If
    End Function

    ''' <summary>
    ''' Same conversion as GetCenaPuvodniSDPH without the tax step, rounded once.
    ''' </summary>
    Public Function GetCenaPuvodni() As Double
        If Not ExRateDivide Then
            Return Math.Round(iCenaPuvodni / ExRate, CurrencyDigits)
        Else
            Return Math.Round(iCenaPuvodni * ExRate, CurrencyDigits)
        End If
    End Function
    ''' <summary>
    ''' The only way to set the value that both GetCenaPuvodni methods read.
    ''' </summary>
    Public Sub SetCenaPuvodni(ByVal value As Double)
        iCenaPuvodni = value
    End Sub
    ''' <summary>
    ''' Stays in domestic currency; for example, 1000 at 21 percent gives 1210.
    ''' </summary>
    Public ReadOnly Property CenaPultova_SDPH() As Double
        Get
            Return Math.Round(CenaPultova * (1 + DPHSazba / 100), CurrencyDigits)
        End Get
    End Property

    ''' <summary>
    ''' -1 is the not-pinned value; SetPriceWithVAT replaces it.
    ''' </summary>
    Private iCenaProdejni_SDPH As Double = -1
    Public ReadOnly Property CenaProdejni_SDPH() As Double
        Get
            ' Any pinned value above -1 is returned as it is, 0 included, without rounding and
            ' without DPHSazba; only values of -1 or below fall back to the computed figure.
            If iCenaProdejni_SDPH > -1 Then
                Return iCenaProdejni_SDPH
            Else
                Return Math.Round(CenaProdejni * (1 + DPHSazba / 100), CurrencyDigits)
            End If

        End Get
    End Property


    ''' <summary>
    ''' Alternate sale price used in place of CenaProdejni while JePodrizeny is True.
    ''' </summary>
    Private _CenaProdejni2 As Double
    Public Property CenaProdejni2() As Double
        Get
            Return _CenaProdejni2
        End Get
        Set(ByVal value As Double)
            _CenaProdejni2 = value
        End Set
    End Property

    ''' <summary>
    ''' Computed on each read with no pinning, unlike CenaProdejni_SDPH.
    ''' </summary>
    Public ReadOnly Property CenaProdejni2_SDPH() As Double
        Get
            Return Math.Round(CenaProdejni2 * (1 + DPHSazba / 100), CurrencyDigits)
        End Get
    End Property

    ''' <summary>
    ''' Chooses the "2" price while JePodrizeny is True; every _Display property below follows the
    ''' same switch.
    ''' </summary>
    Public ReadOnly Property CenaProdejni_Display() As Double
        Get
            If JePodrizeny Then
                Return CenaProdejni2
            End If
            Return CenaProdejni
        End Get
    End Property

    Public ReadOnly Property CenaProdejni_sDPH_Display() As Double
        Get
            If JePodrizeny Then
                Return CenaProdejni2_SDPH
            End If
            Return CenaProdejni_SDPH
        End Get
    End Property

    ''' <summary>
    ''' The setter stores a rounded domestic value, so a round trip need not return the same number.
    ''' With ExRate 3 and CenaPultova 10 the getter reads 3.33, and writing 3.33 back stores 9.99.
    ''' </summary>
    Public Property CenaPultovaCizi() As Double
        Get
            If Not ExRateDivide Then
                Return Math.Round(CenaPultova / ExRate, CurrencyDigits)
            Else
                Return Math.Round(CenaPultova * ExRate, CurrencyDigits)
            End If
        End Get
        Set(ByVal value As Double)
            If Not ExRateDivide Then
                CenaPultova = Math.Round(value * ExRate, CurrencyDigits)
            Else
                CenaPultova = Math.Round(value / ExRate, CurrencyDigits)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Uses the given Kurz in place of ExRate, without the guard against non-positive rates; a Kurz
    ''' of 0 with ExRateDivide False yields Infinity, or NaN for a zero price, as Double division
    ''' does.
    ''' </summary>
    Public ReadOnly Property CenaPultovaCizi(ByVal Kurz As Double) As Double
        Get
            If Not ExRateDivide Then
                Return Math.Round(CenaPultova / Kurz, CurrencyDigits)
            Else
                Return Math.Round(CenaPultova * Kurz, CurrencyDigits)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns 0 rather than a converted price while JePodrizeny is False.
    ''' </summary>
    Public ReadOnly Property CenaPultovaCizi2() As Double
        Get
            If JePodrizeny Then
                If Not ExRateDivide Then
                    Return Math.Round(CenaPultova2 / ExRate, CurrencyDigits)
                Else
                    Return Math.Round(CenaPultova2 * ExRate, CurrencyDigits)
                End If
            Else
                Return 0
            End If

        End Get
    End Property
    ''' <summary>
    ''' Applies tax to the already rounded foreign value, then rounds again.
    ''' </summary>
    Public ReadOnly Property CenaPultovaCizi_SDph2() As Double
        Get
            If JePodrizeny Then
                Return Math.Round(CenaPultovaCizi2 * (1 + DPHSazba / 100), CurrencyDigits)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Picks between the subordinate and ordinary foreign base price.
    ''' </summary>
    Public ReadOnly Property CenaPultovaCizi_Display() As Double
        Get
            If JePodrizeny Then
                Return CenaPultovaCizi2
            End If
            Return CenaPultovaCizi
        End Get
    End Property

    ''' <summary>
    ''' Tax is applied to the foreign price after its own rounding; for example, 40 at 21 percent
    ''' gives 48.4.
    ''' </summary>
    Public ReadOnly Property CenaPultovaCizi_SDPH() As Double
        Get
            Return Math.Round(CenaPultovaCizi * (1 + DPHSazba / 100), CurrencyDigits)
        End Get
    End Property

    Public ReadOnly Property CenaPultovaCizi_SDPH_Display() As Double
        Get
            If JePodrizeny Then
                Return CenaPultovaCizi_SDph2
            End If
            Return CenaPultovaCizi_SDPH
        End Get
    End Property

    ''' <summary>
    ''' Same conversion and setter pattern as CenaPultovaCizi, applied to CenaProdejni.
    ''' </summary>
    Public Property CenaProdejniCizi() As Double
        Get
            If Not ExRateDivide Then
                Return Math.Round(CenaProdejni / ExRate, CurrencyDigits)
            Else
                Return Math.Round(CenaProdejni * ExRate, CurrencyDigits)
            End If
        End Get
        Set(ByVal value As Double)
            If Not ExRateDivide Then
                CenaProdejni = Math.Round(value * ExRate, CurrencyDigits)
            Else
                CenaProdejni = Math.Round(value / ExRate, CurrencyDigits)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Explicit-rate overload with no guard on Kurz, like the CenaPultovaCizi overload.
    ''' </summary>
    Public ReadOnly Property CenaProdejniCizi(ByVal Kurz As Double) As Double
        Get
            If Not ExRateDivide Then
                Return Math.Round(CenaProdejni / Kurz, CurrencyDigits)
            Else
                Return Math.Round(CenaProdejni * Kurz, CurrencyDigits)
            End If
        End Get
    End Property

    ''' <summary>
    ''' 0 unless JePodrizeny is True.
    ''' </summary>
    Public ReadOnly Property CenaProdejniCizi2() As Double
        Get
            If JePodrizeny Then
                If Not ExRateDivide Then
                    Return Math.Round(CenaProdejni2 / ExRate, CurrencyDigits)
                Else
                    Return Math.Round(CenaProdejni2 * ExRate, CurrencyDigits)
                End If
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Picks between the subordinate and ordinary foreign sale price.
    ''' </summary>
    Public ReadOnly Property CenaProdejniCizi_Display() As Double
        Get
            If JePodrizeny Then
                Return CenaProdejniCizi2
            End If
            Return CenaProdejniCizi
        End Get
    End Property

    ''' <summary>
    ''' Built from CenaProdejni through CenaProdejniCizi, so a price pinned by SetPriceWithVAT does
    ''' not reach this foreign figure.
    ''' </summary>
    Public ReadOnly Property CenaProdejniCizi_SDPH() As Double
        Get
            Return Math.Round(CenaProdejniCizi * (1 + DPHSazba / 100), CurrencyDigits)
        End Get
    End Property
    ''' <summary>
    ''' 0 while JePodrizeny is False; otherwise tax on the rounded subordinate foreign sale price.
    ''' </summary>
    Public ReadOnly Property CenaProdejniCizi_SDph2() As Double
        Get
            If JePodrizeny Then
                Return Math.Round(CenaProdejniCizi2 * (1 + DPHSazba / 100), CurrencyDigits)
            Else
                Return 0
            End If
        End Get
    End Property


    ''' <summary>
    ''' Picks between the two foreign tax-inclusive sale prices.
    ''' </summary>
    Public ReadOnly Property CenaProdejniCizi_SDPH_Display() As Double
        Get
            If JePodrizeny Then
                Return CenaProdejniCizi_SDph2
            End If
            Return CenaProdejniCizi_SDPH
        End Get
    End Property

    ''' <summary>
    ''' není proměnná pro podřízený produkt!
    ''' </summary>
    Public ReadOnly Property SlevaCizi2() As Double
        Get
            ' A fraction, not a percentage, rounded to CurrencyDigits. For example, 200 and 150
            ' give 0.25, while 300 and 200 give 0.33.
            If JePodrizeny Then
                Return Math.Round((CenaPultovaCizi2 - CenaProdejniCizi2) / CenaPultovaCizi2, CurrencyDigits)
            Else
                Return 0
            End If
        End Get
    End Property


    '---individualni cena --- bezny/prodejni merna jednotka
    Public Property CenaIndividualni() As Double = 0
    ''' <summary>
    ''' Paired flags record whether the matching individual price was set, since 0 is also the
    ''' default price.
    ''' </summary>
    Public Property CenaIndividualniNastavena() As Boolean = False
    Public Property CenaIndividualniVypnoutMinMarzi() As Boolean = False

    Public Property CenaIndividualniJM() As Double = 0
    Public Property CenaIndividualniJMNastavena() As Boolean = False

    ''' <summary>
    ''' SortedList keeps entries in ascending order of the Decimal key; Add with a key already
    ''' present throws ArgumentException, while indexer assignment replaces the entry.
    ''' </summary>
    Public CenyIndividualni As New System.Collections.Generic.SortedList(Of Decimal, IndividualPrice)()
    Public CenyIndividualniNastaveny As Boolean = False

    ''' <summary>
    ''' Private fields reached only through the Set and Get methods below; binary serialization
    ''' still carries them.
    ''' </summary>
    Private CenaIndividualniPodlePoctuKusu As Boolean = False
    Private CenaindividualniKusuMnozstvi As Integer = 0
    Public Sub SetCenaIndividualniPodlePoctuKusu(value As Boolean)
        CenaIndividualniPodlePoctuKusu = value
    End Sub

    Public Sub SetCenaindividualniKusuMnozstvi(value As Integer)
        CenaindividualniKusuMnozstvi = value
    End Sub

    Public Function GetCenaIndividualniPodlePoctuKusu() As Boolean
        Return CenaIndividualniPodlePoctuKusu
    End Function
    Public Function GetCenaindividualniKusuMnozstvi() As Integer
        Return CenaindividualniKusuMnozstvi
    End Function

    'dealer cena
    Public Property CenaDealera() As Double = 0
    ''' <summary>
    ''' Flag paired with CenaDealera, since a 0 price cannot show whether it was set.
    ''' </summary>
    Public Property CenaDealeraNastavena() As Boolean = False

    'akční cena
    Public Property CenaAkcni() As Double = 0

    ''' <summary>
    ''' Converts with ExRate, not ExRateActionPrice.
    ''' </summary>
    Public ReadOnly Property CenaAkcniCizi() As Double
        Get
            If Not ExRateDivide Then
                Return Math.Round(CenaAkcni / ExRate, CurrencyDigits)
            Else
                Return Math.Round(CenaAkcni * ExRate, CurrencyDigits)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Tax on the already rounded foreign action price.
    ''' </summary>
    Public ReadOnly Property CenaAkcniCizi_SDPH() As Double
        Get
            Return Math.Round(CenaAkcniCizi * (1 + DPHSazba / 100), CurrencyDigits)
        End Get
    End Property
    ''' <summary>
    ''' Flags and name that go with CenaAkcni; nothing in this class reads them.
    ''' </summary>
    Public Property CenaAkcniNastavena() As Boolean = False
    Public Property CenaAkcniNazevAkce() As String = ""
    Public Property CenaAkcniVypnoutOchranuMarze() As Boolean = False
    Public Property CenaAkcniVzdyPouzit() As Boolean = False

    'vychozi nakupni cena nebo vazena -- cena zavedena posledním naskladněním,dodáleasign během měsíce
    Public Property CenaNakupni() As Double = 0

    ''' <summary>
    ''' Same direction rules as the other Cizi getters, with no setter.
    ''' </summary>
    Public ReadOnly Property CenaNakupniCizi() As Double
        Get
            If Not ExRateDivide Then
                Return Math.Round(CenaNakupni / ExRate, CurrencyDigits)
            Else
                Return Math.Round(CenaNakupni * ExRate, CurrencyDigits)
            End If
        End Get
    End Property

    'vychozi nakupni cena nebo vazena -- cena zavedena posledním naskladněním, dodáleasign během měsíce
    Private _CenaNakupni_Produktu As Double = 0
    ''' <summary>
    ''' Purchase price kept apart from CenaNakupni, with its own foreign view below.
    ''' </summary>
    Public Property CenaNakupni_Produktu() As Double
        Get
            Return _CenaNakupni_Produktu
        End Get
        Set(ByVal value As Double)
            _CenaNakupni_Produktu = value
        End Set
    End Property
    ''' <summary>
    ''' Converts CenaNakupni_Produktu by ExRate and ExRateDivide, rounded to CurrencyDigits.
    ''' </summary>
    Public ReadOnly Property CenaNakupni_ProduktuCizi() As Double
        Get
            If Not ExRateDivide Then
                Return Math.Round(CenaNakupni_Produktu / ExRate, CurrencyDigits)
            Else
                Return Math.Round(CenaNakupni_Produktu * ExRate, CurrencyDigits)
            End If
        End Get
    End Property

    ''' <summary>
    ''' The two reference prices are only stored here.
    ''' </summary>
    Private _RefferencePrice1 As Double = 0
    Public Property RefferencePrice1() As Double
        Get
            Return _RefferencePrice1
        End Get
        Set(ByVal value As Double)
            _RefferencePrice1 = value
        End Set
    End Property

    Private _RefferencePrice2 As Double = 0
    Public Property RefferencePrice2() As Double
        Get
            Return _RefferencePrice2
        End Get
        Set(ByVal value As Double)
            _RefferencePrice2 = value
        End Set
    End Property

    ''' <summary>
    ''' Each minimum-margin source comes as a value, a Nastaveno flag and a Pouzito flag. Only the
    ''' Nastaveno flags are read here, by MinimalniMarzeProduktu.
    ''' </summary>
    Private _MinimalniMarzeZakaznik As Double = 0
    Public Property MinimalniMarzeZakaznik() As Double
        Get
            Return _MinimalniMarzeZakaznik
        End Get
        Set(ByVal value As Double)
            _MinimalniMarzeZakaznik = value
        End Set
    End Property


    Private _MinimalniMarzeZakaznikNastaveno As Boolean = False
    Public Property MinimalniMarzeZakaznikNastaveno() As Boolean
        Get
            Return _MinimalniMarzeZakaznikNastaveno
        End Get
        Set(ByVal value As Boolean)
            _MinimalniMarzeZakaznikNastaveno = value
        End Set
    End Property
    ''' <summary>
    ''' The Pouzito flags are only stored; no member of this class reads them.
    ''' </summary>
    Private _MinimalniMarzeZakaznikPouzito As Boolean = False
    Public Property MinimalniMarzeZakaznikPouzito() As Boolean
        Get
            Return _MinimalniMarzeZakaznikPouzito
        End Get
        Set(ByVal value As Boolean)
            _MinimalniMarzeZakaznikPouzito = value
        End Set
    End Property

    ''' <summary>
    ''' Second source in the MinimalniMarzeProduktu order, used only when the customer source is not
    ''' flagged.
    ''' </summary>
    Private _MinimalniMarzeHladina As Double = 0
    Public Property MinimalniMarzeHladina() As Double
        Get
            Return _MinimalniMarzeHladina
        End Get
        Set(ByVal value As Double)
            _MinimalniMarzeHladina = value
        End Set
    End Property

    Private _MinimalniMarzeHladinaNastaveno As Boolean = False
    Public Property MinimalniMarzeHladinaNastaveno() As Boolean
        Get
            Return _MinimalniMarzeHladinaNastaveno
        End Get
        Set(ByVal value As Boolean)
            _MinimalniMarzeHladinaNastaveno = value
        End Set
    End Property

    Private _MinimalniMarzeHladinaPouzito As Boolean = False
    Public Property MinimalniMarzeHladinaPouzito() As Boolean
        Get
            Return _MinimalniMarzeHladinaPouzito
        End Get
        Set(ByVal value As Boolean)
            _MinimalniMarzeHladinaPouzito = value
        End Set
    End Property

    ''' <summary>
    ''' Last source in the MinimalniMarzeProduktu order.
    ''' </summary>
    Private _MinimalniMarze As Double = 0
    Public Property MinimalniMarze() As Double
        Get
            Return _MinimalniMarze
        End Get
        Set(ByVal value As Double)
            _MinimalniMarze = value
        End Set
    End Property


    Private _MinimalniMarzeNastaveno As Boolean = False
    Public Property MinimalniMarzeNastaveno() As Boolean
        Get
            Return _MinimalniMarzeNastaveno
        End Get
        Set(ByVal value As Boolean)
            _MinimalniMarzeNastaveno = value
        End Set
    End Property

    Private _MinimalniMarzePouzito As Boolean = False
    Public Property MinimalniMarzePouzito() As Boolean
        Get
            Return _MinimalniMarzePouzito
        End Get
        Set(ByVal value As Boolean)
            _MinimalniMarzePouzito = value
        End Set
    End Property

    ''' <summary>
    ''' Not part of the MinimalniMarzeProduktu selection.
    ''' </summary>
    Private _MinimalniMarzeReferencni As Double = 0
    Public Property MinimalniMarzeReferencni() As Double
        Get
            Return _MinimalniMarzeReferencni
        End Get
        Set(ByVal value As Double)
            _MinimalniMarzeReferencni = value
        End Set
    End Property


    ''' <summary>
    ''' Maximum-margin trio; no derived property reads it.
    ''' </summary>
    Public MaximalniMarze As Double = 0
    Public MaximalniMarzeNastaveno As Boolean = False
    Public MaximalniMarzePouzito As Boolean = False
    'doplnek 3.11.2009
    Private _MinimalniMarzeNaSkupinuJMAuto As Double = 0
    ''' <summary>
    ''' These automatic group and customer minimum margins and their exception flags are only
    ''' stored.
    ''' </summary>
    Private _MinimalniMarzeNaSkupinuJMAutoVyjimka As Boolean
    Private _MinimalniMarzeNaZakaznikaJMAuto As Double = 0
    Private _MinimalniMarzeNaZakaznikaJMAutoVyjimka As Boolean

    Public Property MinimalniMarzeNaSkupinuJMAuto() As Double
        Get
            Return _MinimalniMarzeNaSkupinuJMAuto
        End Get
        Set(ByVal value As Double)
            _MinimalniMarzeNaSkupinuJMAuto = value
        End Set
    End Property

    Public Property MinimalniMarzeNaSkupinuJMAutoVyjimka() As Boolean
        Get
            Return _MinimalniMarzeNaSkupinuJMAutoVyjimka
        End Get
        Set(ByVal value As Boolean)
            _MinimalniMarzeNaSkupinuJMAutoVyjimka = value
        End Set
    End Property

    Public Property MinimalniMarzeNaZakaznikaJMAuto() As Double
        Get
            Return _MinimalniMarzeNaZakaznikaJMAuto
        End Get
        Set(ByVal value As Double)
            _MinimalniMarzeNaZakaznikaJMAuto = value
        End Set
    End Property

    Public Property MinimalniMarzeNaZakaznikaJMAutoVyjimka() As Boolean
        Get
            Return _MinimalniMarzeNaZakaznikaJMAutoVyjimka
        End Get
        Set(ByVal value As Boolean)
            _MinimalniMarzeNaZakaznikaJMAutoVyjimka = value
        End Set
    End Property
    ''' <summary>
    ''' The Nastaveno flag is the only thing MinimalniRabatProduktu checks; the Pouzito flag is not
    ''' read.
    ''' </summary>
    Public MinimalniRabatZakaznik As Double = 0
    Public MinimalniRabatZakaznikNastaveno As Boolean = False
    Public MinimalniRabatZakaznikPouzito As Boolean = False


    '--- shody ---------------------------------------------------------------------------------------------------
    Public RabatZakladni As Double = 0
    ''' <summary>
    ''' RabatZakladni, RabatDodatecny, RabatMnozstevni and RabatSpecialni are the four summed by
    ''' RabatCelkem.
    ''' </summary>
    Public RabatDodatecny As Double = 0
    ''' <summary>
    ''' RabatEshop and RabatSkupina are not part of RabatCelkem.
    ''' </summary>
    Public RabatEshop As Double = 0
    Public RabatMnozstevni As Double = 0
    Public RabatSpecialni As Double = 0
    Public RabatSkupina As Double = 0

    ''' <summary>
    ''' The end-price charges are only stored.
    ''' </summary>
    Public Property EndPriceCharge() As Double = 0
    Public Property EndPriceChargeCustomer() As Double = 0

    Private _JePodrizeny As Boolean = False
    ''' <summary>
    ''' The switch behind every _Display property and every "2" foreign property.
    ''' </summary>
    Public Property JePodrizeny() As Boolean
        Get
            Return _JePodrizeny
        End Get
        Set(ByVal value As Boolean)
            _JePodrizeny = value
        End Set
    End Property
    ''' <summary>
    ''' Subordinate discount and minimum margin are only stored; no computation here uses them.
    ''' </summary>
    Private _RabatPodrizeny As Double = 0
    Public Property RabatPodrizeny() As Double
        Get
            Return _RabatPodrizeny
        End Get
        Set(ByVal value As Double)
            _RabatPodrizeny = value
        End Set
    End Property
    Private _MarzeMinPodrizeny As Double = 0
    Public Property MarzeMinPodrizeny() As Double
        Get
            Return _MarzeMinPodrizeny
        End Get
        Set(ByVal value As Double)
            _MarzeMinPodrizeny = value
        End Set
    End Property

    Private _UseRC As Boolean = False

    ''' <summary>
    ''' Only stored; no member of this class reads it.
    ''' </summary>
    Public Property UseRC() As Boolean
        Get
            Return _UseRC
        End Get
        Set(ByVal value As Boolean)
            _UseRC = value
        End Set
    End Property
    ''' <summary>
    ''' Each discount has a Nastaven flag beside it, because 0 is also the default; none of these
    ''' enter RabatCelkem.
    ''' </summary>
    Public RabatIndividualni As Double = 0
    Public RabatIndividualniNastaven As Boolean = False
    Public RabatDealera As Double = 0
    Public RabatDealeraNastaven As Boolean = False

    Public RabatProdSkupNaZakaznika As Double = 0
    Public RabatProdSkupNaZakaznikaNastaven As Boolean = False
    Public RabatProdSkupNaDealera As Double = 0
    Public RabatProdSkupNaDealeraNastaven As Boolean = False

    ''' <summary>
    ''' Resets RabatSpecialni, RabatDodatecny and RabatMnozstevni but leaves RabatZakladni, so
    ''' afterwards RabatCelkem equals the rounded RabatZakladni.
    ''' </summary>
    Public Sub RabatClear()

        RabatSpecialni = 0
        RabatDodatecny = 0
        RabatSpecialni = 0
        RabatMnozstevni = 0
    End Sub


    Public ReadOnly Property RabatCelkem() As Double
        Get


            ' Sum of the four discounts rounded to CurrencyDigits; for example, 10, 5, 2.5 and 0
            ' give 17.5.
            Return Math.Round(RabatZakladni + RabatDodatecny + RabatMnozstevni + RabatSpecialni, CurrencyDigits)

        End Get
    End Property

    '--- zarazeni do hierarchie ----------------------------------------------------------------------------------

    Public ZarazeniIDNazev As Integer = -1
    ''' <summary>
    ''' Hierarchy ids default to -1 like the other ids.
    ''' </summary>
    Public ZarazeniIDSortiment As Integer = -1
    Public ZarazeniIDPodskupina As Integer = -1
    Public ZarazeniIDSkupina As Integer = -1

    '--- vypocty -------------------------------------------------------------------------------------------------
    Public MarzeProVypocet_zNC As Double = 0

    '--- typ slevy -----------------------------------------------------------------------------------------------
    Public TypSlevy As InterfaceDefinition.Enums.TypSlevy = Enums.TypSlevy._Standardni


    ''' <summary>
    ''' Priority is customer, then level, then general, and it is chosen by the Nastaveno flags, not
    ''' the values. A flagged customer value of 0 returns 0 and stops the search; with no flag set
    ''' the result is 0.
    ''' </summary>
    Public ReadOnly Property MinimalniMarzeProduktu() As Double
        Get
            If MinimalniMarzeZakaznikNastaveno Then Return MinimalniMarzeZakaznik
            If MinimalniMarzeHladinaNastaveno Then Return MinimalniMarzeHladina
            If MinimalniMarzeNastaveno Then Return MinimalniMarze
            Return 0
        End Get
    End Property
    ''' <summary>
    ''' Returns the customer minimum only when its flag is set, else 0.
    ''' </summary>
    Public ReadOnly Property MinimalniRabatProduktu() As Double
        Get
            If MinimalniRabatZakaznikNastaveno Then Return MinimalniRabatZakaznik
            Return 0
        End Get
    End Property

    Public PodilMarze As Double = 0

    Public CelkovaMarzeProcenta As Double = 0
    Public CelkovaMarzeCastka As Double = 0

    Public ZiskanyBonus As Double = 0
    Public ZiskanyBonusSDph As Double = 0


    ''' <summary>
    ''' Starts False and is only stored here.
    ''' </summary>
    Public Valid As Boolean = False

    Public ReadOnly Property Priplatky() As Double
        Get
            Dim PsumNOVporPoradni As Double = 0

            ' Summed again on every read. If the list property was set to Nothing, For Each throws
            ' NullReferenceException; an empty list gives 0.
            For Each item As PriplatekPolozka In PriplatkySeznam
                PsumNOVporPoradni += item.Value
            Next
            Return PsumNOVporPoradni
        End Get
    End Property

    ''' <summary>
    ''' Stored separately from the computed Priplatky; nothing here keeps the two in step.
    ''' </summary>
    Private iPriplatkyPrint As Double = 0
    Public Property PriplatkyPrint() As Double
        Get
            Return iPriplatkyPrint
        End Get
        Set(ByVal value As Double)
            iPriplatkyPrint = value
        End Set
    End Property

    Private iPriplatkyDPHSazba As Double = 0
    Public Property PriplatkyDPHSazba() As Double

        Get
            ' A stored 0 counts as unset, so surcharges then take DPHSazba; for example, with
            ' DPHSazba 21 and nothing set, 21 is used.
            If iPriplatkyDPHSazba = 0 Then
                Return DPHSazba
            End If
            Return iPriplatkyDPHSazba

        End Get
        Set(ByVal value As Double)
            iPriplatkyDPHSazba = value
        End Set

    End Property

    Public ReadOnly Property Priplatky_SDPH() As Double
        Get
            ' Unlike the price _SDPH properties this is not rounded; for example, surcharges of 10
            ' at 21 percent give 12.1.
            Return Priplatky * (1 + PriplatkyDPHSazba / 100)
        End Get
    End Property

    Public ReadOnly Property PriplatkyCizi() As Double
        Get
            If Not ExRateDivide Then
                ' Converted with the same direction rule as the prices but left unrounded.
                Return Priplatky / ExRate
            Else
                Return Priplatky * ExRate
            End If
        End Get
    End Property

    Public ReadOnly Property PriplatkyCizi_SDPH() As Double
        Get
            Return PriplatkyCizi * (1 + PriplatkyDPHSazba / 100)
        End Get
    End Property
    ''' <summary>
    ''' A fresh list per instance, so Priplatky works before any setter call.
    ''' </summary>
    Private iPriplatkySeznam As New PriplatkyPolozky()

    Public Property PriplatkySeznam() As PriplatkyPolozky
        Get
            Return iPriplatkySeznam
        End Get
        Set(ByVal value As PriplatkyPolozky)
            iPriplatkySeznam = value
        End Set
    End Property
    ''' <summary>
    ''' Pins CenaProdejni_SDPH to this value; passing -1 or less removes the pin, so the getter
    ''' computes from CenaProdejni again.
    ''' </summary>
    Public Sub SetPriceWithVAT(value As Double)
        iCenaProdejni_SDPH = value
    End Sub
End Class
End Namespace
