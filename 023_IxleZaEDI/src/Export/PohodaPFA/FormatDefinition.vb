' Holds invoice data for the export as plain in-memory objects. Faktury gathers Faktura records
' keyed by their FakturaID. Each Faktura carries its header values plus one Rozuctovani, which
' gathers Ucet lines keyed by account, amount, invoice ID and rate. Faktura and Ucet get every
' value through a constructor and expose it only through read-only properties, so neither can be
' edited after it is built. The only part that grows after construction is the Rozuctovani: each
' Faktura creates an empty one, and callers fill it through the Rozuctovani property. Both
' collections skip an item whose key is already present instead of raising an error.
Namespace Export.PohodaPFA
''' <summary>
''' FormatDefinition has no members of its own and only groups the nested types, so outside code
''' refers to them as FormatDefinition.Faktura, FormatDefinition.Ucet and so on.
''' </summary>
Public Class FormatDefinition
    ''' <summary>
    ''' Keyed collection of invoices built on Microsoft.VisualBasic.Collection, where each invoice
    ''' is stored under the text form of its FakturaID.
    ''' </summary>
    Public Class Faktury
        ''' <summary>
        ''' Backing store shared by Add, Count, Contains and both Item overloads; Collection keeps
        ''' insertion order, so the position index follows the order in which Add accepted invoices.
        ''' </summary>
        Private icol As New Collection
        Public Sub Add(ByVal faktura As Faktura)
            ' Adding an invoice whose FakturaID is already present does nothing, so the first
            ' invoice with a given ID wins. For example, adding two invoices with FakturaID 42
            ' leaves Count at 1, and Item("42") returns the first one. Invoices built with the
            ' same ID, such as -1, collapse into a single entry.
            If Not icol.Contains(CStr(faktura.FakturaID)) Then
                icol.Add(faktura, CStr(faktura.FakturaID))
            End If
        End Sub
        Public ReadOnly Property Count() As Integer
            Get
                Return icol.Count
            End Get
        End Property
        ''' <summary>
        ''' Position lookup is 1-based, as Collection requires: Item(1) is the first invoice
        ''' accepted, Item(Count) is the last, and 0 or Count + 1 throws. Overload resolution
        ''' matters here: Item(42) reads position 42, while Item("42") reads the invoice whose
        ''' FakturaID is 42.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Faktura
            Get
                Return CType(icol.Item(index), Faktura)
            End Get
        End Property
        ''' <summary>
        ''' Key lookup throws when no invoice was added under that key, so check Contains first when
        ''' the ID may be absent.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal key As String) As Faktura
            Get
                Return CType(icol.Item(key), Faktura)
            End Get
        End Property
        ''' <summary>
        ''' A parameterized read-only property rather than a method; pass CStr of a FakturaID to
        ''' learn whether Add has already accepted an invoice with that ID.
        ''' </summary>
        Public ReadOnly Property Contains(ByVal key As String) As Boolean
            Get
                Return icol.Contains(key)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Immutable invoice record. The only constructor assigns every field, so the initializer
    ''' values below, such as "P", "A", 20, 10 and Now, are replaced by whatever the caller passes.
    ''' The only exception is ZmenaID, which the constructor sets itself.
    ''' </summary>
    Public Class Faktura
        Private iAdresaDodNazev As String = ""
        Public ReadOnly Property AdresaDodNazev() As String
            Get
                Return iAdresaDodNazev
            End Get
        End Property
        Private iAdresaDodUlice As String = ""
        Public ReadOnly Property AdresaDodUlice() As String
            Get
                Return iAdresaDodUlice
            End Get
        End Property
        Private iAdresaDodMesto As String = ""
        Public ReadOnly Property AdresaDodMesto() As String
            Get
                Return iAdresaDodMesto
            End Get
        End Property
        Private iAdresaDodPsc As String = ""
        ''' <summary>
        ''' AdresaOdbPsc returns the value the constructor received as _AdresaDodPsc, the same
        ''' parameter family as the other AdresaDod properties.
        ''' </summary>
        Public ReadOnly Property AdresaOdbPsc() As String
            Get
                Return iAdresaDodPsc
            End Get
        End Property
        Private iAdresaDodStat As String = ""
        Public ReadOnly Property AdresaDodStat() As String
            Get
                Return iAdresaDodStat
            End Get
        End Property
        Private iAdresaDodIco As String = ""
        Public ReadOnly Property AdresaDodIco() As String
            Get
                Return iAdresaDodIco
            End Get
        End Property
        Private iAdresaDodDic As String = ""
        Public ReadOnly Property AdresaDodDic() As String
            Get
                Return iAdresaDodDic
            End Get
        End Property
        Private iKurz As Double = 0
        Public ReadOnly Property Kurz() As Double
            Get
                Return iKurz
            End Get
        End Property
        Private iPoznamka As String = ""
        Public ReadOnly Property Poznamka() As String
            Get
                Return iPoznamka
            End Get
        End Property
        Private iCastkaZaokrouhleni As Double = 0
        Public ReadOnly Property CastkaZaokrouhleni() As Double
            Get
                Return iCastkaZaokrouhleni
            End Get
        End Property
        Private iCisloInterni As String = ""
        Public ReadOnly Property CisloInterni() As String
            Get
                Return iCisloInterni
            End Get
        End Property
        Private iCastkaZaklad As Double = 0
        Public ReadOnly Property CastkaZaklad() As Double
            Get
                Return iCastkaZaklad
            End Get
        End Property
        Private iCastkaDph As Double = 0
        Public ReadOnly Property CastkaDph() As Double
            Get
                Return iCastkaDph
            End Get
        End Property
        Private iCastkaCelkem As Double = 0
        Public ReadOnly Property CastkaCelkem() As Double
            Get
                Return iCastkaCelkem
            End Get
        End Property
        Private iCastkaZaloha As Double = 0
        Public ReadOnly Property CastkaZaloha() As Double
            Get
                Return iCastkaZaloha
            End Get
        End Property
        Private iCastka As Double = 0
        Public ReadOnly Property Castka() As Double
            Get
                Return iCastka
            End Get
        End Property
        Private iDatumZmena As Date = Now
        Public ReadOnly Property DatumZmena() As Date
            Get
                Return iDatumZmena
            End Get
        End Property
        Private iFakturaID As Integer = -1
        Public ReadOnly Property FakturaID() As Integer
            Get
                Return iFakturaID
            End Get
        End Property
        Private iText As String = ""
        Public ReadOnly Property Text() As String
            Get
                Return iText
            End Get
        End Property
        Private iPZ As String = "P"
        Public ReadOnly Property PZ() As String
            Get
                Return iPZ
            End Get
        End Property
        Private iZauctovana As String = "A"
        Public ReadOnly Property Zauctovana() As String
            Get
                Return iZauctovana
            End Get
        End Property
        Private ikUhradeCM As Double = 0
        Public ReadOnly Property kUhradeCM() As Double
            Get
                Return ikUhradeCM
            End Get
        End Property
        Private ikUhrade As Double = 0
        Public ReadOnly Property kUhrade() As Double
            Get
                Return ikUhrade
            End Get
        End Property
        Private iCenaCelkem As Double = 0
        Public ReadOnly Property CenaCelkem() As Double
            Get
                Return iCenaCelkem
            End Get
        End Property
        Private iCenasDPHZakladni As Double = 0
        Public ReadOnly Property CenasDPHZakladni() As Double
            Get
                Return iCenasDPHZakladni
            End Get
        End Property
        Private iCenaDPHZakladni As Double = 0
        Public ReadOnly Property CenaDPHZakladni() As Double
            Get
                Return iCenaDPHZakladni
            End Get
        End Property
        Private iCenabezDPHZakladni As Double = 0
        Public ReadOnly Property CenabezDPHZakladni() As Double
            Get
                Return iCenabezDPHZakladni
            End Get
        End Property
        Private iCenasDPHSnizena As Double = 0
        Public ReadOnly Property CenasDPHSnizena() As Double
            Get
                Return iCenasDPHSnizena
            End Get
        End Property
        Private iCenaDPHSnizena As Double = 0
        Public ReadOnly Property CenaDPHSnizena() As Double
            Get
                Return iCenaDPHSnizena
            End Get
        End Property
        Private iCenabezDPHSnizena As Double = 0
        Public ReadOnly Property CenabezDPHSnizena() As Double
            Get
                Return iCenabezDPHSnizena
            End Get
        End Property
        ''' <summary>
        ''' Stored as Integer even though the constructor takes both rates as Double; see the
        ''' conversion in the constructor.
        ''' </summary>
        Private iSazbaDPHZakladni As Integer = 20
        Public ReadOnly Property SazbaDPHZakladni() As Integer
            Get
                Return iSazbaDPHZakladni
            End Get
        End Property
        Private iSazbaDPHSnizena As Integer = 10
        Public ReadOnly Property SazbaDPHSnizena() As Integer
            Get
                Return iSazbaDPHSnizena
            End Get
        End Property
        Private iMena As String = ""
        Public ReadOnly Property Mena() As String
            Get
                Return iMena
            End Get
        End Property
        Private iKontaktID As Integer = -1
        Public ReadOnly Property KontaktID() As Integer
            Get
                Return iKontaktID
            End Get
        End Property
        Private iKontaktUcet As Integer = 1
        Public ReadOnly Property KontaktUcet() As Integer
            Get
                Return iKontaktUcet
            End Get
        End Property
        Private iZpusobDopravy As String = ""
        Public ReadOnly Property ZpusobDopravy() As String
            Get
                Return iZpusobDopravy
            End Get
        End Property
        Private iZpusobUhrady As String = ""
        Public ReadOnly Property ZpusobUhrady() As String
            Get
                Return iZpusobUhrady
            End Get
        End Property
        Private iDatumSplatnost As Date = Now
        Public ReadOnly Property DatumSplatnost() As Date
            Get
                Return iDatumSplatnost
            End Get
        End Property
        Private iDUZP As Date = Now
        Public ReadOnly Property DUZP() As Date
            Get
                Return iDUZP
            End Get
        End Property
        Private iDatumVystaveni As Date = Now
        Public ReadOnly Property DatumVystaveni() As Date
            Get
                Return iDatumVystaveni
            End Get
        End Property
        Private iKonstantniSymbol As String = ""
        Public ReadOnly Property KonstantniSymbol() As String
            Get
                Return iKonstantniSymbol
            End Get
        End Property
        Private iVariabilniSymbol As String = ""
        Public ReadOnly Property VariabilniSymbol() As String
            Get
                Return iVariabilniSymbol
            End Get
        End Property
        Private iCisloFa As String = ""
        Public ReadOnly Property CisloFA() As String
            Get
                Return iCisloFa
            End Get
        End Property
        Private iTypFaktury As String = ""
        Public ReadOnly Property TypFaktury() As String
            Get
                Return iTypFaktury
            End Get
        End Property
        Private iTypText As String = ""
        Public ReadOnly Property TypText() As String
            Get
                Return iTypText
            End Get
        End Property
        Private iZmenaID As Integer = 1
        Public ReadOnly Property ZmenaID() As Integer
            Get
                Return iZmenaID
            End Get
        End Property
        Private iDatumVytvoreni As Date = Now
        Public ReadOnly Property DatumVytvoreni() As Date
            Get
                Return iDatumVytvoreni
            End Get
        End Property
        Private iPredkontace As String = ""
        Public ReadOnly Property Predkontace() As String
            Get
                Return iPredkontace
            End Get
        End Property
        Private iUcetniJednotka As String = ""
        Public ReadOnly Property UcetniJednotka() As String
            Get
                Return iUcetniJednotka
            End Get
        End Property
        ''' <summary>
        ''' Created fresh by the constructor, so it is not Nothing on a built invoice. The property
        ''' is read-only but returns the live collection object, and callers add Ucet lines through
        ''' it.
        ''' </summary>
        Private iRozuctovani As Rozuctovani
        Public ReadOnly Property Rozuctovani() As Rozuctovani
            Get
                Return iRozuctovani
            End Get
        End Property
        Private iCleneniDPH As String = ""
        Public ReadOnly Property CleneniDPH() As String
            Get
                Return iCleneniDPH
            End Get
        End Property
        Private iJeZahranicni As Boolean
        Public ReadOnly Property JeZahranicni() As Boolean
            Get
                Return iJeZahranicni
            End Get
        End Property
        ''' <summary>
        ''' Unlike the other String fields, these two have no initializer; they hold exactly what
        ''' the constructor receives, which may be Nothing.
        ''' </summary>
        Private iIcDph As String
        Public ReadOnly Property IcDph() As String
            Get
                Return iIcDph
            End Get
        End Property
        Private iPuvodniDoklady As String
        Public ReadOnly Property PuvodniDoklady() As String
            Get
                Return iPuvodniDoklady
            End Get
        End Property
        ''' <summary>
        ''' Takes 52 positional parameters, and the constructor only copies them, with no check on
        ''' totals, dates or rates. Many neighbouring parameters share a type, such as the six Cena
        ''' Doubles or the four Dates, so the compiler cannot catch two swapped arguments; named
        ''' arguments make a call easier to verify.
        ''' </summary>
        Public Sub New(ByVal _AdresaDodNazev As String, _
                       ByVal _AdresaDodUlice As String, _
                       ByVal _AdresaDodMesto As String, _
                       ByVal _AdresaDodPsc As String, _
                       ByVal _AdresaDodStat As String, _
                       ByVal _AdresaDodIco As String, _
                       ByVal _AdresaDodDic As String, _
                       ByVal _Kurz As Double, _
                       ByVal _Poznamka As String, _
                       ByVal _CastkaZaokrouhleni As Double, _
                       ByVal _CisloInterni As String, _
                       ByVal _CastkaZaklad As Double, _
                       ByVal _CastkaDph As Double, _
                       ByVal _CastkaCelkem As Double, _
                       ByVal _CastkaZaloha As Double, _
                       ByVal _Castka As Double, _
                       ByVal _DatumZmena As Date, _
                       ByVal _FakturaID As Integer, _
                       ByVal _Text As String, _
                       ByVal _PZ As String, _
                       ByVal _Zauctovana As String, _
                       ByVal _kUhradeCM As Double, _
                       ByVal _kUhrade As Double, _
                       ByVal _CenaCelkem As Double, _
                       ByVal _CenasDPHZakladni As Double, _
                       ByVal _CenaDPHZakladni As Double, _
                       ByVal _CenabezDPHZakladni As Double, _
                       ByVal _CenasDPHSnizena As Double, _
                       ByVal _CenaDPHSnizena As Double, _
                       ByVal _CenabezDPHSnizena As Double, _
                       ByVal _SazbaZakladni As Double, _
                       ByVal _SazbaSnizena As Double, _
                       ByVal _Mena As String, _
                       ByVal _KontaktID As Integer, _
                       ByVal _KontaktUcet As Integer, _
                       ByVal _ZpusobDopravy As String, _
                       ByVal _ZpusobUhrady As String, _
                       ByVal _DatumSplatnost As Date, _
                       ByVal _DUZP As Date, _
                       ByVal _DatumVystaveni As Date, _
                       ByVal _KonstantniSymbol As String, _
                       ByVal _VariabilniSymbol As String, _
                       ByVal _CisloFA As String, _
                       ByVal _TypFA As String, _
                       ByVal _TypText As String, _
                       ByVal _DatumVytvoreni As Date, _
                       ByVal _Predkontace As String, _
                       ByVal _UcetniJednotka As String, _
                       ByVal _CleneniDPH As String, _
                       ByVal _JeZahranicni As Boolean, _
                       ByVal _IcDph As String, _
                       ByVal _PuvodniDoklady As String)
            iAdresaDodNazev = _AdresaDodNazev
            iAdresaDodUlice = _AdresaDodUlice
            iAdresaDodMesto = _AdresaDodMesto
            iAdresaDodPsc = _AdresaDodPsc
            iAdresaDodStat = _AdresaDodStat
            iAdresaDodIco = _AdresaDodIco
            iAdresaDodDic = _AdresaDodDic
            iKurz = _Kurz
            iPoznamka = _Poznamka
            iCastkaZaokrouhleni = _CastkaZaokrouhleni
            iCisloInterni = _CisloInterni
            iCastkaZaklad = _CastkaZaklad
            iCastkaDph = _CastkaDph
            iCastkaCelkem = _CastkaCelkem
            iCastkaZaloha = _CastkaZaloha
            iCastka = _Castka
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
            ' CInt rounds to the nearest whole number with ties going to the even value, and
            ' throws an OverflowException outside the Integer range. So 20.4 becomes 20, 20.5 also
            ' becomes 20, and 21.5 becomes 22; any fractional part of a rate is lost.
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
            iCisloFa = _CisloFA
            iTypFaktury = _TypFA
            iTypText = _TypText
            ' There is no ZmenaID parameter, so every invoice built here reports ZmenaID 1.
            iZmenaID = 1
            iDatumVytvoreni = _DatumVytvoreni
            iPredkontace = _Predkontace
            iUcetniJednotka = _UcetniJednotka
            ' Each invoice gets its own empty allocation collection, and none of the parameters go
            ' into it.
            iRozuctovani = New Rozuctovani
            iCleneniDPH = _CleneniDPH
            iJeZahranicni = _JeZahranicni
            iIcDph = _IcDph
            iPuvodniDoklady = _PuvodniDoklady
        End Sub
    End Class
    ''' <summary>
    ''' Collection of Ucet lines for one invoice, keyed by a composite string so that a line with
    ''' the same four values is stored only once.
    ''' </summary>
    Public Class Rozuctovani
        ''' <summary>
        ''' Same Collection wrapping as Faktury, so positions are 1-based and follow the order in
        ''' which Add accepted lines.
        ''' </summary>
        Private icol As New Collection
        Public Sub Add(ByVal _ucet As Ucet)
            ' The key joins account, amount, invoice ID and rate with "_", and the & operator
            ' turns the numbers into text. For example, New Ucet(1000, 20, "604000", 7) gets the
            ' key "604000_1000_7_20", and a second Ucet with those same four values is silently
            ' dropped, so two equal lines count once. A line that differs only in rate, say 10,
            ' gets "604000_1000_7_10" and is kept. The key expression appears twice and both
            ' copies must stay identical, or Contains checks a different key from the one Add
            ' stores.
            If Not icol.Contains(_ucet.d & "_" & _ucet.Cena & "_" & _ucet.FakturaID & "_" & _ucet.PDHP) Then
                icol.Add(_ucet, _ucet.d & "_" & _ucet.Cena & "_" & _ucet.FakturaID & "_" & _ucet.PDHP)
            End If
        End Sub
        ''' <summary>
        ''' Counts distinct keys, not calls to Add, so it can be lower than the number of lines the
        ''' caller passed.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return icol.Count
            End Get
        End Property
        ''' <summary>
        ''' The integer overload reads by 1-based position; the string overload below needs the full
        ''' composite key exactly as Add builds it and throws when that key is absent.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Ucet
            Get
                Return CType(icol.Item(index), Ucet)
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal key As String) As Ucet
            Get
                Return CType(icol.Item(key), Ucet)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Immutable allocation line: an amount, a rate, an account string exposed through d, and an
    ''' invoice ID, all set only by the constructor.
    ''' </summary>
    Public Class Ucet
        Private iCena As Double = 0
        Public ReadOnly Property Cena() As Double
            Get
                Return iCena
            End Get
        End Property
        ''' <summary>
        ''' Exposed as PDHP; the initializer value 20 is always replaced by the constructor's _pdph
        ''' argument.
        ''' </summary>
        Private iPDPH As Integer = 20
        Public ReadOnly Property PDHP() As Integer
            Get
                Return iPDPH
            End Get
        End Property
        Private iUcet As String = ""
        Public ReadOnly Property d() As String
            Get
                Return iUcet
            End Get
        End Property
        ''' <summary>
        ''' This ID is part of the Rozuctovani key and is stored as passed; the Rozuctovani it goes
        ''' into does not compare it with its invoice's FakturaID.
        ''' </summary>
        Private iFakturaID As Integer = -1
        Public ReadOnly Property FakturaID() As Integer
            Get
                Return iFakturaID
            End Get
        End Property
        ''' <summary>
        ''' Values are copied in unchanged, so whatever amount, rate, account and invoice ID come in
        ''' here determine the key under which Rozuctovani.Add stores the line.
        ''' </summary>
        Public Sub New(ByVal _Cena As Double, ByVal _pdph As Integer, ByVal _ucet As String, ByVal _fakturaid As Integer)
            iCena = _Cena
            iPDPH = _pdph
            iUcet = _ucet
            iFakturaID = _fakturaid
        End Sub
    End Class
End Class
End Namespace
