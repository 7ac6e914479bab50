' Holds invoice data for export. Faktura receives every value through one long constructor and
' exposes it as a property, except PuvodniDoklad, PuvodniDokladDatum and TypPolozky, which can be
' set afterwards. Faktury gathers Faktura objects in a Visual Basic Collection keyed by Doklad and
' keeps the first invoice for each key. Polozky gathers Polozka objects keyed by their Sazba
' converted to text, so one collection holds at most one Polozka per Sazba. Each Faktura also owns
' an untyped Collection that starts empty and that callers fill through its Polozky property.
' FakturaPolozka is a separate mutable holder set entirely through its properties.
Namespace Export.SymfoniaVydane

''' <summary>
''' Chraní data faktury
''' </summary>
Public Class Faktura
    Private iDoklad As String = ""
    Private iPopis As String = ""
    ''' <summary>
    ''' The current-time defaults never survive construction, because the single constructor
    ''' overwrites all four dates with the caller's values.
    ''' </summary>
    Private iDatum As Date = Now
    Private iPlneni As Date = Now
    Private iSplatnost As Date = Now
    Private iDatUct As Date = Now
    Private iKonstSymbol As String = ""
    Private iKodDph As String = ""
    Private iVarSymbol As String = ""
    Private iUhradaText As String = ""
    Private iPredkontace As String = ""
    Private iSazbaDphSnizena As Double = 0
    Private iSazbaDphZakladni As Double = 0
    Private iZakladDphSnizena As Double = 0
    Private iZakladDphZakladni As Double = 0
    Private iZakladDphNulova As Double = 0
    Private iDphSnizena As Double = 0
    Private iDphZakladni As Double = 0
    Private iCenaCelkem As Double = 0
    Private iTyp As String = ""
    Private iMena As String = ""
    Private iMenaPocet As Integer = 0
    Private iKurz As Double = 0
    Private iZakladDphSnizenaZ As Double = 0
    Private iZakladDphZakladniZ As Double = 0
    Private iZakladDphNulovaZ As Double = 0
    Private iDphSnizenaZ As Double = 0
    Private iDphZakladniZ As Double = 0
    Private iCenaCelkemZ As Double = 0
    Private iFirma As String = ""
    Private iUlice As String = ""
    Private iMesto As String = ""
    Private iPsc As String = ""
    Private iZeme As String = ""
    Private iIco As String = ""
    Private iDic As String = ""
    Private iSluzbyBDph As Double = 0
    Private iVSluzbyBDph As Double = 0
    Private iZboziBDph As Double = 0
    Private iVZboziBDph As Double = 0
    Private iOdpocetSDph As Double = 0
    Private iVOdpocetSDph As Double = 0
    ''' <summary>
    ''' The constructor always replaces this -1 with _FakturaID, so -1 is never observed from
    ''' outside.
    ''' </summary>
    Private iFakturaID As Integer = -1
    Private iPuvodniDoklad As String = ""
    ''' <summary>
    ''' Nothing assigned to a Date gives Date.MinValue, not a null. An unset PuvodniDokladDatum
    ''' therefore reads as that minimum date. The constructor assigns neither this field nor
    ''' iPuvodniDoklad; only their property setters do.
    ''' </summary>
    Private iPuvodniDokladDatum As Date = Nothing
    Private iZkratkaStat As String = ""
    Private iZkratkaKontakt As String = ""

    ''' <summary>
    ''' Created in the constructor and never replaced. The Polozky property hands out this same
    ''' instance, so items a caller adds to it stay attached to this Faktura.
    ''' </summary>
    Private iPolozky As Collection
    Private iKontaktID As Integer = -1
    ''' <summary>
    ''' No constructor parameter sets this field, so it stays -1 until TypPolozky is assigned.
    ''' iKontaktID and iLokace, by contrast, are always overwritten by the constructor.
    ''' </summary>
    Private iTypPolozky As Integer = -1
    Private iLokace As Integer = -1

    Public ReadOnly Property Polozky() As Collection
        Get
            Return iPolozky
        End Get
    End Property

    ''' <summary>
    ''' Each argument is stored unchanged in the field of the same name, with no validation,
    ''' rounding or cross-checking. CenaCelkem and the other totals are therefore exactly what the
    ''' caller passes, not values derived from the bases and rates.
    ''' </summary>
    Sub New(ByVal _Doklad As String, _
                ByVal _Popis As String, _
            ByVal _Datum As Date, _
            ByVal _Plneni As Date, _
            ByVal _Splatnost As Date, _
            ByVal _DatUct As Date, _
            ByVal _KonstSymbol As String, _
            ByVal _KodDph As String, _
            ByVal _VarSymbol As String, _
            ByVal _UhradaText As String, _
            ByVal _Predkontace As String, _
            ByVal _SazbaDphSnizena As Double, _
            ByVal _SazbaDphZakladni As Double, _
            ByVal _ZakladDphSnizena As Double, _
            ByVal _ZakladDphZakladni As Double, _
            ByVal _ZakladDphNulova As Double, _
            ByVal _DphSnizena As Double, _
            ByVal _DphZakladni As Double, _
            ByVal _CenaCelkem As Double, _
            ByVal _Typ As String, _
            ByVal _Mena As String, _
            ByVal _MenaPocet As Integer, _
            ByVal _Kurz As Double, _
            ByVal _ZakladDphSnizenaZ As Double, _
            ByVal _ZakladDphZakladniZ As Double, _
            ByVal _ZakladDphNulovaZ As Double, _
            ByVal _DphSnizenaZ As Double, _
            ByVal _DphZakladniZ As Double, _
            ByVal _CenaCelkemZ As Double, _
            ByVal _Firma As String, _
            ByVal _Ulice As String, _
            ByVal _Mesto As String, _
            ByVal _Psc As String, _
            ByVal _Zeme As String, _
            ByVal _Ico As String, _
            ByVal _Dic As String, _
            ByVal _SluzbyBDph As Double, _
            ByVal _VSluzbyBDph As Double, _
            ByVal _ZboziBDph As Double, _
            ByVal _VZboziBDph As Double, _
            ByVal _OdpocetSDph As Double, _
            ByVal _VOdpocetSDph As Double, _
            ByVal _FakturaID As Integer, _
            ByVal _ZkratkaStat As String, _
            ByVal _ZkratkaKontakt As String, _
            ByVal _KontaktID As Integer, _
            ByVal _Lokace As Integer)

        iDoklad = _Doklad
        iPopis = _Popis
        iDatum = _Datum
        iPlneni = _Plneni
        iSplatnost = _Splatnost
        iDatUct = _DatUct
        iKonstSymbol = _KonstSymbol
        iKodDph = _KodDph
        iVarSymbol = _VarSymbol
        iUhradaText = _UhradaText
        iPredkontace = _Predkontace
        iSazbaDphSnizena = _SazbaDphSnizena
        iSazbaDphZakladni = _SazbaDphZakladni
        iZakladDphSnizena = _ZakladDphSnizena
        iZakladDphZakladni = _ZakladDphZakladni
        iZakladDphNulova = _ZakladDphNulova
        iDphSnizena = _DphSnizena
        iDphZakladni = _DphZakladni
        iCenaCelkem = _CenaCelkem
        iTyp = _Typ
        iMena = _Mena
        iMenaPocet = _MenaPocet
        iKurz = _Kurz
        iZakladDphSnizenaZ = _ZakladDphSnizenaZ
        iZakladDphZakladniZ = _ZakladDphZakladniZ
        iZakladDphNulovaZ = _ZakladDphNulovaZ
        iDphSnizenaZ = _DphSnizenaZ
        iDphZakladniZ = _DphZakladniZ
        iCenaCelkemZ = _CenaCelkemZ
        iFirma = _Firma
        iUlice = _Ulice
        iMesto = _Mesto
        iPsc = _Psc
        iZeme = _Zeme
        iIco = _Ico
        iDic = _Dic
        iSluzbyBDph = _SluzbyBDph
        iVSluzbyBDph = _VSluzbyBDph
        iZboziBDph = _ZboziBDph
        iVZboziBDph = _VZboziBDph
        iOdpocetSDph = _OdpocetSDph
        iVOdpocetSDph = _VOdpocetSDph
        iFakturaID = _FakturaID
        iZkratkaStat = _ZkratkaStat
        iZkratkaKontakt = _ZkratkaKontakt
        ' The item collection starts empty whatever the arguments are. Its creation sits among the
        ' other assignments, but it depends on none of them.
        iPolozky = New Collection()
        iKontaktID = _KontaktID
        iLokace = _Lokace

    End Sub

    Public ReadOnly Property Doklad() As String
        Get
            Return iDoklad
        End Get
    End Property

    Public ReadOnly Property ZkratkaStat() As String
        Get
            Return iZkratkaStat
        End Get
    End Property

    ''' <summary>
    ''' The property name differs in letter case from its field. Visual Basic names are
    ''' case-insensitive, so callers can write Zkratkakontakt or ZkratkaKontakt.
    ''' </summary>
    Public ReadOnly Property Zkratkakontakt() As String
        Get
            Return iZkratkaKontakt
        End Get
    End Property

    Public ReadOnly Property Popis() As String
        Get
            Return iPopis
        End Get
    End Property

    Public ReadOnly Property Datum() As Date
        Get
            Return iDatum
        End Get
    End Property

    Public ReadOnly Property Plneni() As Date
        Get
            Return iPlneni
        End Get
    End Property

    Public ReadOnly Property Splatnost() As Date
        Get
            Return iSplatnost
        End Get
    End Property

    Public ReadOnly Property DatUct() As Date
        Get
            Return iDatUct
        End Get
    End Property

    Public ReadOnly Property KonstSymbol() As String
        Get
            Return iKonstSymbol
        End Get
    End Property

    Public ReadOnly Property KodDph() As String
        Get
            Return iKodDph
        End Get
    End Property

    Public ReadOnly Property VarSymbol() As String
        Get
            Return iVarSymbol
        End Get
    End Property

    Public ReadOnly Property UhradaText() As String
        Get
            Return iUhradaText
        End Get
    End Property

    Public ReadOnly Property Predkontace() As String
        Get
            Return iPredkontace
        End Get
    End Property

    Public ReadOnly Property SazbaDphSnizena() As Double
        Get
            Return iSazbaDphSnizena
        End Get
    End Property

    Public ReadOnly Property SazbaDphZakladni() As Double
        Get
            Return iSazbaDphZakladni
        End Get
    End Property

    Public ReadOnly Property ZakladDphNulova() As Double
        Get
            Return iZakladDphNulova
        End Get
    End Property

    Public ReadOnly Property ZakladDphSnizena() As Double
        Get
            Return iZakladDphSnizena
        End Get
    End Property

    Public ReadOnly Property ZakladDphZakladni() As Double
        Get
            Return iZakladDphZakladni
        End Get
    End Property

    Public ReadOnly Property DphSnizena() As Double
        Get
            Return iDphSnizena
        End Get
    End Property

    Public ReadOnly Property DphZakladni() As Double
        Get
            Return iDphZakladni
        End Get
    End Property

    Public ReadOnly Property CenaCelkem() As Double
        Get
            Return iCenaCelkem
        End Get
    End Property

    Public ReadOnly Property Typ() As String
        Get
            Return iTyp
        End Get
    End Property

    Public ReadOnly Property Mena() As String
        Get
            Return iMena
        End Get
    End Property

    Public ReadOnly Property MenaPocet() As Integer
        Get
            Return iMenaPocet
        End Get
    End Property

    Public ReadOnly Property Kurz() As Double
        Get
            Return iKurz
        End Get
    End Property

    Public ReadOnly Property ZakladDphNulovaZ() As Double
        Get
            Return iZakladDphNulovaZ
        End Get
    End Property

    Public ReadOnly Property ZakladDphSnizenaZ() As Double
        Get
            Return iZakladDphSnizenaZ
        End Get
    End Property

    Public ReadOnly Property ZakladDphZakladniZ() As Double
        Get
            Return iZakladDphZakladniZ
        End Get
    End Property

    Public ReadOnly Property DphZakladniZ() As Double
        Get
            Return iDphZakladniZ
        End Get
    End Property

    Public ReadOnly Property DphSnizenaZ() As Double
        Get
            Return iDphSnizenaZ
        End Get
    End Property

    Public ReadOnly Property CenaCelkemZ() As Double
        Get
            Return iCenaCelkemZ
        End Get
    End Property

    Public ReadOnly Property Firma() As String
        Get
            Return iFirma
        End Get
    End Property

    Public ReadOnly Property Ulice() As String
        Get
            Return iUlice
        End Get
    End Property

    Public ReadOnly Property Mesto() As String
        Get
            Return iMesto
        End Get
    End Property

    Public ReadOnly Property Psc() As String
        Get
            Return iPsc
        End Get
    End Property

    Public ReadOnly Property Zeme() As String
        Get
            Return iZeme
        End Get
    End Property

    Public ReadOnly Property Ico() As String
        Get
            Return iIco
        End Get
    End Property

    Public ReadOnly Property Dic() As String
        Get
            Return iDic
        End Get
    End Property

    Public ReadOnly Property SluzbyBDph() As Double
        Get
            Return iSluzbyBDph
        End Get
    End Property

    Public ReadOnly Property VSluzbyBDph() As Double
        Get
            Return iVSluzbyBDph
        End Get
    End Property

    Public ReadOnly Property ZboziBDph() As Double
        Get
            Return iZboziBDph
        End Get
    End Property

    Public ReadOnly Property VZboziBDph() As Double
        Get
            Return iVZboziBDph
        End Get
    End Property

    Public ReadOnly Property OdpocetSDph() As Double
        Get
            Return iOdpocetSDph
        End Get
    End Property

    Public ReadOnly Property VOdpocetSDph() As Double
        Get
            Return iVOdpocetSDph
        End Get
    End Property

    Public ReadOnly Property FakturaID() As Integer
        Get
            Return iFakturaID
        End Get
    End Property

    ''' <summary>
    ''' Stays an empty string until it is set, because the constructor never assigns it.
    ''' </summary>
    Public Property PuvodniDoklad() As String
        Get
            Return iPuvodniDoklad
        End Get
        Set(ByVal value As String)
            iPuvodniDoklad = value
        End Set
    End Property
    Public Property PuvodniDokladDatum() As Date
        Get
            Return iPuvodniDokladDatum
        End Get
        Set(ByVal value As Date)
            iPuvodniDokladDatum = value
        End Set
    End Property

    Public ReadOnly Property KontaktID() As Integer
        Get
            Return iKontaktID
        End Get
    End Property

    Public ReadOnly Property Lokace() As Integer
        Get
            Return iLokace
        End Get
    End Property

    ''' <summary>
    ''' The property is typed String but stores an Integer, so values are converted implicitly in
    ''' both directions. The getter returns the default -1 as the text "-1". The setter accepts only
    ''' text that converts to an Integer, for example "3".
    ''' </summary>
    Public Property TypPolozky() As String
        Get
            Return iTypPolozky
        End Get
        Set(ByVal value As String)
            iTypPolozky = value
        End Set
    End Property

End Class

''' <summary>
''' Kolekce faktur
''' </summary>
Public Class Faktury

    ''' <summary>
    ''' Keys are Doklad values. Visual Basic Collection keys compare without regard to letter case,
    ''' so two Doklad values that differ only in case count as the same invoice.
    ''' </summary>
    Private icol As New Collection

    Public Sub Add(ByVal faktura As Faktura)
        ' A Faktura whose Doklad is already stored is dropped without any error. For example,
        ' adding invoices with Doklad A, B and A leaves Count at 2, and Item("A") returns the
        ' first A.
        If Not icol.Contains(faktura.Doklad) Then
            icol.Add(faktura, faktura.Doklad)
        End If
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return icol.Count
        End Get
    End Property

    Public ReadOnly Property Contains(ByVal key As String) As Boolean
        Get
            Return icol.Contains(key)
        End Get
    End Property

    ''' <summary>
    ''' The index is 1-based, as in every Visual Basic Collection: Item(1) is the first invoice
    ''' added. An index of 0 or of Count + 1 raises an exception.
    ''' </summary>
    Public ReadOnly Property Item(ByVal index As Integer) As Faktura
        Get
            Return icol.Item(index)
        End Get
    End Property

    ''' <summary>
    ''' A missing key raises an exception instead of returning Nothing, so call Contains first when
    ''' the Doklad may be absent.
    ''' </summary>
    Public ReadOnly Property Item(ByVal key As String) As Faktura
        Get
            Return icol.Item(key)
        End Get
    End Property


    ''' <summary>
    ''' konstruktor
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' vraci kolekci
    ''' </summary>
    Public ReadOnly Property Colection() As Collection
        Get
            ' Returns the internal collection itself. Items added through it bypass the duplicate
            ' check in Add and can also be added without a key.
            Return icol
        End Get
    End Property


End Class

''' <summary>
''' Has no constructor arguments. The prices start at 0 and Popis at Nothing until they are set.
''' </summary>
Public Class FakturaPolozka

    Private iCenaBezDPH As Double
    Private iCenaBezDPHCizi As Double
    Private iPopis As String
    Private isazbaDPH As Double

    Public Property CenaBezDPH() As Double
        Get
            Return iCenaBezDPH
        End Get
        Set(ByVal value As Double)
            iCenaBezDPH = value
        End Set
    End Property

    Public Property CenaBezDPHCizi() As Double
        Get
            Return iCenaBezDPHCizi
        End Get
        Set(ByVal value As Double)
            iCenaBezDPHCizi = value
        End Set
    End Property


    Public Property Popis() As String
        Get
            Return iPopis
        End Get
        Set(ByVal value As String)
            iPopis = value
        End Set
    End Property

