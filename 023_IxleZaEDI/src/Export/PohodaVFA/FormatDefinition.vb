' Holds the in-memory data for one invoice export as a set of classes nested in FormatDefinition.
' Faktury stores Faktura objects under the text of their FakturaID. Each Faktura gets its header
' data once, through its single constructor. That constructor also gives it an empty Rozuctovani
' and an empty plain Collection for items. Rozuctovani holds Ucet entries under a composite text
' key, and Polozky holds Polozka entries under their Sazba. All the keyed stores use
' Microsoft.VisualBasic.Collection, so positional access is 1-based and keys are strings.
Namespace Export.PohodaVFA
''' <summary>
''' Has no members of its own and only groups the nested types, so callers refer to them as
''' FormatDefinition.Faktury, FormatDefinition.Faktura and so on.
''' </summary>
Public Class FormatDefinition
    ''' <summary>
    ''' Keeps at most one Faktura per FakturaID, in the order they were first added.
    ''' </summary>
    Public Class Faktury
        ''' <summary>
        ''' Keys are the FakturaID integers converted to text, so an invoice with ID 42 is stored
        ''' under "42".
        ''' </summary>
        Private icol As New Collection
        Public Sub Add(ByVal faktura As Faktura)
            ' Adding a second Faktura whose FakturaID is already present does nothing: the first
            ' object stays and the new one is dropped without an error.
            If Not icol.Contains(faktura.FakturaID) Then
                icol.Add(faktura, faktura.FakturaID)
            End If
        End Sub
        Public ReadOnly Property Count() As Integer
            Get
                Return icol.Count
            End Get
        End Property
        ''' <summary>
        ''' Takes the key as text, so to look up invoice 42 pass "42"; Collection keys are compared
        ''' without regard to case.
        ''' </summary>
        Public ReadOnly Property Contains(ByVal key As String) As Boolean
            Get
                Return icol.Contains(key)
            End Get
        End Property
        ''' <summary>
        ''' Positions run from 1 to Count, not from 0; a position outside that range throws instead
        ''' of returning Nothing.
        ''' </summary>
        Public ReadOnly Property Item(ByVal index As Integer) As Faktura
            Get
                Return CType(icol(index), Faktura)
            End Get
        End Property
        ''' <summary>
        ''' Overload resolution decides the lookup: Item("42") finds the invoice with FakturaID 42,
        ''' while Item(42) returns the 42nd invoice added.
        ''' </summary>
        Public ReadOnly Property Item(ByVal key As String) As Faktura
            Get
                Return CType(icol(key), Faktura)
            End Get
        End Property
        ''' <summary>
        ''' Returns the internal collection object itself, so anything added through it skips the
        ''' duplicate check in Add and shows up in Count and Item.
        ''' </summary>
        Public ReadOnly Property Colection As Collection
            Get
                Return icol
            End Get
        End Property

    End Class
    ''' <summary>
    ''' After construction only Poznamka and Text can be changed; every other value is fixed by the
    ''' constructor, apart from the contents of Rozuctovani and Polozky.
    ''' </summary>
    Public Class Faktura
        'Adresa odberatele  
        Private iAdresaOdbNazev As String = ""
        Private iAdresaOdbUlice As String = ""
        Private iAdresaOdbMesto As String = ""
        Private iAdresaOdbPsc As String = ""
        Private iAdresaOdbStat As String = ""
        Private iAdresaOdbIco As String = ""
        Private iAdresaOdbDic As String = ""

        'Adresa projektu
        Private iAdresaPrjNazev As String = ""
        Private iAdresaPrjUlice As String = ""
        Private iAdresaPrjMesto As String = ""
        Private iAdresaPrjPsc As String = ""

        Private iKurz As Double = 0
        Private iPoznamka As String = ""
        ''' <summary>
        ''' The constructor assigns every field below except this one, so this is the only
        ''' initializer that survives construction.
        ''' </summary>
        Private iCastkaCelkemMena As Double = 0
        Private iCastkaZaokrouhleni As Double = 0
        Private iCastkaCizi As Double = 0
        ''' <summary>
        ''' The Now, -1, "P", "A", 20 and 10 initializers run for each instance but are overwritten
        ''' by the constructor.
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
        ''' Created empty in the constructor and never replaced, so every invoice owns a separate
        ''' Rozuctovani.
        ''' </summary>
        Private iRozuctovani As Rozuctovani
        Private iCleneniDPH As String
        ''' <summary>
        ''' This is a plain Collection, not the Polozky wrapper, so nothing here keys items by Sazba
        ''' or rejects duplicates.
        ''' </summary>
        Private iPolozky As Collection
        Private iIcDph As String


        Public ReadOnly Property AdresaOdbNazev() As String
            Get
                Return iAdresaOdbNazev
            End Get
        End Property
        Public ReadOnly Property AdresaOdbUlice() As String
            Get
                Return iAdresaOdbUlice
            End Get
        End Property
        Public ReadOnly Property AdresaOdbMesto() As String
            Get
                Return iAdresaOdbMesto
            End Get
        End Property
        Public ReadOnly Property AdresaOdbPsc() As String
            Get
                Return iAdresaOdbPsc
            End Get
        End Property
        Public ReadOnly Property AdresaOdbStat() As String
            Get
                Return iAdresaOdbStat
            End Get
        End Property
        Public ReadOnly Property AdresaOdbIco() As String
            Get
                Return iAdresaOdbIco
            End Get
        End Property
        Public ReadOnly Property AdresaOdbDic() As String
            Get
                Return iAdresaOdbDic
            End Get
        End Property
        'Adresa projektu
        Public ReadOnly Property AdresaPrjNazev() As String
            Get
                Return iAdresaPrjNazev
            End Get
        End Property
        Public ReadOnly Property AdresaPrjUlice() As String
            Get
                Return iAdresaPrjUlice
            End Get
        End Property
        Public ReadOnly Property AdresaPrjMesto() As String
            Get
                Return iAdresaPrjMesto
            End Get
        End Property
        Public ReadOnly Property AdresaPrjPsc() As String
            Get
                Return iAdresaPrjPsc
            End Get
        End Property
        Public ReadOnly Property Kurz() As Double
            Get
                Return iKurz
            End Get
        End Property
        ''' <summary>
        ''' Writable so callers can change the note after the invoice has been built from its source
        ''' data.
        ''' </summary>
        Public Property Poznamka() As String
            Get
                Return iPoznamka
            End Get
            Set(ByVal Value As String)
                iPoznamka = Value
            End Set
        End Property
        ''' <summary>
        ''' Always returns 0, because the constructor takes no value for it.
        ''' </summary>
        Public ReadOnly Property CastkaCelkemMena() As Double
            Get
                Return iCastkaCelkemMena
            End Get
        End Property
        Public ReadOnly Property CastkaZaokrouhleni() As Double
            Get
                Return iCastkaZaokrouhleni
            End Get
        End Property
        Public ReadOnly Property CastkaCizi() As Double
            Get
                Return iCastkaCizi
            End Get
        End Property
        Public ReadOnly Property DatumZmena() As Date
            Get
                Return iDatumZmena
            End Get
        End Property
        ''' <summary>
        ''' The value that Faktury turns into its key, so two invoices with equal IDs cannot both be
        ''' held in one Faktury.
        ''' </summary>
        Public ReadOnly Property FakturaID() As Integer
            Get
                Return iFakturaID
            End Get
        End Property
        Public Property Text() As String
            Get
                Return iText
            End Get
            Set(ByVal Value As String)
                iText = Value
            End Set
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
        ''' <summary>
        ''' The constructor takes the rate as a Double and stores it rounded to an Integer, so
        ''' fractional rates do not come back unchanged.
        ''' </summary>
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
        ''' Returns the value after it has passed through MKSoft.Export.GetAlfanumericChars in the
        ''' constructor, not the raw argument.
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
        ''' Always 1, because the constructor sets it to 1 whatever the source data holds.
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
        ''' Returns the invoice's own Rozuctovani object, so calling Add on the result changes this
        ''' invoice.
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
        ''' <summary>
        ''' Returns the invoice's own Collection; a caller that adds items must supply any key
        ''' itself, and Add without a key allows repeats.
        ''' </summary>
        Public ReadOnly Property Polozky() As Collection
            Get
                Return iPolozky
            End Get
        End Property
        Public ReadOnly Property IcDph() As String
            Get
                Return iIcDph
            End Get
        End Property

        ''' <summary>
        ''' All values are passed by position and many neighbouring parameters share a type (Double,
        ''' Date, String), so a swapped argument still compiles and silently lands in the wrong
        ''' field; match call sites against this order when adding a parameter.
        ''' </summary>
        Public Sub New(ByVal _AdresaOdbNazev As String, ByVal _AdresaOdbUlice As String, ByVal _AdresaOdbMesto As String, ByVal _AdresaOdbPsc As String, ByVal _AdresaOdbStat As String, ByVal _AdresaOdbIco As String, ByVal _AdresaOdbDic As String, ByVal _AdresaPrjNazev As String, ByVal _AdresaPrjUlice As String, ByVal _AdresaPrjMesto As String, ByVal _AdresaPrjPsc As String, ByVal _Kurz As Double, ByVal _Poznamka As String, ByVal _CastkaZaokrouhleni As Double, ByVal _CastkaCizi As Double, ByVal _DatumZmena As Date, ByVal _FakturaID As Integer, ByVal _Text As String, ByVal _PZ As String, ByVal _Zauctovana As String, ByVal _kUhradeCM As Double, ByVal _kUhrade As Double, ByVal _CenaCelkem As Double, ByVal _CenasDPHZakladni As Double, ByVal _CenaDPHZakladni As Double, ByVal _CenabezDPHZakladni As Double, ByVal _CenasDPHSnizena As Double, ByVal _CenaDPHSnizena As Double, ByVal _CenabezDPHSnizena As Double, ByVal _SazbaZakladni As Double, ByVal _SazbaSnizena As Double, ByVal _Mena As String, ByVal _KontaktID As Integer, ByVal _KontaktUcet As Integer, ByVal _ZpusobDopravy As String, ByVal _ZpusobUhrady As String, ByVal _DatumSplatnost As Date, ByVal _DUZP As Date, ByVal _DatumVystaveni As Date, ByVal _KonstantniSymbol As String, ByVal _VariabilniSymbol As String, ByVal _CisloFA As String, ByVal _TypFA As String, ByVal _TypText As String, ByVal _DatumVytvoreni As Date, ByVal _Predkontace As String, ByVal _UcetniJednotka As String, ByVal _CleneniDPH As String, ByVal _IcDph As String)
            iAdresaOdbNazev = _AdresaOdbNazev
            iAdresaOdbUlice = _AdresaOdbUlice
            iAdresaOdbMesto = _AdresaOdbMesto
            iAdresaOdbPsc = _AdresaOdbPsc
            iAdresaOdbStat = _AdresaOdbStat
            iAdresaOdbIco = _AdresaOdbIco
            iAdresaOdbDic = _AdresaOdbDic

            'Adresa projektu
            iAdresaPrjNazev = _AdresaPrjNazev
            iAdresaPrjUlice = _AdresaPrjUlice
            iAdresaPrjMesto = _AdresaPrjMesto
            iAdresaPrjPsc = _AdresaPrjPsc
            iKurz = _Kurz
            iPoznamka = _Poznamka
            iCastkaZaokrouhleni = _CastkaZaokrouhleni
            iCastkaCizi = _CastkaCizi
            iDatumZmena = _DatumZmena
            iFakturaID = _FakturaID
            iText = _Text
            iPZ = _PZ
            iZauctovana = _Zauctovana
            ikUhradeCM = _kUhradeCM
            ikUhrade = _kUhrade
            iCenaCelkem = _CenaCelkem
            iCenasDPHZakladni = _CenasDPHZakladni
            iCenaDPHZakladni = _CenaDPHZakladni
            iCenabezDPHZakladni = _CenabezDPHZakladni
            iCenasDPHSnizena = _CenasDPHSnizena
            iCenaDPHSnizena = _CenaDPHSnizena
            iCenabezDPHSnizena = _CenabezDPHSnizena
            ' CInt rounds to the nearest integer and sends exact halves to the even one, so 20.0
            ' gives 20, 10.4 gives 10, 20.5 gives 20 and 21.5 gives 22; a value outside the
            ' Integer range throws.
            iSazbaDPHZakladni = CInt(_SazbaZakladni)
            iSazbaDPHSnizena = CInt(_SazbaSnizena)
            iMena = _Mena
            iKontaktID = _KontaktID
            iKontaktUcet = _KontaktUcet
            iZpusobDopravy = _ZpusobDopravy
            iZpusobUhrady = _ZpusobUhrady
            iDatumSplatnost = _DatumSplatnost
            iDUZP = _DUZP
            iDatumVystaveni = _DatumVystaveni
            iKonstantniSymbol = _KonstantniSymbol
            iVariabilniSymbol = _VariabilniSymbol
            ' Only the processed result is kept; the unprocessed invoice number is not stored
            ' anywhere in this object.
            iCisloFa = MKSoft.Export.GetAlfanumericChars(_CisloFA)
            iTypFaktury = _TypFA
            iTypText = _TypText
            ' Set to a constant rather than taken from a parameter.
            iZmenaID = 1
            iDatumVytvoreni = _DatumVytvoreni
            iPredkontace = _Predkontace
            iUcetniJednotka = _UcetniJednotka
            ' A fresh Rozuctovani and a fresh item Collection per invoice mean that entries added
            ' to one invoice never appear in another.
            iRozuctovani = New Rozuctovani()
            iCleneniDPH = _CleneniDPH
            iPolozky = New Collection
            iIcDph = _IcDph
        End Sub
    End Class
    ''' <summary>
    ''' Keeps distinct Ucet entries, and drops an entry whose four values exactly match one already
    ''' stored.
    ''' </summary>
    Public Class Rozuctovani
        Private icol As New Collection
        Public Sub Add(ByVal _ucet As Ucet)
            ' The key joins f, Cena, FakturaID and PDHP with underscores, so Ucet(1500.5, 20,
            ' "604000", 7) becomes "604000_1500.5_7_20". Cena is turned into text with the current
            ' culture, so under a culture that uses a decimal comma the same entry gets
            ' "604000_1500,5_7_20". A second entry equal in all four parts is discarded, while
            ' entries differing in any part are kept.
            If Not icol.Contains(_ucet.f & "_" & _ucet.Cena & "_" & _ucet.FakturaID & "_" & _ucet.PDHP) Then
                icol.Add(_ucet, _ucet.f & "_" & _ucet.Cena & "_" & _ucet.FakturaID & "_" & _ucet.PDHP)
            End If
        End Sub
        Public ReadOnly Property Count() As Integer
            Get
                Return icol.Count
            End Get
        End Property
        ''' <summary>
        ''' Positions are 1-based as in Faktury.Item, and a key lookup needs the full composite text
        ''' built in Add.
        ''' </summary>
        Public ReadOnly Property Item(ByVal index As Integer) As Ucet
            Get
                Return CType(icol(index), Ucet)
            End Get
        End Property
        Public ReadOnly Property Item(ByVal key As String) As Ucet
            Get
                Return CType(icol(key), Ucet)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Fixed after construction, which keeps the Rozuctovani key built at Add in step with the
    ''' object's values.
    ''' </summary>
    Public Class Ucet
        Private iCena As Double = 0
        Private iPDPH As Integer = 20
        Private iUcet As String = ""
        Private iFakturaID As Integer = -1
        Public ReadOnly Property Cena() As Double
            Get
                Return iCena
            End Get
        End Property
        ''' <summary>
        ''' Supplies the last part of the Rozuctovani key.
        ''' </summary>
        Public ReadOnly Property PDHP() As Integer
            Get
                Return iPDPH
            End Get
        End Property
        ''' <summary>
        ''' Returns iUcet and supplies the first part of the Rozuctovani key.
        ''' </summary>
        Public ReadOnly Property f() As String
            Get
                Return iUcet
            End Get
        End Property
        Public ReadOnly Property FakturaID() As Integer
            Get
                Return iFakturaID
            End Get
        End Property
        ''' <summary>
        ''' Every field default above is replaced here, so those initializers never show through.
        ''' </summary>
        Public Sub New(ByVal _Cena As Double, ByVal _pdph As Integer, ByVal _ucet As String, ByVal _fakturaid As Integer)
            iCena = _Cena
            iPDPH = _pdph
            iUcet = _ucet
            iFakturaID = _fakturaid
        End Sub
    End Class
    ''' <summary>
    ''' Holds at most one Polozka per Sazba value.
    ''' </summary>
    Public Class Polozky
        Private icol As New Collection
        Public Sub Add(ByVal polozka As Polozka)
            ' The key is the Sazba converted to text, and Add does not check for an existing key
            ' first, so adding a second Polozka with the same Sazba throws instead of being
            ' skipped as in Faktury.Add.
            icol.Add(polozka, polozka.Sazba)
        End Sub
        Public ReadOnly Property Count() As Integer
            Get
                Return icol.Count
            End Get
        End Property
        ''' <summary>
        ''' Takes the rate as text, so Contains("20") tells whether an item with Sazba 20 was added.
        ''' </summary>
        Public ReadOnly Property Contains(ByVal key As String) As Boolean
            Get
                Return icol.Contains(key)
            End Get
        End Property
        Public ReadOnly Property Item(ByVal index As Integer) As Polozka
            Get
                Return CType(icol(index), Polozka)
            End Get
        End Property
        ''' <summary>
        ''' Item("20") returns the item with Sazba 20, while Item(20) returns the 20th item added,
        ''' as in Faktury.
        ''' </summary>
        Public ReadOnly Property Item(ByVal key As String) As Polozka
            Get
                Return CType(icol(key), Polozka)
            End Get
        End Property
        ''' <summary>
        ''' Returns the internal collection object itself, so adds made through it bypass the keying
        ''' done in Add.
        ''' </summary>
        Public ReadOnly Property Colection() As Collection
            Get
                Return icol
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Every property is writable, unlike Faktura and Ucet, so an item can be adjusted after it has
    ''' been built.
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
            Me.iMenaCizi = MenaCizi
        End Sub

        ''' <summary>
        ''' Polozky takes its key from Sazba only once, at Add, so changing Sazba later leaves the
        ''' item stored under its old rate text.
        ''' </summary>
        Public Property Sazba() As Integer
            Get
                Return iSazba
            End Get
            Set(ByVal Value As Integer)
                iSazba = Value
            End Set
        End Property
        Public Property Zaklad() As Double
            Get
                Return iZaklad
            End Get
            Set(ByVal Value As Double)
                iZaklad = Value
            End Set
        End Property
        Public Property Dan() As Double
            Get
                Return iDan
            End Get
            Set(ByVal Value As Double)
                iDan = Value
            End Set
        End Property
        Public Property SDani() As Double
            Get
                Return iSDani
            End Get
            Set(ByVal Value As Double)
                iSDani = Value
            End Set
        End Property
        Public Property ZakladCizi() As Double
            Get
                Return iZakladCizi
            End Get
            Set(ByVal Value As Double)
                iZakladCizi = Value
            End Set
        End Property
        Public Property DanCizi() As Double
            Get
                Return iDanCizi
            End Get
            Set(ByVal Value As Double)
                iDanCizi = Value
            End Set
        End Property
        Public Property SDaniCizi() As Double
            Get
                Return iSDaniCizi
            End Get
            Set(ByVal Value As Double)
                iSDaniCizi = Value
            End Set
        End Property
        ''' <summary>
        ''' Stored per item and separate from Faktura.Kurz; nothing here keeps the two values equal.
        ''' </summary>
        Public Property Kurz() As Double
            Get
                Return iKurz
            End Get
            Set(ByVal Value As Double)
                iKurz = Value
            End Set
        End Property
        Public Property IDMenaCizi() As Integer
            Get
                Return iIdMenaCizi
            End Get
            Set(ByVal Value As Integer)
                iIdMenaCizi = Value
            End Set
        End Property
        Public Property MenaCizi() As String
            Get
                Return iMenaCizi
            End Get
            Set(ByVal Value As String)
                iMenaCizi = Value
            End Set
        End Property
    End Class

End Class
End Namespace
