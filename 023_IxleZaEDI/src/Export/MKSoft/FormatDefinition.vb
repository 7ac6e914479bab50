' Holds companies, invoices and balance documents in memory as read-only records, each grouped in
' its own keyed container. Adresar keeps Firma records, Faktury keeps Faktura records and
' DokladySaldo keeps DokladSaldo records. Each Faktura owns a Rozuctovani of Ucet lines, and each
' DokladSaldo owns a Pohyby of Pohyb lines; both child collections start empty in the constructor
' and are filled afterwards through the returned reference. Every container wraps a Visual Basic
' Collection and checks the key before adding, so the first record for a key wins and later ones
' are silently dropped. Records are read back either by 1-based position (Integer) or by key
' (String).
Imports Ixleza.Data.Zakazky
Imports Ixleza.Data
Imports Ixleza

Namespace Export.MKSoft
''' <summary>
''' Acts only as an outer container for the nested record and collection types below; it has no
''' members of its own.
''' </summary>
Public Class FormatDefinition
#Region "Adresar"
    ''' <summary>
    ''' Set of Firma records keyed by ID. Add ignores a firm whose ID is already present, so the
    ''' first instance added for an ID is the one kept.
    ''' </summary>
    Public Class Adresar
        ''' <summary>
        ''' Keys are the ID converted to text, so ID 42 is stored under "42". Positions in this
        ''' Collection start at 1.
        ''' </summary>
        Dim icol As New Collection

        ''' <summary>
        ''' Checking Contains first avoids the ArgumentException that Collection.Add throws on a
        ''' duplicate key. A second Firma with the same ID is dropped even if its other fields
        ''' differ.
        ''' </summary>
        Public Sub Add(_firma As Firma)
            If Not icol.Contains(_firma.ID) Then
                icol.Add(_firma, _firma.ID)
            End If
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return icol.Count
            End Get
        End Property

        ''' <summary>
        ''' Positional lookup: index 1 is the first firm added, and 0 or any index above Count
        ''' throws. An Integer here selects by position, never by the ID key, so Item(42) is the
        ''' 42nd firm, not the one with ID 42.
        ''' </summary>
        Default Public ReadOnly Property Item(index As Integer) As Firma
            Get
                Return CType(Me.icol.Item(index), Firma)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Read-only company record. Every value arrives through the constructor and nothing can change
    ''' it afterwards.
    ''' </summary>
    Public Class Firma
        ''' <summary>
        ''' These initial values are replaced at construction, because the only constructor assigns
        ''' every field.
        ''' </summary>
        Private iObec As String = ""
        Private iPSC As String = ""
        Private iUlice As String = ""
        Private iICO As String = ""
        Private iDIC As String = ""
        Private iICDPH As String = ""
        Private iNazev As String = ""
        ''' <summary>
        ''' The default of 14 is replaced like the rest; the constructor's _Splatnost decides what
        ''' Splastnost returns.
        ''' </summary>
        Private iSplatnost As Integer = 14
        Private iWWW As String = ""
        Private iEmail As String = ""
        Private iFAX As String = ""
        Private iTelefon As String = ""
        ''' <summary>
        ''' This value becomes the Adresar key, so two firms with equal ID cannot both be stored.
        ''' </summary>
        Private iID As Integer = -1
        Private iDatumZmena As Date = Now

        Public ReadOnly Property Obec As String
            Get
                Return iObec
            End Get
        End Property
        Public ReadOnly Property PSC As String
            Get
                Return iPSC
            End Get
        End Property
        Public ReadOnly Property Ulice As String
            Get
                Return iUlice
            End Get
        End Property
        Public ReadOnly Property ICO As String
            Get
                Return iICO
            End Get
        End Property
        Public ReadOnly Property DIC As String
            Get
                Return iDIC
            End Get
        End Property
        Public ReadOnly Property ICDPH As String
            Get
                Return iICDPH
            End Get
        End Property
        Public ReadOnly Property Nazev As String
            Get
                Return iNazev
            End Get
        End Property
        ''' <summary>
        ''' Returns iSplatnost, which holds the _Splatnost constructor argument.
        ''' </summary>
        Public ReadOnly Property Splastnost As Integer
            Get
                Return iSplatnost
            End Get
        End Property
        Public ReadOnly Property WWW As String
            Get
                Return iWWW
            End Get
        End Property
        Public ReadOnly Property Email As String
            Get
                Return iEmail
            End Get
        End Property
        Public ReadOnly Property Fax As String
            Get
                Return iFAX
            End Get
        End Property
        Public ReadOnly Property Telefon As String
            Get
                Return iTelefon
            End Get
        End Property
        Public ReadOnly Property ID As Integer
            Get
                Return iID
            End Get
        End Property
        Public ReadOnly Property DatumZmena As Date
            Get
                Return iDatumZmena
            End Get
        End Property

        ''' <summary>
        ''' Arguments map one to one onto fields in declared order. No value is checked or
        ''' normalized, so empty strings or -1 IDs are stored as given.
        ''' </summary>
        Sub New(_Obec As String,
                _PSC As String,
                _Ulice As String,
                _ICO As String,
                _DIC As String,
                _ICDPH As String,
                _Nazev As String,
                _Splatnost As Integer,
                _www As String,
                _email As String,
                _fax As String,
                _telefon As String,
                _ID As Integer,
                _DatumZmena As Date)

            iObec = _Obec
            iPSC = _PSC
            iUlice = _Ulice
            iICO = _ICO
            iDIC = _DIC
            iICDPH = _ICDPH
            iNazev = _Nazev
            iSplatnost = _Splatnost
            iWWW = _www
            iEmail = _email
            iFAX = _fax
            iTelefon = _telefon
            iID = _ID
            iDatumZmena = _DatumZmena

        End Sub
    End Class


