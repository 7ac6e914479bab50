' Holds one order line as a serializable set of values: four integer and text identifiers, several
' text fields, three numeric amounts, a received date kept as text, and a search-history
' descriptor. Each public property reads and writes its own private field directly, with no
' validation and no link between fields, so the object only carries data and computes nothing.
' Every field has a starting value, so a new instance can be read before any setter runs.
Namespace RALMETECInformation
''' <summary>
''' Binary serialization copies the private fields, so any field added here must be of a
''' serializable type, including the descriptor type held in iHistoryInfo.
''' </summary>
<Serializable()>
Public Class OrderItem
    ''' <summary>
    ''' Integer identifiers start at -1 rather than 0, so an item whose ID was never set reads back
    ''' -1.
    ''' </summary>
    Private iID As Integer = -1
    Public Property ID() As Integer
        Get
            Return iID
        End Get
        Set(ByVal value As Integer)
            iID = value
        End Set
    End Property
    ''' <summary>
    ''' Same -1 starting value as iID; nothing checks that this value matches any other field.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    Public Property IDSkupina() As Integer
        Get
            Return iIDSkupina
        End Get
        Set(ByVal value As Integer)
            iIDSkupina = value
        End Set
    End Property
    Private iIDProdukt As Integer = -1
    Public Property IDProdukt() As Integer
        Get
            Return iIDProdukt
        End Get
        Set(ByVal value As Integer)
            iIDProdukt = value
        End Set
    End Property
    ''' <summary>
    ''' Text fields start as "" rather than Nothing, so a fresh item returns an empty string, but
    ''' the setter still accepts Nothing unchanged.
    ''' </summary>
    Private iKodSkupiny As String = ""
    Public Property KodSkupiny() As String
        Get
            Return iKodSkupiny
        End Get
        Set(ByVal value As String)
            iKodSkupiny = value
        End Set
    End Property
    Private iKodProduktu As String = ""
    Public Property KodProduktu() As String
        Get
            Return iKodProduktu
        End Get
        Set(ByVal value As String)
            iKodProduktu = value
        End Set
    End Property
    Private iZnacka As String = ""
    Public Property Znacka() As String
        Get
            Return iZnacka
        End Get
        Set(ByVal value As String)
            iZnacka = value
        End Set
    End Property
    Private iText As String = ""
    Public Property Text() As String
        Get
            Return iText
        End Get
        Set(ByVal value As String)
            iText = value
        End Set
    End Property
    ''' <summary>
    ''' Numeric amounts start at 0 and the setter accepts any Double, including negative values.
    ''' </summary>
    Private iMnozstvi As Double = 0
    Public Property Mnozstvi() As Double
        Get
            Return iMnozstvi
        End Get
        Set(ByVal value As Double)
            iMnozstvi = value
        End Set
    End Property
    ''' <summary>
    ''' The two price totals are stored separately; setting one never updates the other, so callers
    ''' must keep them consistent themselves.
    ''' </summary>
    Private iCena_Celkem_PoSleve As Double = 0
    Public Property Cena_Celkem_PoSleve() As Double
        Get
            Return iCena_Celkem_PoSleve
        End Get
        Set(ByVal value As Double)
            iCena_Celkem_PoSleve = value
        End Set
    End Property
    Private iCena_Celkem_PoSleve_sDPH As Double = 0
    Public Property Cena_Celkem_PoSleve_sDPH() As Double
        Get
            Return iCena_Celkem_PoSleve_sDPH
        End Get
        Set(ByVal value As Double)
            iCena_Celkem_PoSleve_sDPH = value
        End Set
    End Property
    ''' <summary>
    ''' Sleva is stored as given and is not applied to either price total by this class.
    ''' </summary>
    Private iSleva As Double = 0
    Public Property Sleva() As Double
        Get
            Return iSleva
        End Get
        Set(ByVal value As Double)
            iSleva = value
        End Set
    End Property
    Private iStav As String = ""
    Public Property Stav() As String
        Get
            Return iStav
        End Get
        Set(ByVal value As String)
            iStav = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as a String, not a Date, so no parsing or format check happens on get or set.
    ''' </summary>
    Public Property DatumPrijeti() As String
        Get
            Return iDatumPrijeti
        End Get
        Set(ByVal value As String)
            iDatumPrijeti = value
        End Set
    End Property
    Private iDatumPrijeti As String = ""
    ''' <summary>
    ''' Each new OrderItem creates its own descriptor, so HistoryInfo is not Nothing unless a caller
    ''' assigns Nothing.
    ''' </summary>
    Private iHistoryInfo As RALMETEC.SearchHistoryItemDescriptor = New RALMETEC.SearchHistoryItemDescriptor("", "")
    Public Property HistoryInfo() As RALMETEC.SearchHistoryItemDescriptor
        Get
            Return iHistoryInfo
        End Get
        Set(ByVal value As RALMETEC.SearchHistoryItemDescriptor)
            iHistoryInfo = value
        End Set
    End Property
End Class
End Namespace
