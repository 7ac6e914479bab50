' Defines serializable data holders. ZpetnyList is a flat record of one item: IDs, flags, text
' fields and two values typed by the ZpetneListy.Enums enums. ZpetneListySeznam collects those
' records and finds one by IDPolozka with a linear scan. Ciselnik is a list of CiselnikPolozka
' ID/text pairs, and TimePair carries two DateTime values. Each property only stores and returns
' its backing field with no checks, so data goes in through constructors or setters and comes back
' out unchanged, and no call order is required.
Imports System
Imports System.Collections.Generic

Namespace RALMETEC

''' <summary>
''' Because the class inherits List(Of ZpetnyList), adding, removing and indexing work exactly as in
''' List, and several records may share the same IDPolozka.
''' </summary>
<Serializable()>
Public Class ZpetneListySeznam
    Inherits List(Of ZpetnyList)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Scans in list order and returns the first record whose IDPolozka equals idPolozka, or
    ''' Nothing when the list is empty or nothing matches. Example: for records with IDPolozka 5, 8,
    ''' 8, a call with 8 returns the second record and never the third. The function has no As
    ''' clause, so its result is typed Object and callers must cast it to ZpetnyList.
    ''' </summary>
    Public Function ItemByIDPolozka(idPolozka As Integer)
        ' Any exception raised during the scan is caught and also returns Nothing. Examples are a
        ' Nothing element, whose IDPolozka read throws, or the list being changed while it is
        ' enumerated. Callers therefore cannot tell a failure from a missing match.
        Try
            For Each polozka As ZpetnyList In Me
                If polozka.IDPolozka = idPolozka Then Return polozka
            Next
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class