End Class

''' <summary>
''' Kolekce polozek
''' </summary>
Public Class Polozky

    Private icol As New Collection

    Public Sub Add(ByVal polozka As Polozka)
        ' The key is Sazba as text; for example, Sazba 15 gives the key "15". There is no Contains
        ' check here, so adding a second Polozka with the same Sazba makes Collection.Add raise an
        ' ArgumentException, and the first Polozka stays.
        icol.Add(polozka, CStr(polozka.Sazba))
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return icol.Count
        End Get
    End Property

    Public ReadOnly Property Contains(ByVal key As String) As Boolean
        Get
            Return icol.Contains(key)
        End Get
    End Property

    ''' <summary>
    ''' The index is 1-based: Item(1) returns the first Polozka added.
    ''' </summary>
    Public ReadOnly Property Item(ByVal index As Integer) As Polozka
        Get
            Return icol.Item(index)
        End Get
    End Property

    ''' <summary>
    ''' Look up with the text form of the Sazba, for example Item("15"). Item(15) would select the
    ''' Integer overload and return the fifteenth entry by position instead.
    ''' </summary>
    Public ReadOnly Property Item(ByVal key As String) As Polozka
        Get
            Return icol.Item(key)
        End Get
    End Property


    ''' <summary>
    ''' konstruktor
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' vraci kolekci
    ''' </summary>
    Public ReadOnly Property Colection() As Collection
        Get
            ' Returns the internal collection itself, so changes made through it are seen by
            ' Count, Contains and Item.
            Return icol
        End Get
    End Property


End Class

''' <summary>
''' Holds amounts for one Sazba. Every field is set by the constructor and can be changed later.
''' Changing Sazba after the Polozka has been added to Polozky does not change the key it is stored
''' under.
''' </summary>
Public Class Polozka
    Private iSazba As Integer
    Private iZaklad As Double
    Private iDan As Double
    Private iSDani As Double
    Private iZakladCizi As Double
    Private iDanCizi As Double
    Private iSDaniCizi As Double
    Private iKurz As Double
    Private iIdMenaCizi As Integer
    Private iMenaCizi As String

    ''' <summary>
    ''' The values are stored as given. Zaklad, Dan and SDani are not checked against each other,
    ''' and the Cizi amounts are not checked against Kurz.
    ''' </summary>
    Public Sub New(ByVal sazba As Integer, ByVal zaklad As Double, ByVal dan As Double, ByVal sDani As Double, ByVal zakladCizi As Double, ByVal danCizi As Double, ByVal sDaniCizi As Double, ByVal Kurz As Double, ByVal IDMenaCizi As Integer, ByVal MenaCizi As String)
        Me.iSazba = sazba
        Me.iZaklad = zaklad
        Me.iDan = dan
        Me.iSDani = sDani
        Me.iZakladCizi = zakladCizi
        Me.iDanCizi = danCizi
        Me.iSDaniCizi = sDaniCizi
        Me.iKurz = Kurz
        Me.iIdMenaCizi = IDMenaCizi
        iMenaCizi = MenaCizi
    End Sub

    Public Property Sazba() As Integer
        Get
            Return iSazba
        End Get
        Set(ByVal value As Integer)
            iSazba = value
        End Set
    End Property
    Public Property Zaklad() As Double
        Get
            Return iZaklad
        End Get
        Set(ByVal value As Double)
            iZaklad = value
        End Set
    End Property
    Public Property Dan() As Double
        Get
            Return iDan
        End Get
        Set(ByVal value As Double)
            iDan = value
        End Set
    End Property
    Public Property SDani() As Double
        Get
            Return iSDani
        End Get
        Set(ByVal value As Double)
            iSDani = value
        End Set
    End Property
    Public Property ZakladCizi() As Double
        Get
            Return iZakladCizi
        End Get
        Set(ByVal value As Double)
            iZakladCizi = value
        End Set
    End Property
    Public Property DanCizi() As Double
        Get
            Return iDanCizi
        End Get
        Set(ByVal value As Double)
            iDanCizi = value
        End Set
    End Property
    Public Property SDaniCizi() As Double
        Get
            Return iSDaniCizi
        End Get
        Set(ByVal value As Double)
            iSDaniCizi = value
        End Set
    End Property
    Public Property Kurz() As Double
        Get
            Return iKurz
        End Get
        Set(ByVal value As Double)
            iKurz = value
        End Set
    End Property

    Public Property IDMenaCizi() As Integer
        Get
            Return Me.iIdMenaCizi
        End Get
        Set(ByVal value As Integer)
            iIdMenaCizi = value
        End Set
    End Property
    Public Property MenaCizi() As String
        Get
            Return Me.iMenaCizi
        End Get
        Set(ByVal value As String)
            iMenaCizi = value
        End Set
    End Property
End Class
End Namespace