#End Region
#Region "Faktury"
    ''' <summary>
    ''' Set of Faktura records keyed by FakturaID, with lookups by position or by key.
    ''' </summary>
    Public Class Faktury
        Dim icol As New Collection

        ''' <summary>
        ''' The key is FakturaID as text, so 1005 becomes "1005". A second invoice with the same
        ''' FakturaID is ignored, and its Rozuctovani lines never reach this collection.
        ''' </summary>
        Public Sub Add(faktura As Faktura)
            If Not icol.Contains(faktura.FakturaID) Then
                icol.Add(faktura, faktura.FakturaID)
            End If
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return icol.Count
            End Get
        End Property

        ''' <summary>
        ''' This is not the default member; an Integer argument picks by 1-based position.
        ''' </summary>
        Public ReadOnly Property Item(index As Integer) As Faktura
            Get
                Return CType(Me.icol.Item(index), Faktura)
            End Get
        End Property

        ''' <summary>
        ''' Because this is the default member, indexing a Faktury with a string, as in fa("1005"),
        ''' returns a Boolean telling whether that key exists, not an invoice. Collection keys
        ''' compare without regard to case.
        ''' </summary>
        Default Public ReadOnly Property Contains(key As String) As Boolean
            Get
                Return icol.Contains(key)
            End Get
        End Property
        ''' <summary>
        ''' Key lookup: pass the FakturaID as text. An absent key throws instead of returning
        ''' Nothing, so test with Contains first.
        ''' </summary>
        Public ReadOnly Property Item(key As String) As Faktura
            Get
                Return CType(Me.icol.Item(key), Faktura)
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Read-only invoice record. Besides its scalar values it owns a Rozuctovani created empty in
    ''' the constructor, which is the only part that grows after construction.
    ''' </summary>
    Public Class Faktura
        Private iDatumZmena As Date = Now
        Private iFakturaID As Integer = -1
        Private iText As String = ""
        ''' <summary>
        ''' Defaults such as "P", "A" and the rates 20 and 10 are all replaced in the constructor,
        ''' which assigns every field.
        ''' </summary>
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
        ''' <summary>
        ''' Rates are kept as whole numbers even though the constructor receives them as Double.
        ''' </summary>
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
        ''' <summary>
        ''' Not taken from any argument: the constructor sets it to 1 for every invoice.
        ''' </summary>
        Private iZmenaID As Integer = 1
        Private iJeZahranicni As Boolean = False
        Private iDatumVytvoreni As Date = Now
        ''' <summary>
        ''' Has no initializer; the constructor fills it with a new empty Rozuctovani, so the
        ''' property never returns Nothing on a constructed Faktura.
        ''' </summary>
        Private iRozuctovani As Rozuctovani
        Private iIDStrediska As Integer

        Public ReadOnly Property DatumZmena As Date
            Get
                Return iDatumZmena
            End Get
        End Property
        Public ReadOnly Property FakturaID As Integer
            Get
                Return iFakturaID
            End Get
        End Property
        Public ReadOnly Property Text As String
            Get
                Return iText
            End Get
        End Property
        Public ReadOnly Property PZ As String
            Get
                Return iPZ
            End Get
        End Property
        Public ReadOnly Property Zauctovana As String
            Get
                Return iZauctovana
            End Get
        End Property
        Public ReadOnly Property kUhradeCM As Double
            Get
                Return ikUhradeCM
            End Get
        End Property
        Public ReadOnly Property kUhrade As Double
            Get
                Return ikUhrade
            End Get
        End Property
        Public ReadOnly Property CenaCelkem As Double
            Get
                Return iCenaCelkem
            End Get
        End Property
        Public ReadOnly Property CenasDPHZakladni As Double
            Get
                Return iCenasDPHZakladni
            End Get
        End Property
        Public ReadOnly Property CenaDPHZakladni As Double
            Get
                Return iCenaDPHZakladni
            End Get
        End Property
        Public ReadOnly Property CenabezDPHZakladni As Double
            Get
                Return iCenabezDPHZakladni
            End Get
        End Property
        Public ReadOnly Property CenasDPHSnizena As Double
            Get
                Return iCenasDPHSnizena
            End Get
        End Property
        Public ReadOnly Property CenaDPHSnizena As Double
            Get
                Return iCenaDPHSnizena
            End Get
        End Property
        Public ReadOnly Property CenabezDPHSnizena As Double
            Get
                Return iCenabezDPHSnizena
            End Get
        End Property
        Public ReadOnly Property SazbaDPHZakladni As Integer
            Get
                Return iSazbaDPHZakladni
            End Get
        End Property
        Public ReadOnly Property SazbaDPHSnizena As Integer
            Get
                Return iSazbaDPHSnizena
            End Get
        End Property
        Public ReadOnly Property Mena As String
            Get
                Return iMena
            End Get
        End Property
        Public ReadOnly Property KontaktID As Integer
            Get
                Return iKontaktID
            End Get
        End Property
        Public ReadOnly Property KontaktUcet As Integer
            Get
                Return iKontaktUcet
            End Get
        End Property
        Public ReadOnly Property ZpusobDopravy As String
            Get
                Return iZpusobDopravy
            End Get
        End Property
        Public ReadOnly Property ZpusobUhrady As String
            Get
                Return iZpusobUhrady
            End Get
        End Property
        Public ReadOnly Property DatumSplatnost As Date
            Get
                Return iDatumSplatnost
            End Get
        End Property
        Public ReadOnly Property DUZP As Date
            Get
                Return iDUZP
            End Get
        End Property
        Public ReadOnly Property DatumVystaveni As Date
            Get
                Return iDatumVystaveni
            End Get
        End Property
        Public ReadOnly Property KonstantniSymbol As String
            Get
                Return iKonstantniSymbol
            End Get
        End Property
        Public ReadOnly Property VariabilniSymbol As String
            Get
                Return iVariabilniSymbol
            End Get
        End Property
        Public ReadOnly Property CisloFA As String
            Get
                Return iCisloFa
            End Get
        End Property
        Public ReadOnly Property TypFaktury As String
            Get
                Return iTypFaktury
            End Get
        End Property
        Public ReadOnly Property ZmenaID As Integer
            Get
                Return iZmenaID
            End Get
        End Property
        Public ReadOnly Property DatumVytvoreni As Date
            Get
                Return iDatumVytvoreni
            End Get
        End Property
        Public ReadOnly Property JeZahranicni As Boolean
            Get
                Return iJeZahranicni
            End Get
        End Property
        ''' <summary>
        ''' Returns the owned collection itself, so callers add split lines by calling Add on it
        ''' even though the property is read-only.
        ''' </summary>
        Public ReadOnly Property Rozuctovani As Rozuctovani
            Get
                Return iRozuctovani
            End Get
        End Property
        Public ReadOnly Property IDStrediska As Integer
            Get
                Return iIDStrediska
            End Get
        End Property

        ''' <summary>
        ''' Argument order must match exactly, because many adjacent parameters share a type and a
        ''' swap still compiles. _SazbaZakladni and _SazbaSnizena are Double while the stored rates
        ''' are Integer.
        ''' </summary>
        Sub New(_DatumZmena As Date,
                _FakturaID As Integer,
                _Text As String,
                _PZ As String,
                _Zauctovana As String,
                _kUhradeCM As Double,
                _kUhrade As Double,
                _CenaCelkem As Double,
                _CenasDPHZakladni As Double,
                _CenaDPHZakladni As Double,
                _CenabezDPHZakladni As Double,
                _CenasDPHSnizena As Double,
                _CenaDPHSnizena As Double,
                _CenabezDPHSnizena As Double,
                _SazbaZakladni As Double,
                _SazbaSnizena As Double,
                _Mena As String,
                _KontaktID As Integer,
                _KontaktUcet As Integer,
                _ZpusobDopravy As String,
                _ZpusobUhrady As String,
                _DatumSplatnost As Date,
                _DUZP As Date,
                _DatumVystaveni As Date,
                _KonstantniSymbol As String,
                _VariabilniSymbol As String,
                _CisloFA As String,
                _TypFA As String,
                _DatumVytvoreni As Date,
                _JeZahranicni As Boolean,
                _IDStrediska As Integer)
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
            ' CInt rounds to the nearest integer with ties to even: 20.4 gives 20, 20.5 gives 20
            ' and 21.5 gives 22, so any fractional part of a rate is lost.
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
            ' The invoice number is stored only after passing through Export.GetOnlyNumbers, so
            ' CisloFA returns that helper's output, not the _CisloFA argument as given.
            iCisloFa = Export.GetOnlyNumbers(_CisloFA)
            iTypFaktury = _TypFA
            ' A fixed value; no parameter feeds ZmenaID.
            iZmenaID = 1
            iDatumVytvoreni = _DatumVytvoreni
            iJeZahranicni = _JeZahranicni
            ' Each invoice gets a fresh, empty collection, so lines added later belong to this
            ' instance only.
            iRozuctovani = New Rozuctovani
            iIDStrediska = _IDStrediska
        End Sub

    End Class