''' <summary>
''' Each field starts at a sentinel default (-1, String.Empty, False, zero or _NA), so a record
''' built with the parameterless constructor can be checked for fields that were never set.
''' </summary>
<Serializable()>
Public Class ZpetnyList
    ''' <summary>
    ''' -1 means no ID has been assigned. IDPolozka, IDKontakt and IDPrijemce use the same
    ''' convention.
    ''' </summary>
    Private _ID As Integer = -1
    Public Property ID As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    Private _IDPolozka As Integer = -1
    Public Property IDPolozka As Integer
        Get
            Return _IDPolozka
        End Get
        Set(ByVal value As Integer)
            _IDPolozka = value
        End Set
    End Property

    ''' <summary>
    ''' V, D, P and Z are independent flags that default to False, and nothing in this class links
    ''' them to each other or to StavID.
    ''' </summary>
    Private _V As Boolean = False
    Public Property V As Boolean
        Get
            Return _V
        End Get
        Set(ByVal value As Boolean)
            _V = value
        End Set
    End Property

    Private _D As Boolean = False
    Public Property D As Boolean
        Get
            Return _D
        End Get
        Set(ByVal value As Boolean)
            _D = value
        End Set
    End Property

    Private _P As Boolean = False
    Public Property P As Boolean
        Get
            Return _P
        End Get
        Set(ByVal value As Boolean)
            _P = value
        End Set
    End Property

    ''' <summary>
    ''' String fields start as String.Empty, so an unset field reads as "". The setters still accept
    ''' and store Nothing if it is passed in.
    ''' </summary>
    Private _CisloListu As String = String.Empty
    Public Property CisloListu() As String
        Get
            Return _CisloListu
        End Get
        Set(ByVal value As String)
            _CisloListu = value
        End Set
    End Property

    ''' <summary>
    ''' The date is kept as plain text, and its format is neither parsed nor checked here.
    ''' </summary>
    Private _DatumZavedeni As String = String.Empty
    Public Property DatumZavedeni() As String
        Get
            Return _DatumZavedeni
        End Get
        Set(ByVal value As String)
            _DatumZavedeni = value
        End Set
    End Property

    Private _CisloSkupiny As String = String.Empty
    Public Property CisloSkupiny() As String
        Get
            Return _CisloSkupiny
        End Get
        Set(ByVal value As String)
            _CisloSkupiny = value
        End Set
    End Property

    Private _Dodavatel As String = String.Empty
    Public Property Dodavatel() As String
        Get
            Return _Dodavatel
        End Get
        Set(ByVal value As String)
            _Dodavatel = value
        End Set
    End Property

    Private _Vyrobce As String = String.Empty
    Public Property Vyrobce() As String
        Get
            Return _Vyrobce
        End Get
        Set(ByVal value As String)
            _Vyrobce = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing to a Decimal gives 0D, so an unset quantity reads as zero and cannot be
    ''' told apart from a real zero.
    ''' </summary>
    Private _Mnozstvi As Decimal = Nothing
    Public Property Mnozstvi() As Decimal
        Get
            Return _Mnozstvi
        End Get
        Set(ByVal value As Decimal)
            _Mnozstvi = value
        End Set
    End Property

    Private _Nazev As String = String.Empty
    Public Property Nazev() As String
        Get
            Return _Nazev
        End Get
        Set(ByVal value As String)
            _Nazev = value
        End Set
    End Property

    Private _Duvod As String = String.Empty
    Public Property Duvod() As String
        Get
            Return _Duvod
        End Get
        Set(ByVal value As String)
            _Duvod = value
        End Set
    End Property

    Private _Posouzeni As String = String.Empty
    Public Property Posouzeni() As String
        Get
            Return _Posouzeni
        End Get
        Set(ByVal value As String)
            _Posouzeni = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at the Solution member _NA. The full constructor overwrites it with whatever integer
    ''' it receives.
    ''' </summary>
    Private _IDReseni As ZpetneListy.Enums.Solution = ZpetneListy.Enums.Solution._NA
    Public Property IDReseni() As ZpetneListy.Enums.Solution
        Get
            Return _IDReseni
        End Get
        Set(ByVal value As ZpetneListy.Enums.Solution)
            _IDReseni = value
        End Set
    End Property

    Private _ZpusobReseni As String = String.Empty
    Public Property ZpusobReseni() As String
        Get
            Return _ZpusobReseni
        End Get
        Set(ByVal value As String)
            _ZpusobReseni = value
        End Set
    End Property

    ''' <summary>
    ''' The text Stav and the enum StavID are stored separately, and nothing here keeps the two
    ''' consistent.
    ''' </summary>
    Private _Stav As String = String.Empty
    Public Property Stav() As String
        Get
            Return _Stav
        End Get
        Set(ByVal value As String)
            _Stav = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at the State member _NA until a constructor or the setter assigns another value.
    ''' </summary>
    Private _StavID As ZpetneListy.Enums.State = ZpetneListy.Enums.State._NA
    Public Property StavID As ZpetneListy.Enums.State
        Get
            Return _StavID
        End Get
        Set(ByVal value As ZpetneListy.Enums.State)
            _StavID = value
        End Set
    End Property


    Private _CisloDokladu As String = String.Empty
    Public Property CisloDokladu() As String
        Get
            Return _CisloDokladu
        End Get
        Set(ByVal value As String)
            _CisloDokladu = value
        End Set
    End Property

    Private _CisloVydejky As String = String.Empty
    Public Property CisloVydejky() As String
        Get
            Return _CisloVydejky
        End Get
        Set(ByVal value As String)
            _CisloVydejky = value
        End Set
    End Property

    Private _CisloDobropisu As String = String.Empty
    Public Property CisloDobropisu() As String
        Get
            Return _CisloDobropisu
        End Get
        Set(ByVal value As String)
            _CisloDobropisu = value
        End Set
    End Property

    Private _Poznamka As String = String.Empty
    Public Property Poznamka() As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            _Poznamka = value
        End Set
    End Property

    Private _PoznamkaPolozka As String = String.Empty
    Public Property PoznamkaPolozka() As String
        Get
            Return _PoznamkaPolozka
        End Get
        Set(ByVal value As String)
            _PoznamkaPolozka = value
        End Set
    End Property

    Private _IdentifA As String = String.Empty
    Public Property IdentifA() As String
        Get
            Return _IdentifA
        End Get
        Set(ByVal value As String)
            _IdentifA = value
        End Set
    End Property

    Private _IdentifB As String = String.Empty
    Public Property IdentifB() As String
        Get
            Return _IdentifB
        End Get
        Set(ByVal value As String)
            _IdentifB = value
        End Set
    End Property

    Private _IdentifC As String = String.Empty
    Public Property IdentifC() As String
        Get
            Return _IdentifC
        End Get
        Set(ByVal value As String)
            _IdentifC = value
        End Set
    End Property

    Private _IDKontakt As Integer = -1
    Public Property IDKontakt As Integer
        Get
            Return _IDKontakt
        End Get
        Set(ByVal value As Integer)
            _IDKontakt = value
        End Set
    End Property

    Private _IDPrijemce As Integer = -1
    Public Property IDPrijemce As Integer
        Get
            Return _IDPrijemce
        End Get
        Set(ByVal value As Integer)
            _IDPrijemce = value
        End Set
    End Property

    ''' <summary>
    ''' The price is a Double that defaults to 0. The shorter constructor always leaves it at 0.
    ''' </summary>
    Private _CenaOdkup As Double = 0
    Public Property CenaOdkup As Double
        Get
            Return _CenaOdkup
        End Get
        Set(ByVal value As Double)
            _CenaOdkup = value
        End Set
    End Property

    Private _Z As Boolean = False
    Public Property Z As Boolean
        Get
            Return _Z
        End Get
        Set(ByVal value As Boolean)
            _Z = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves every field at its declared default. Use it with property setters or object
    ''' initializers.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' This overload has no idReseni and cenaOdkup parameters. Its parameter order also differs
    ''' from the property order: zpusobReseni comes before stavID and stav. Positional callers must
    ''' follow this list, not the property declarations.
    ''' </summary>
    Public Sub New(id As Integer, _
                   idPolozka As Integer, _
                   v As Boolean, _
                   d As Boolean, _
                   p As Boolean, _
                   cisloListu As String, _
                   datumZavedeni As String, _
                   cisloSkupiny As String, _
                   dodavatel As String, _
                   vyrobce As String, _
                   mnozstvi As Decimal, _
                   nazev As String, _
                   duvod As String, _
                   posouzeni As String, _
                   zpusobReseni As String, _
                   stavID As ZpetneListy.Enums.State, _
                   stav As String, _
                   cisloDokladu As String, _
                   cisloVydejky As String, _
                   cisloDobropisu As String, _
                   poznamka As String, _
                   poznamkaPolozka As String, _
                    identifA As String, _
                identifB As String, _
                identifC As String, _
                idKontakt As Integer, _
                idPrijemce As Integer, _
                    z As Boolean)
        ' Forwards every argument unchanged and inserts -1 for idReseni and 0 for cenaOdkup.
        ' Example: a call ending in idPrijemce = 7, z = True gives IDPrijemce 7, IDReseni from -1,
        ' CenaOdkup 0 and Z True.
        Me.New(id _
                   , idPolozka _
                   , v _
                   , d _
                   , p _
                   , cisloListu _
                   , datumZavedeni _
                   , cisloSkupiny _
                   , dodavatel _
                   , vyrobce _
                   , mnozstvi _
                   , nazev _
                   , duvod _
                   , posouzeni _
                   , zpusobReseni _
                   , stavID _
                   , stav _
                   , cisloDokladu _
                   , cisloVydejky _
                   , cisloDobropisu _
                   , poznamka _
                   , poznamkaPolozka _
                   , identifA _
                    , identifB _
                , identifC _
                , idKontakt _
                , idPrijemce, -1, 0, z)
    End Sub

    ''' <summary>
    ''' idReseni is an Integer that is converted implicitly to the Solution enum when assigned. Any
    ''' integer is therefore accepted, whether or not Solution names it, including the -1 passed by
    ''' the shorter overload.
    ''' </summary>
    Public Sub New(id As Integer, _
                   idPolozka As Integer, _
                   v As Boolean, _
                   d As Boolean, _
                   p As Boolean, _
                   cisloListu As String, _
                   datumZavedeni As String, _
                   cisloSkupiny As String, _
                   dodavatel As String, _
                   vyrobce As String, _
                   mnozstvi As Decimal, _
                   nazev As String, _
                   duvod As String, _
                   posouzeni As String, _
                   zpusobReseni As String, _
                   stavID As ZpetneListy.Enums.State, _
                   stav As String, _
                   cisloDokladu As String, _
                   cisloVydejky As String, _
                   cisloDobropisu As String, _
                   poznamka As String, _
                   poznamkaPolozka As String, _
                    identifA As String, _
                identifB As String, _
                identifC As String, _
                idKontakt As Integer, _
                idPrijemce As Integer, _
                    idReseni As Integer, _
                    cenaOdkup As Double, _
                    z As Boolean)

        ' Each setter only stores its value, so the order of these assignments has no effect on
        ' the result.
        Me.ID = id
        Me.IDPolozka = idPolozka
        Me.V = v
        Me.D = d
        Me.P = p
        Me.CisloListu = cisloListu
        Me.DatumZavedeni = datumZavedeni
        Me.CisloSkupiny = cisloSkupiny
        Me.Dodavatel = dodavatel
        Me.Vyrobce = vyrobce
        Me.Mnozstvi = mnozstvi
        Me.Nazev = nazev
        Me.Duvod = duvod
        Me.Posouzeni = posouzeni
        Me.IDReseni = idReseni
        Me.ZpusobReseni = zpusobReseni
        Me.StavID = stavID
        Me.Stav = stav
        Me.CisloDokladu = cisloDokladu
        Me.CisloVydejky = cisloVydejky
        Me.CisloDobropisu = cisloDobropisu
        Me.Poznamka = poznamka
        Me.PoznamkaPolozka = poznamkaPolozka
        Me.IdentifA = identifA
        Me.IdentifB = identifB
        Me.IdentifC = identifC
        Me.IDKontakt = idKontakt
        Me.IDPrijemce = idPrijemce
        Me.IDReseni = idReseni
        Me.CenaOdkup = cenaOdkup
        Me.Z = z
    End Sub


