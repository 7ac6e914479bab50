' Holds invoice data for the VarioPrijate export as immutable records gathered in keyed
' collections. Callers build each Faktura through its single constructor, which fixes every value,
' including the ID used later as the collection key. After that they add Ucet lines to the
' Rozuctovani instance the invoice exposes, and put the invoice into Faktury. Both collections
' wrap a Microsoft.VisualBasic.Collection. They silently skip entries whose key is already
' present, and they return items by 1-based position or by key string. No state is shared between
' invoices except what a caller puts into the same Faktury or Rozuctovani instance.
Namespace Export.VarioPrijate
''' <summary>
''' Has no members of its own and only nests the invoice, account-split and collection types, so
''' code outside refers to them as FormatDefinition.Faktura and so on.
''' </summary>
Public Class FormatDefinition


    'Kolekce faktur
    Public Class Faktury
        ''' <summary>
        ''' Keys are invoice IDs converted to text, so the key for FakturaID 1234 is "1234".
        ''' Positions start at 1 and follow insertion order.
        ''' </summary>
        Private icol As New Collection

        ''' <summary>
        ''' Collection.Add throws when a key already exists, so the Contains check turns a duplicate
        ''' into a silent no-op. If two invoices share FakturaID 57, the first one added stays and
        ''' the second is dropped without notice. An invoice whose ID was passed as -1 gets key
        ''' "-1", and only one such invoice can be held.
        ''' </summary>
        Public Sub Add(ByVal faktura As Faktura)
            If icol.Contains(CType(faktura.FakturaID, String)) = False Then
                icol.Add(faktura, CType(faktura.FakturaID, String))
            End If
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return icol.Count
            End Get
        End Property

        ''' <summary>
        ''' This is the default property, so faktury("1234") gives True or False and not the
        ''' invoice. Code that needs the Faktura itself must call Item(key) explicitly. The key must
        ''' be the ID's text form, the same as Add builds.
        ''' </summary>
        Default Public ReadOnly Property Contains(ByVal key As String) As Boolean
            Get
                Return icol.Contains(key)
            End Get
        End Property

        Public ReadOnly Property Item(ByVal index As Integer) As Faktura
            Get
                ' The index is 1-based: Item(1) is the first invoice kept and Item(Count) the
                ' last. Item(0) or an index above Count makes the underlying Collection throw. The
                ' Object it returns is converted to Faktura on return.
                Return icol(index)
            End Get

        End Property

        Public ReadOnly Property Item(ByVal key As String) As Faktura
            Get
                ' Looks up by the ID text used in Add. A key that was never added, for example
                ' because that invoice was dropped as a duplicate, makes the Collection throw
                ' instead of returning Nothing.
                Return icol(key)
            End Get

        End Property
    End Class


    'Objekt Faktury
    Public Class Faktura
        ''' <summary>
        ''' Every field initializer in this class is overwritten by the only constructor, so these
        ''' defaults, such as rate 20 or Now for dates, are never seen by callers. No property has a
        ''' setter, so values are fixed once New returns.
        ''' </summary>
        Private iAdresaDodNazev As String = ""
        Private iAdresaDodUlice As String = ""
        Private iAdresaDodMesto As String = ""
        Private iAdresaDodPsc As String = ""
        Private iAdresaDodStat As String = ""
        Private iAdresaDodIco As String = ""
        Private iAdresaDodDic As String = ""
        Private iKurz As Double = 0
        Private iPoznamka As String = ""
        Private iCastkaZaokrouhleni As Double = 0
        Private iCisloInterni As String = ""
        Private iCastkaZaklad As Double = 0
        Private iCastkaDph As Double = 0
        Private iCastkaCelkem As Double = 0
        Private iCastkaZaloha As Double = 0
        Private iCastka As Double = 0
        ''' <summary>
        ''' Now is evaluated per instance at construction, but the constructor replaces it with the
        ''' caller's date right away.
        ''' </summary>
        Private iDatumZmena As Date = Now
        Private iFakturaID As Integer = -1
        Private iText As String = ""
        Private iPZ As String = "P"
        Private iZauctovana As String = "A"
        Private ikUhradeCM As Double = 0
        Private ikUhrade As Double = 0
        Private iCenaCelkem As Double = 0
        Private iCenasDPHZakladni As Double = 0
        Private iCenaDPHZakladni As Double = 0
        Private iCenabezDPHZakladni As Double = 0
        Private iCenasDPHSnizena As Double = 0
        Private iCenaDPHSnizena As Double = 0
        Private iCenabezDPHSnizena As Double = 0
        Private iSazbaDPHZakladni As Integer = 20
        Private iSazbaDPHSnizena As Integer = 10
        Private iMena As String = ""
        Private iKontaktID As Integer = -1
        Private iKontaktUcet As Integer = 1
        Private iZpusobDopravy As String = ""
        Private iZpusobUhrady As String = ""
        Private iDatumSplatnost As Date = Now
        Private iDUZP As Date = Now
        Private iDatumVystaveni As Date = Now
        Private iKonstantniSymbol As String = ""
        Private iVariabilniSymbol As String = ""
        Private iCisloFa As String = ""
        Private iTypFaktury As String = ""
        Private iTypText As String = ""
        Private iZmenaID As Integer = 1
        Private iDatumVytvoreni As Date = Now
        Private iPredkontace As String = ""
        Private iUcetniJednotka As String = ""
        ''' <summary>
        ''' This is the only member whose contents can change after construction. The read-only
        ''' property returns this same instance, so Add calls made through Faktura.Rozuctovani stay
        ''' with the invoice.
        ''' </summary>
        Private iRozuctovani As Rozuctovani
        Private iCleneniDPH As String = ""

        Public ReadOnly Property AdresaDodNazev() As String
            Get
                Return iAdresaDodNazev
            End Get
        End Property
        Public ReadOnly Property AdresaDodUlice() As String
            Get
                Return iAdresaDodUlice
            End Get
        End Property
        Public ReadOnly Property AdresaDodMesto() As String
            Get
                Return iAdresaDodMesto
            End Get
        End Property
        ''' <summary>
        ''' Returns the same field that the constructor fills from the _AdresaDodPsc argument.
        ''' </summary>
        Public ReadOnly Property AdresaOdbPsc() As String
            Get
                Return iAdresaDodPsc
            End Get
        End Property

        Public ReadOnly Property AdresaDodStat() As String
            Get
                Return iAdresaDodStat
            End Get
        End Property
        Public ReadOnly Property AdresaDodIco() As String
            Get
                Return iAdresaDodIco
            End Get
        End Property
        Public ReadOnly Property AdresaDodDic() As String
            Get
                Return iAdresaDodDic
            End Get
        End Property
        Public ReadOnly Property Kurz() As Double
            Get
                Return iKurz
            End Get
        End Property
        Public ReadOnly Property Poznamka() As String
            Get
                Return iPoznamka
            End Get
        End Property
        Public ReadOnly Property CastkaZaokrouhleni() As Double
            Get
                Return iCastkaZaokrouhleni
            End Get
        End Property
        Public ReadOnly Property CisloInterni() As String
            Get
                Return iCisloInterni
            End Get
        End Property
        Public ReadOnly Property CastkaZaklad() As Double
            Get
                Return iCastkaZaklad
            End Get
        End Property
        Public ReadOnly Property CastkaDph() As Double
            Get
                Return iCastkaDph
            End Get
        End Property
        Public ReadOnly Property CastkaCelkem() As Double
            Get
                Return iCastkaCelkem
            End Get
        End Property
        Public ReadOnly Property CastkaZaloha() As Double
            Get
                Return iCastkaZaloha
            End Get
        End Property
        Public ReadOnly Property Castka() As Double
            Get
                Return iCastka
            End Get
        End Property
        Public ReadOnly Property DatumZmena() As Date
            Get
                Return iDatumZmena
            End Get
        End Property
        ''' <summary>
        ''' The Faktury collection uses this value as its key, so it has to be final when the
        ''' invoice is added.
        ''' </summary>
        Public ReadOnly Property FakturaID() As Integer
            Get
                Return iFakturaID
            End Get
        End Property
        Public ReadOnly Property Text() As String
            Get
                Return iText
            End Get
        End Property
        Public ReadOnly Property PZ() As String
            Get
                Return iPZ
            End Get
        End Property
        Public ReadOnly Property Zauctovana() As String
            Get
                Return iZauctovana
            End Get
        End Property
        Public ReadOnly Property kUhradeCM() As Double
            Get
                Return ikUhradeCM
            End Get
        End Property
        Public ReadOnly Property kUhrade() As Double
            Get
                Return ikUhrade
            End Get
        End Property
        Public ReadOnly Property CenaCelkem() As Double
            Get
                Return iCenaCelkem
            End Get
        End Property
        Public ReadOnly Property CenasDPHZakladni() As Double
            Get
                Return iCenasDPHZakladni
            End Get
        End Property
        Public ReadOnly Property CenaDPHZakladni() As Double
            Get
                Return iCenaDPHZakladni
            End Get
        End Property
        Public ReadOnly Property CenabezDPHZakladni() As Double
            Get
                Return iCenabezDPHZakladni
            End Get
        End Property
        Public ReadOnly Property CenasDPHSnizena() As Double
            Get
                Return iCenasDPHSnizena
            End Get
        End Property
        Public ReadOnly Property CenaDPHSnizena() As Double
            Get
                Return iCenaDPHSnizena
            End Get
        End Property
        Public ReadOnly Property CenabezDPHSnizena() As Double
            Get
                Return iCenabezDPHSnizena
            End Get
        End Property
        Public ReadOnly Property SazbaDPHZakladni() As Integer
            Get
                Return iSazbaDPHZakladni
            End Get
        End Property
        Public ReadOnly Property SazbaDPHSnizena() As Integer
            Get
                Return iSazbaDPHSnizena
            End Get
        End Property
        Public ReadOnly Property Mena() As String
            Get
                Return iMena
            End Get
        End Property
        Public ReadOnly Property KontaktID() As Integer
            Get
                Return iKontaktID
            End Get
        End Property
        Public ReadOnly Property KontaktUcet() As Integer
            Get
                Return iKontaktUcet
            End Get
        End Property
        Public ReadOnly Property ZpusobDopravy() As String
            Get
                Return iZpusobDopravy
            End Get
        End Property
        Public ReadOnly Property ZpusobUhrady() As String
            Get
                Return iZpusobUhrady
            End Get
        End Property
        Public ReadOnly Property DatumSplatnost() As Date
            Get
                Return iDatumSplatnost
            End Get
        End Property
        Public ReadOnly Property DUZP() As Date
            Get
                Return iDUZP
            End Get
        End Property
        Public ReadOnly Property DatumVystaveni() As Date
            Get
                Return iDatumVystaveni
            End Get
        End Property
        Public ReadOnly Property KonstantniSymbol() As String
            Get
                Return iKonstantniSymbol
            End Get
        End Property
        Public ReadOnly Property VariabilniSymbol() As String
            Get
                Return iVariabilniSymbol
            End Get
        End Property
        ''' <summary>
        ''' Returns the value stored after filtering through PohodaVFA.Export.GetOnlyNumbers, so it
        ''' can differ from the _CisloFA text passed to New.
        ''' </summary>
        Public ReadOnly Property CisloFA() As String
            Get
                Return iCisloFa
            End Get
        End Property
        Public ReadOnly Property TypFaktury() As String
            Get
                Return iTypFaktury
            End Get
        End Property
        Public ReadOnly Property TypText() As String
            Get
                Return iTypText
            End Get
        End Property
        ''' <summary>
        ''' Always 1, because the constructor sets it to a constant and has no parameter for it.
        ''' </summary>
        Public ReadOnly Property ZmenaID() As Integer
            Get
                Return iZmenaID
            End Get
        End Property
        Public ReadOnly Property DatumVytvoreni() As Date
            Get
                Return iDatumVytvoreni
            End Get
        End Property
        Public ReadOnly Property Predkontace() As String
            Get
                Return iPredkontace
            End Get
        End Property
        Public ReadOnly Property UcetniJednotka() As String
            Get
                Return iUcetniJednotka
            End Get
        End Property
        ''' <summary>
        ''' Starts empty for each invoice. Callers fill it through this reference, since Faktura
        ''' offers no other way to add account lines.
        ''' </summary>
        Public ReadOnly Property Rozuctovani() As Rozuctovani
            Get
                Return iRozuctovani
            End Get
        End Property
        Public ReadOnly Property CleneniDPH() As String
            Get
                Return iCleneniDPH
            End Get
        End Property
        'konstruktor
        Public Sub New(ByVal _AdresaDodNazev As String, ByVal _AdresaDodUlice As String, ByVal _AdresaDodMesto As String, ByVal _AdresaDodPsc As String, _
        ByVal _AdresaDodStat As String, ByVal _AdresaDodIco As String, ByVal _AdresaDodDic As String, ByVal _Kurz As Double, _
        ByVal _Poznamka As String, ByVal _CastkaZaokrouhleni As Double, ByVal _CisloInterni As String, ByVal _CastkaZaklad As Double, _
        ByVal _CastkaDph As Double, ByVal _CastkaCelkem As Double, ByVal _CastkaZaloha As Double, ByVal _Castka As Double, ByVal _DatumZmena As Date, _
        ByVal _FakturaID As Integer, ByVal _Text As String, ByVal _PZ As String, ByVal _Zauctovana As String, ByVal _kUhradeCM As Double, _
        ByVal _kUhrade As Double, ByVal _CenaCelkem As Double, ByVal _CenasDPHZakladni As Double, ByVal _CenaDPHZakladni As Double, _
        ByVal _CenabezDPHZakladni As Double, ByVal _CenasDPHSnizena As Double, ByVal _CenaDPHSnizena As Double, ByVal _CenabezDPHSnizena As Double, _
        ByVal _SazbaZakladni As Double, ByVal _SazbaSnizena As Double, ByVal _Mena As String, ByVal _KontaktID As Integer, ByVal _KontaktUcet As Integer, _
        ByVal _ZpusobDopravy As String, ByVal _ZpusobUhrady As String, ByVal _DatumSplatnost As Date, ByVal _DUZP As Date, ByVal _DatumVystaveni As Date, _
        ByVal _KonstantniSymbol As String, ByVal _VariabilniSymbol As String, ByVal _CisloFA As String, ByVal _TypFA As String, ByVal _TypText As String, _
        ByVal _DatumVytvoreni As Date, ByVal _Predkontace As String, ByVal _UcetniJednotka As String, ByVal _CleneniDPH As String)

            Me.iAdresaDodNazev = _AdresaDodNazev
            Me.iAdresaDodUlice = _AdresaDodUlice
            Me.iAdresaDodMesto = _AdresaDodMesto
            Me.iAdresaDodPsc = _AdresaDodPsc
            Me.iAdresaDodStat = _AdresaDodStat
            Me.iAdresaDodIco = _AdresaDodIco
            Me.iAdresaDodDic = _AdresaDodDic
            Me.iKurz = _Kurz
            Me.iPoznamka = _Poznamka
            Me.iCastkaZaokrouhleni = _CastkaZaokrouhleni
            Me.iCisloInterni = _CisloInterni
            Me.iCastkaZaklad = _CastkaZaklad
            Me.iCastkaDph = _CastkaDph
            Me.iCastkaCelkem = _CastkaCelkem
            Me.iCastkaZaloha = _CastkaZaloha
            Me.iCastka = _Castka
            Me.iDatumZmena = _DatumZmena
            Me.iFakturaID = _FakturaID
            Me.iText = _Text
            Me.iPZ = _PZ
            Me.iZauctovana = _Zauctovana
            Me.ikUhradeCM = _kUhradeCM
            Me.ikUhrade = _kUhrade
            Me.iCenaCelkem = _CenaCelkem
            Me.iCenasDPHZakladni = _CenasDPHZakladni
            Me.iCenaDPHZakladni = _CenaDPHZakladni
            Me.iCenabezDPHZakladni = _CenabezDPHZakladni
            Me.iCenasDPHSnizena = _CenasDPHSnizena
            Me.iCenaDPHSnizena = _CenaDPHSnizena
            Me.iCenabezDPHSnizena = _CenabezDPHSnizena
            ' The rates arrive as Double but are stored as Integer through CInt, which rounds
            ' halves to the even neighbour. For example, 20.5 becomes 20 and 21.5 becomes 22, and
            ' a value outside the Integer range throws OverflowException.
            Me.iSazbaDPHZakladni = CInt(_SazbaZakladni)
            Me.iSazbaDPHSnizena = CInt(_SazbaSnizena)
            Me.iMena = _Mena
            Me.iKontaktID = _KontaktID
            Me.iKontaktUcet = _KontaktUcet
            Me.iZpusobDopravy = _ZpusobDopravy
            Me.iZpusobUhrady = _ZpusobUhrady
            Me.iDatumSplatnost = _DatumSplatnost
            Me.iDUZP = _DUZP
            Me.iDatumVystaveni = _DatumVystaveni
            Me.iKonstantniSymbol = _KonstantniSymbol
            Me.iVariabilniSymbol = _VariabilniSymbol
            ' The raw invoice number is not kept. Only the result of GetOnlyNumbers is stored, so
            ' CisloFA reflects that call's output.
            Me.iCisloFa = PohodaVFA.Export.GetOnlyNumbers(_CisloFA)
            Me.iTypFaktury = _TypFA
            Me.iTypText = _TypText
            ' Ignores whatever change counter the source data had. Every invoice built here
            ' reports ZmenaID 1.
            Me.iZmenaID = 1
            Me.iDatumVytvoreni = _DatumVytvoreni
            Me.iPredkontace = _Predkontace
            Me.iUcetniJednotka = _UcetniJednotka
            ' Each invoice gets its own empty split collection, so account lines are never shared
            ' between invoices unless a caller adds the same Ucet object to both.
            Me.iRozuctovani = New Rozuctovani
            Me.iCleneniDPH = _CleneniDPH
        End Sub

    End Class

    ''' <summary>
    ''' Holds the account-split lines of one invoice, keyed by their combined values so that an
    ''' exact repeat of a line is stored once.
    ''' </summary>
    Public Class Rozuctovani
        ''' <summary>
        ''' Keys combine account, amount, invoice ID and rate, and positions are 1-based in
        ''' insertion order.
        ''' </summary>
        Private icol As New Collection

        Public Sub Add(ByVal _ucet As Ucet)
            ' The key is built by string concatenation, so account "604000", amount 1500.5,
            ' invoice 12 and rate 20 give "604000_1500.5_12_20". The Double is formatted with the
            ' current culture, which can make it "604000_1500,5_12_20". Two lines that match in
            ' all four values collapse into one, and the second line's amount is not added to the
            ' first.
            If icol.Contains(_ucet.g & "_" & _ucet.Cena & "_" & _ucet.FakturaID & "_" & _ucet.PDHP) = False Then
                icol.Add(_ucet, _ucet.g & "_" & _ucet.Cena & "_" & _ucet.FakturaID & "_" & _ucet.PDHP)
            End If
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return icol.Count
            End Get
        End Property

        ''' <summary>
        ''' Both Item overloads are default, so r(1) picks the 1-based position while
        ''' r("604000_1500.5_12_20") picks the key. A numeric string such as "1" goes to the key
        ''' overload and is looked up as a key.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Ucet
            Get
                Return icol(index)
            End Get

        End Property

        ''' <summary>
        ''' Needs the exact key text built in Add, including the culture-formatted amount. A key not
        ''' present makes the Collection throw.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal key As String) As Ucet
            Get
                Return icol(key)
            End Get

        End Property

    End Class

    ''' <summary>
    ''' One account-split line: an amount, a rate, an account string and the owning invoice ID. All
    ''' four values are set only by the constructor and are exposed read-only.
    ''' </summary>
    Public Class Ucet

        Private iCena As Double = 0
        ''' <summary>
        ''' Like the other initializers here, this default is always replaced by the _pdph argument
        ''' in the only constructor.
        ''' </summary>
        Private iPDPH As Integer = 20
        Private iUcet As String = ""
        Private iFakturaID As Integer = -1

        Public ReadOnly Property Cena() As Double
            Get
                Return iCena
            End Get
        End Property
        ''' <summary>
        ''' Returns the rate passed as _pdph. Rozuctovani puts it last in the line key.
        ''' </summary>
        Public ReadOnly Property PDHP() As Integer
            Get
                Return iPDPH
            End Get
        End Property
        ''' <summary>
        ''' Returns the string passed as _ucet to the constructor. Rozuctovani puts it first in the
        ''' line key.
        ''' </summary>
        Public ReadOnly Property g() As String
            Get
                Return iUcet
            End Get
        End Property
        ''' <summary>
        ''' Given separately by the caller and not checked against the invoice whose Rozuctovani
        ''' receives the line. It forms part of the duplicate key, so the same account, amount and
        ''' rate under two IDs count as different lines.
        ''' </summary>
        Public ReadOnly Property FakturaID() As Integer
            Get
                Return iFakturaID
            End Get
        End Property
        ''' <summary>
        ''' Stores the four values unchanged. No rounding or validation happens here, so the
        ''' amount's full Double precision reaches the Rozuctovani key.
        ''' </summary>
        Public Sub New(ByVal _Cena As Double, ByVal _pdph As Integer, ByVal _ucet As String, _
            ByVal _fakturaid As Integer)
            Me.iCena = _Cena
            Me.iPDPH = _pdph
            Me.iUcet = _ucet
            Me.iFakturaID = _fakturaid
        End Sub
    End Class


End Class
End Namespace