#End Region
#Region "Doklady saldo"
    ''' <summary>
    ''' Set of DokladSaldo records keyed by ID, shaped like Faktury. Records with a duplicate ID are
    ''' skipped, and the string default member answers whether a key exists instead of returning a
    ''' record.
    ''' </summary>
    Public Class DokladySaldo
        Dim icol As New Collection

        ''' <summary>
        ''' ID 300 is stored under the key "300", so Item("300") finds it while Item(300) returns
        ''' the 300th document by position.
        ''' </summary>
        Public Sub Add(doklad As DokladSaldo)
            If Not icol.Contains(doklad.ID) Then
                icol.Add(doklad, doklad.ID)
            End If
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return icol.Count
            End Get
        End Property

        Public ReadOnly Property Item(index As Integer) As DokladSaldo
            Get
                Return CType(Me.icol.Item(index), DokladSaldo)
            End Get
        End Property

        ''' <summary>
        ''' The default member returns a Boolean, so ds("300") is True only if a document with ID
        ''' 300 was added.
        ''' </summary>
        Default Public ReadOnly Property Contains(key As String) As Boolean
            Get
                Return icol.Contains(key)
            End Get
        End Property
        ''' <summary>
        ''' Throws when the key is absent.
        ''' </summary>
        Public ReadOnly Property Item(key As String) As DokladSaldo
            Get
                Return CType(Me.icol.Item(key), DokladSaldo)
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Read-only document record. Amounts are kept as strings and trimmed on every read, and the
    ''' record owns a Pohyby collection that the constructor creates empty.
    ''' </summary>
    Public Class DokladSaldo

        Private iCisloUctu As String = ""
        Private iICO As String = ""
        Private iZmena As Date = Now
        Private iZmenaID As Integer = -1
        Private iID As Integer = -1
        Private iUcet As String = ""
        Private iCislo As String = ""
        ''' <summary>
        ''' Defaults here ("Z", "A", "10", "20", Now) are overwritten, because the constructor
        ''' assigns each field.
        ''' </summary>
        Private iPZ As String = "Z"
        Private iKontrolovanyCas As Date = Now
        Private iKontrolovalID As Integer = -1
        Private iKontrolovany As String = "A"
        Private iNedoplatek As String = ""
        ''' <summary>
        ''' Amounts are strings, not numbers. Whatever text is passed in, including blank or
        ''' non-numeric text, is stored as is.
        ''' </summary>
        Private iCastka As String = ""
        Private iCenasDPH As String = ""
        Private iCenaDPH As String = ""
        Private iCenabezDPH As String = ""
        Private iPDPH2 As String = "10"
        Private iPDPH1 As String = "20"
        Private iMena As String = ""
        Private iObjednavka As String = ""
        Private iDatumSplatnosti As Date = Now
        Private iDatumDPH As Date = Now
        Private iDatumDodania As Date = Now
        Private iDatumEvidence As Date = Now
        Private iFirmaID As Integer = -1
        Private iText As String = ""
        Private iKsymbol As String = ""
        Private iVsymbol As String = ""
        Private iTyp As String = ""
        Private iVytvorenie As Date = Now
        Private iVytvorenieID As Integer = -1
        Private iJeZahranicni As Boolean = False
        Private iPohyby As Pohyby

        Public ReadOnly Property CisloUctu As String
            Get
                Return iCisloUctu
            End Get
        End Property
        Public ReadOnly Property ICO As String
            Get
                Return iICO
            End Get
        End Property
        Public ReadOnly Property Zmena As Date
            Get
                Return iZmena
            End Get
        End Property
        Public ReadOnly Property ZmenaID As Integer
            Get
                Return iZmenaID
            End Get
        End Property
        Public ReadOnly Property ID As Integer
            Get
                Return iID
            End Get
        End Property
        Public ReadOnly Property Ucet As String
            Get
                Return iUcet
            End Get
        End Property
        Public ReadOnly Property Cislo As String
            Get
                Return iCislo
            End Get
        End Property
        Public ReadOnly Property PZ As String
            Get
                Return iPZ
            End Get
        End Property
        Public ReadOnly Property KontrolovanyCas As Date
            Get
                Return iKontrolovanyCas
            End Get
        End Property
        Public ReadOnly Property KontrolovalID As Integer
            Get
                Return iKontrolovalID
            End Get
        End Property
        Public ReadOnly Property Kontrolovany As String
            Get
                Return iKontrolovany
            End Get
        End Property
        Public ReadOnly Property Nedoplatek As String
            Get
                ' Trim runs on each read and removes leading and trailing spaces, so "  150.00 "
                ' comes back as "150.00" while the stored value keeps its spaces.
                Return Trim(iNedoplatek)
            End Get
        End Property
        Public ReadOnly Property Castka As String
            Get
                Return Trim(iCastka)
            End Get
        End Property
        Public ReadOnly Property CenasDPH As String
            Get
                Return Trim(iCenasDPH)

            End Get
        End Property
        Public ReadOnly Property CenaDPH As String
            Get
                Return Trim(iCenaDPH)
            End Get
        End Property
        Public ReadOnly Property CenabezDPH As String
            Get
                Return Trim(iCenabezDPH)
            End Get
        End Property
        ''' <summary>
        ''' Unlike the amounts, PDPH2 and PDPH1 are returned untrimmed.
        ''' </summary>
        Public ReadOnly Property PDPH2 As String
            Get
                Return iPDPH2
            End Get
        End Property
        Public ReadOnly Property PDPH1 As String
            Get
                Return iPDPH1
            End Get
        End Property
        Public ReadOnly Property Mena As String
            Get
                Return iMena
            End Get
        End Property
        Public ReadOnly Property Objednavka As String
            Get
                Return iObjednavka
            End Get
        End Property
        Public ReadOnly Property DatumSplatnosti As Date
            Get
                Return iDatumSplatnosti
            End Get
        End Property
        Public ReadOnly Property DatumDPH As Date
            Get
                Return iDatumDPH
            End Get
        End Property
        Public ReadOnly Property DatumDodania As Date
            Get
                Return iDatumDodania
            End Get
        End Property
        Public ReadOnly Property DatumEvidence As Date
            Get
                Return iDatumEvidence
            End Get
        End Property
        Public ReadOnly Property FirmaID As Integer
            Get
                Return iFirmaID
            End Get
        End Property
        Public ReadOnly Property Text As String
            Get
                Return iText
            End Get
        End Property
        Public ReadOnly Property Ksymbol As String
            Get
                Return iKsymbol
            End Get
        End Property
        Public ReadOnly Property Vsymbol As String
            Get
                Return iVsymbol
            End Get
        End Property
        Public ReadOnly Property Typ As String
            Get
                Return iTyp
            End Get
        End Property
        Public ReadOnly Property Vytvorenie As Date
            Get
                Return iVytvorenie
            End Get
        End Property
        Public ReadOnly Property VytvorenieID As Integer
            Get
                Return iVytvorenieID
            End Get
        End Property
        Public ReadOnly Property JeZahranicni As Boolean
            Get
                Return iJeZahranicni
            End Get
        End Property
        ''' <summary>
        ''' Returns the owned collection; movements are attached by calling Add on this reference.
        ''' </summary>
        Public ReadOnly Property Pohyby As Pohyby
            Get
                Return iPohyby
            End Get
        End Property
        ''' <summary>
        ''' Every field is assigned straight from its argument in declared order, apart from the
        ''' Pohyby collection, which starts empty.
        ''' </summary>
        Sub New(_CisloUctu As String,
                _ICO As String,
                _Zmena As Date,
                _ZmenaID As Integer,
                _ID As Integer,
                _Ucet As String,
                _Cislo As String,
                _PZ As String,
                _KontrolovanyCas As Date,
                _KontrolovalID As Integer,
                _Kontrolovany As String,
                _Nedoplatek As String,
                _Castka As String,
                _CenasDPH As String,
                _CenaDPH As String,
                _CenabezDPH As String,
                _PDPH2 As String,
                _PDPH1 As String,
                _Mena As String,
                _Objednavka As String,
                _DatumSplatnosti As Date,
                _DatumDPH As Date,
                _DatumDodania As Date,
                _DatumEvidence As Date,
                _FirmaID As Integer,
                _Text As String,
                _Ksymbol As String,
                _Vsymbol As String,
                _Typ As String,
                _Vytvorenie As Date,
                _VytvorenieID As Integer,
                _JeZahranicni As Boolean)
            iCisloUctu = _CisloUctu
            iICO = _ICO
            iZmena = _Zmena
            iZmenaID = _ZmenaID
            iID = _ID
            iUcet = _Ucet
            iCislo = _Cislo
            iPZ = _PZ
            iKontrolovanyCas = _KontrolovanyCas
            iKontrolovalID = _KontrolovalID
            iKontrolovany = _Kontrolovany
            iNedoplatek = _Nedoplatek
            iCastka = _Castka
            iCenasDPH = _CenasDPH
            iCenaDPH = _CenaDPH
            iCenabezDPH = _CenabezDPH
            iPDPH2 = _PDPH2
            iPDPH1 = _PDPH1
            iMena = _Mena
            iObjednavka = _Objednavka
            iDatumSplatnosti = _DatumSplatnosti
            iDatumDPH = _DatumDPH
            iDatumDodania = _DatumDodania
            iDatumEvidence = _DatumEvidence
            iFirmaID = _FirmaID
            iText = _Text
            iKsymbol = _Ksymbol
            iVsymbol = _Vsymbol
            iTyp = _Typ
            iVytvorenie = _Vytvorenie
            iVytvorenieID = _VytvorenieID
            iJeZahranicni = _JeZahranicni
            ' Each document gets a new empty collection; the constructor takes no movements.
            iPohyby = New Pohyby
        End Sub

    End Class