End Class

''' <summary>
''' One entry of a code list, pairing a numeric ID with its display text. No default values are
''' declared.
''' </summary>
<Serializable()>
Public Class CiselnikPolozka
    Private _ID As Integer
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            Me._ID = value
        End Set
    End Property

    Private _Text As String
    Public Property Text() As String
        Get
            Return Me._Text
        End Get
        Set(ByVal value As String)
            Me._Text = value
        End Set
    End Property

    ''' <summary>
    ''' This is the only constructor, so every entry is created with both an ID and a text, though
    ''' Text may still be Nothing.
    ''' </summary>
    Public Sub New(id As Integer, text As String)
        Me.ID = id
        Me.Text = text
    End Sub
End Class

''' <summary>
''' A plain list of entries with no lookup by ID and no duplicate check. Searching needs List
''' methods such as Find.
''' </summary>
<Serializable()>
Public Class Ciselnik
    Inherits List(Of CiselnikPolozka)

    Public Sub New()

    End Sub
End Class

''' <summary>
''' A start and delivery time pair. An unset value stays at DateTime.MinValue, and nothing checks
''' that DeliveryTime is later than StartTime.
''' </summary>
<Serializable()>
Public Class TimePair
    Private _StartTime As DateTime
    Public Property StartTime() As DateTime
        Get
            Return Me._StartTime
        End Get
        Set(ByVal value As DateTime)
            Me._StartTime = value
        End Set
    End Property

    Private _DeliveryTime As DateTime
    Public Property DeliveryTime() As DateTime
        Get
            Return Me._DeliveryTime
        End Get
        Set(ByVal value As DateTime)
            Me._DeliveryTime = value
        End Set
    End Property

End Class


End Namespace
