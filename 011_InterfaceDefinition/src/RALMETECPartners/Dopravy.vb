' Serializable types for DopravaCena, Doprava and Provozovna along with their collections.
' DopravaCena derives a net amount from CenaSDph and a percentage Dph. Dopravy and Provozovny each
' wrap a Visual Basic Collection keyed by the item's ID, keep only the first item per ID, and
' expose a count and 1-based positional access. Doprava and Provozovna hold an ID with text
' fields, and Provozovna's stay read-only after construction.
Namespace RALMETECPartners
<System.Serializable()> _
Public Class DopravaCena
    Public Property CenaSDph As Double = 0
    Public Property Dph As Double = 0
    ''' <summary>
    ''' Divides the gross amount by one plus the rate taken as a fraction: CenaSDph 121 with Dph 21
    ''' gives 121 / 1.21 = 100.
    ''' </summary>
    Public ReadOnly Property Cena As Double
        Get
            Try
                Return CenaSDph / (1 + (Dph / 100))
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property
End Class

<System.Serializable()> _
Public Class Dopravy
    ''' <summary>
    ''' Collection.Add throws on a duplicate key, so the Contains check in Add turns a repeated ID
    ''' into a silent no-op that keeps the first item.
    ''' </summary>
    Private iList As New Collection
    Public Sub Add(ByVal Item As Doprava)
        If iList.Contains(Item.ID) = False Then
            iList.Add(Item, Item.ID)
        End If
    End Sub
    Public ReadOnly Property Count() As Integer
        Get
            Return iList.Count
        End Get
    End Property
    ''' <summary>
    ''' Collection positions are 1-based, so Item(1) is the first entry added; an out-of-range index
    ''' throws.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As Doprava
        Get
            Return iList.Item(Index)
        End Get
    End Property
    ''' <summary>
    ''' Scans in insertion order rather than using the key, and returns a new Doprava with ID -1 and
    ''' empty texts when nothing matches, so callers test the ID rather than Nothing.
    ''' </summary>
    Public ReadOnly Property ItemByID(ByVal ID As Integer) As Doprava
        Get
            For Each i As Doprava In iList
                If i.ID = ID Then
                    Return i
                End If
            Next
            Return New Doprava(-1, "", "")
        End Get
    End Property
End Class

<System.Serializable()> _
Public Class Doprava
    Public Property ID As Integer = -1
    Public Property Nazev As String = String.Empty
    Public Property Poznamka As String = String.Empty

    Public Sub New(ByVal id As Integer, ByVal nazev As String, ByVal poznamka As String)
        Me.ID = id
        Me.Nazev = nazev
        Me.Poznamka = poznamka
    End Sub

    ''' <summary>
    ''' Set only through SetZasilkovna, not by the constructor, so it stays False until that call.
    ''' </summary>
    Private iZasilkovna As Boolean = False
    Public Sub SetZasilkovna(ByVal value As Boolean)
        iZasilkovna = value
    End Sub
    Public Function GetZasilkovna() As Boolean
        Return iZasilkovna
    End Function
End Class

<System.Serializable()> _
Public Class Provozovny
    ''' <summary>
    ''' Same keying rule as Dopravy: a later Provozovna with an already stored ID is dropped.
    ''' </summary>
    Private iList As New Collection
    Public Sub Add(ByVal Item As Provozovna)
        If iList.Contains(Item.ID) = False Then
            iList.Add(Item, Item.ID)
        End If
    End Sub
    Public ReadOnly Property Count() As Integer
        Get
            Return iList.Count
        End Get
    End Property
    ''' <summary>
    ''' 1-based like Dopravy.Item; this class offers no lookup by ID.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As Provozovna
        Get
            Return iList.Item(Index)
        End Get
    End Property
End Class

<System.Serializable()> _
Public Class Provozovna
    Private iID As Integer = -1
    Private iNazev As String = ""
    Private iMesto As String = ""
    Private iUlice As String = ""
    Private iPsc As String = ""
    Private iAdrname As String = ""
    Private iStat As String = ""

    ''' <summary>
    ''' Ulice comes before Mesto in both constructors' parameters; this overload leaves Psc, AdrName
    ''' and Stat as empty strings.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal Nazev As String, ByVal Ulice As String, ByVal Mesto As String)
        iID = ID
        iNazev = Nazev
        iMesto = Mesto
        iUlice = Ulice
    End Sub

    Public Sub New(ByVal ID As Integer, ByVal Nazev As String, ByVal Ulice As String, ByVal Mesto As String, ByVal Psc As String, ByVal AdrName As String, ByVal Stat As String)
        iID = ID
        iNazev = Nazev
        iMesto = Mesto
        iUlice = Ulice
        iPsc = Psc
        iAdrname = AdrName
        iStat = Stat
    End Sub

    Public ReadOnly Property ID() As Integer
        Get
            Return iID
        End Get
    End Property

    Public ReadOnly Property Nazev() As String
        Get
            Return iNazev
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
    Public ReadOnly Property AdrName() As String
        Get
            Return iAdrname
        End Get
    End Property
    Public ReadOnly Property Stat() As String
        Get
            Return iStat
        End Get
    End Property

End Class
End Namespace