#End Region
#Region "Rozuctovani"
    ''' <summary>
    ''' Split lines of one invoice, keyed by a composite string so that only exact repeats are
    ''' dropped.
    ''' </summary>
    Public Class Rozuctovani
        Dim icol As New Collection

        Public Sub Add(_ucet As Ucet)
            ' The key joins account, price, invoice ID and rate with underscores. Account
            ' "604000", Cena 1500.5, FakturaID 7 and rate 20 give "604000_1500.5_7_20", with the
            ' decimal separator following the current culture. Two lines that differ only in
            ' amount both stay; a line equal in all four parts is skipped.
            If Not icol.Contains(_ucet.c & "_" & _ucet.Cena & "_" & _ucet.FakturaID & "_" & _ucet.PDHP) Then
                icol.Add(_ucet, _ucet.c & "_" & _ucet.Cena & "_" & _ucet.FakturaID & "_" & _ucet.PDHP)
            End If
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return icol.Count
            End Get
        End Property

        ''' <summary>
        ''' Both overloads are Default, so the argument type decides the lookup: an Integer picks by
        ''' 1-based position, a String by the composite key.
        ''' </summary>
        Default Public ReadOnly Property Item(index As Integer) As Ucet
            Get
                Return CType(Me.icol.Item(index), Ucet)
            End Get
        End Property

        ''' <summary>
        ''' The key must be rebuilt exactly as Add builds it, or the lookup throws.
        ''' </summary>
        Default Public ReadOnly Property Item(key As String) As Ucet
            Get
                Return CType(Me.icol.Item(key), Ucet)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' One split line: an amount, a rate, an account string and the owning invoice ID, all fixed at
    ''' construction.
    ''' </summary>
    Public Class Ucet
        Private iCena As Double = 0
        Private iPDPH As Integer = 20
        Private iUcet As String = ""
        Private iFakturaID As Integer = -1

        Public ReadOnly Property Cena As Double
            Get
                Return iCena
            End Get
        End Property
        ''' <summary>
        ''' Returns iPDPH under the name PDHP; Rozuctovani uses it as the last part of the key.
        ''' </summary>
        Public ReadOnly Property PDHP As Integer
            Get
                Return iPDPH
            End Get
        End Property
        ''' <summary>
        ''' Returns the account string passed as _ucet; it forms the first part of the Rozuctovani
        ''' key.
        ''' </summary>
        Public ReadOnly Property c As String
            Get
                Return iUcet
            End Get
        End Property
        ''' <summary>
        ''' Stored as given. Nothing checks that it equals the FakturaID of the Faktura whose
        ''' Rozuctovani holds this line.
        ''' </summary>
        Public ReadOnly Property FakturaID As Integer
            Get
                Return iFakturaID
            End Get
        End Property

        Sub New(_Cena As Double,
                _pdph As Integer,
                _ucet As String,
                _fakturaid As Integer)
            iCena = _Cena
            iPDPH = _pdph
            iUcet = _ucet
            iFakturaID = _fakturaid
        End Sub
    End Class
#End Region
#Region "Pohyby"
    ''' <summary>
    ''' Movements of one DokladSaldo keyed by Pohyb.ID; a repeated ID is ignored.
    ''' </summary>
    Public Class Pohyby
        Dim icol As New Collection

        Public Sub Add(_pohyb As Pohyb)
            If Not icol.Contains(_pohyb.ID) Then
                icol.Add(_pohyb, _pohyb.ID)
            End If
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return icol.Count
            End Get
        End Property

        ''' <summary>
        ''' An Integer selects by 1-based position and a String selects by the ID key, so Item(1) is
        ''' the first movement added and Item("55") is the one with ID 55.
        ''' </summary>
        Default Public ReadOnly Property Item(index As Integer) As Pohyb
            Get
                Return CType(Me.icol.Item(index), Pohyb)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As Pohyb
            Get
                Return CType(Me.icol.Item(key), Pohyb)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' One movement line of a DokladSaldo, read-only after construction, with amounts kept as
    ''' strings and trimmed on read.
    ''' </summary>
    Public Class Pohyb

        ''' <summary>
        ''' This is the key in Pohyby, so equal IDs within one Pohyby collapse to the first one
        ''' added.
        ''' </summary>
        Private iID As Integer = -1
        ''' <summary>
        ''' These defaults are replaced in the constructor, which sets every field.
        ''' </summary>
        Private iHladinaPDHM As Integer = 1
        Private iKodDPHM As String = "T"
        Private iCastkaD As String = ""
        Private iCastkaM As String = ""
        Private iCastka1M As String = ""
        Private iUcetD As String = ""
        Private iUcetM As String = ""
        Private iPC As Integer = 1
        Private iDokladID As Integer = -1
        Private iSaldoID As Integer = -1
        Private iPopis As String = ""

        Public ReadOnly Property ID As Integer
            Get
                Return iID
            End Get
        End Property
        Public ReadOnly Property HladinaPDHM As Integer
            Get
                Return iHladinaPDHM
            End Get
        End Property
        Public ReadOnly Property KodDPHM As String
            Get
                Return iKodDPHM
            End Get
        End Property
        ''' <summary>
        ''' Follows the same trimming rule as the DokladSaldo amounts: the stored text keeps its
        ''' spaces, the returned text does not.
        ''' </summary>
        Public ReadOnly Property CastkaD As String
            Get
                Return Trim(iCastkaD)
            End Get
        End Property
        Public ReadOnly Property CastkaM As String
            Get
                Return Trim(iCastkaM)
            End Get
        End Property
        Public ReadOnly Property Castka1M As String
            Get
                Return Trim(iCastka1M)
            End Get
        End Property
        Public ReadOnly Property UcetD As String
            Get
                Return iUcetD
            End Get
        End Property
        Public ReadOnly Property UcetM As String
            Get
                Return iUcetM
            End Get
        End Property
        Public ReadOnly Property PC As Integer
            Get
                Return iPC
            End Get
        End Property
        ''' <summary>
        ''' DokladID and SaldoID are stored as passed; nothing ties them to the DokladSaldo holding
        ''' this movement.
        ''' </summary>
        Public ReadOnly Property DokladID As Integer
            Get
                Return iDokladID
            End Get
        End Property
        Public ReadOnly Property SaldoID As Integer
            Get
                Return iSaldoID
            End Get
        End Property
        Public ReadOnly Property Popis As String
            Get
                Return iPopis
            End Get
        End Property

        ''' <summary>
        ''' Arguments map onto fields in declared order without any check.
        ''' </summary>
        Sub New(_ID As Integer,
                _HladinaPDHM As Integer,
                _KodDPHM As String,
                _CastkaD As String,
                _CastkaM As String,
                _Castka1M As String,
                _UcetD As String,
                _UcetM As String,
                _PC As Integer,
                _DokladID As Integer,
                _SaldoID As Integer,
                _Popis As String)
            iID = _ID
            iHladinaPDHM = _HladinaPDHM
            iKodDPHM = _KodDPHM
            iCastkaD = _CastkaD
            iCastkaM = _CastkaM
            iCastka1M = _Castka1M
            iUcetD = _UcetD
            iUcetM = _UcetM
            iPC = _PC
            iDokladID = _DokladID
            iSaldoID = _SaldoID
            iPopis = _Popis
        End Sub

    End Class

#End Region
End Class
End Namespace
