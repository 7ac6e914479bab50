' Serializable data holders for configurable links, order-creation settings and product history
' rows. A SearchLinksItem is either an invalid placeholder from the parameterless constructor or a
' filled, valid link from the full constructor. SearchLinks holds three such items in fixed slots,
' while SearchLinks2 holds any number in a list. OrderCreatingParams is a set of public fields
' that callers read and write directly, and its ToString gives one line of text covering all of
' them. EnhancedInfo_SPZ_HistoryListItem carries one product row whose ID is built from its group
' and product IDs.
Namespace RALMETEC
''' <summary>
''' List-based counterpart of SearchLinks with no fixed number of slots; all of its behaviour comes
''' from List(Of SearchLinksItem).
''' </summary>
<Serializable()> Public Class SearchLinks2
    Inherits List(Of SearchLinksItem)
End Class
<Serializable()> Public Class SearchLinks
    ''' <summary>
    ''' Each slot starts as an invalid placeholder item, so reading Link1, Link2 or Link3 gives a
    ''' non-Nothing item unless a caller assigns Nothing through the setter.
    ''' </summary>
    Private iLink1 As SearchLinksItem = New SearchLinksItem
    Private iLink2 As SearchLinksItem = New SearchLinksItem
    Private iLink3 As SearchLinksItem = New SearchLinksItem
    Property Link1() As SearchLinksItem
        Get
            Return iLink1
        End Get
        Set(ByVal value As SearchLinksItem)
            iLink1 = value
        End Set
    End Property
    Property Link2() As SearchLinksItem
        Get
            Return iLink2
        End Get
        Set(ByVal value As SearchLinksItem)
            iLink2 = value
        End Set
    End Property
    Property Link3() As SearchLinksItem
        Get
            Return iLink3
        End Get
        Set(ByVal value As SearchLinksItem)
            iLink3 = value
        End Set
    End Property
End Class
<Serializable()> Public Class SearchLinksItem
    ''' <summary>
    ''' The defaults mark an unset link: ID -1, empty texts, Valid False, opening in a new window,
    ''' and type Everybody.
    ''' </summary>
    Private iID As Integer = -1
    Private iName As String = ""
    Private iDescription As String = ""
    Private iLink As String = ""
    Private iValid As Boolean = False
    Private iNewWindow As Boolean = True
    Private iLinkType As Enums.CustomLinkType = Enums.CustomLinkType.Everybody
    ''' <summary>
    ''' Placeholder constructor; Valid stays False so callers can tell an empty slot from a real
    ''' link.
    ''' </summary>
    Public Sub New()
        iValid = False
    End Sub
    ''' <summary>
    ''' NewWindow arrives as an Integer and is stored in a Boolean field, so 0 becomes False and any
    ''' other value becomes True. Every item built here is marked Valid.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal Name As String, ByVal Description As String, ByVal Link As String, ByVal NewWindow As Integer, ByVal linkType As Enums.CustomLinkType)
        iID = ID
        iName = Name
        iDescription = Description
        iLink = Link
        iValid = True
        iNewWindow = NewWindow
        iLinkType = linkType
    End Sub
    Public ReadOnly Property Valid() As Boolean
        Get
            Return iValid
        End Get
    End Property
    Public ReadOnly Property ID() As Integer
        Get
            Return iID
        End Get
    End Property
    Public ReadOnly Property Name() As String
        Get
            Return iName
        End Get
    End Property
    Public ReadOnly Property Description() As String
        Get
            Return iDescription
        End Get
    End Property
    Public ReadOnly Property Link() As String
        Get
            Return iLink
        End Get
    End Property
    ''' <summary>
    ''' Typed as String, so the Boolean field is converted to its text form, "True" or "False", on
    ''' each read.
    ''' </summary>
    Public ReadOnly Property NewWindow() As String
        Get
            Return iNewWindow
        End Get
    End Property
    Public ReadOnly Property LinkType() As Enums.CustomLinkType
        Get
            Return iLinkType
        End Get
    End Property
End Class
<Serializable()> Public Class OrderCreatingParams
    Public Enum TypExpedice
        Expedice
        Predexpedice
    End Enum
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Public fields with -1, False and empty defaults; callers set them directly, with no
    ''' properties or checks in between.
    ''' </summary>
    Public iIDStredisko As Integer = -1
    Public iExpedice As Boolean = False
    Public iExpediceTyp As TypExpedice = TypExpedice.Expedice
    Public iExpediceIDTiskopis As Integer = -1
    Public iExpediceTiskarna As String = ""

    Public iPrintOnVirtualServer As Boolean = False
    Public iVirtualServerName As String = ""

    ''' <summary>
    ''' Joins all seven fields into one semicolon-separated line, writing the enum by name, e.g.
    ''' "expediceTyp: Predexpedice".
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format("stredisko: {0}; expedice: {1}; expediceTyp: {2}; expediceIdTiskopis: {3}; expediceTiskarna: {4}; printOnVirtualServer: {5}; virtualServerName: {6}", iIDStredisko, iExpedice, iExpediceTyp.ToString(), iExpediceIDTiskopis, iExpediceTiskarna, iPrintOnVirtualServer, iVirtualServerName)
    End Function
End Class
<Serializable()> Public Class EnhancedInfo_SPZ_HistoryListItem
    Private iIDSkupina As Integer = -1
    Private iIDProdukt As Integer = -1
    Private iKodSkupiny As String = ""
    Private iKodProduktu As String = ""
    Private iZnacka As String = ""
    Private iText As String = ""
    Private iMnozstvi As Double = 0.0
    ''' <summary>
    ''' Placeholder descriptor that the constructor replaces with the one it receives.
    ''' </summary>
    Private iHistoryInfo As New SearchHistoryItemDescriptor("", "")
    Private iLastDate As New Date
    '---------
    Public Sub New(ByVal IDSkupina As Integer, ByVal IDProdukt As Integer, ByVal KodSkupiny As String, ByVal KodProduktu As String, ByVal Znacka As String, ByVal Text As String, ByVal Mnozstvi As Double, ByVal HistoryInfo As SearchHistoryItemDescriptor, ByVal LastDate As Date)
        iIDSkupina = IDSkupina
        iIDProdukt = IDProdukt
        iKodSkupiny = KodSkupiny
        iKodProduktu = KodProduktu
        iZnacka = Znacka
        iText = Text
        iMnozstvi = Mnozstvi
        iHistoryInfo = HistoryInfo
        iLastDate = LastDate
    End Sub
    '-----
    Public ReadOnly Property ID() As String
        Get
            ' Composite key of the group and product IDs joined by an underscore: IDSkupina 12 and
            ' IDProdukt 345 give "12_345". Changing either ID through its setter changes this key.
            Return iIDSkupina & "_" & iIDProdukt
        End Get
    End Property
    '-----
    Public Property IDSkupina() As Integer
        Get
            Return iIDSkupina
        End Get
        Set(ByVal value As Integer)
            iIDSkupina = value
        End Set
    End Property
    Public Property IDProdukt() As Integer
        Get
            Return iIDProdukt
        End Get
        Set(ByVal value As Integer)
            iIDProdukt = value
        End Set
    End Property
    '------
    Public Property KodSkupiny() As String
        Get
            Return iKodSkupiny
        End Get
        Set(ByVal value As String)
            iKodSkupiny = value
        End Set
    End Property
    Public Property KodProduktu() As String
        Get
            Return iKodProduktu
        End Get
        Set(ByVal value As String)
            iKodProduktu = value
        End Set
    End Property
    Public Property Znacka() As String
        Get
            Return iZnacka
        End Get
        Set(ByVal value As String)
            iZnacka = value
        End Set
    End Property
    Public Property Text() As String
        Get
            Return iText
        End Get
        Set(ByVal value As String)
            iText = value
        End Set
    End Property
    Public Property Mnozstvi() As Double
        Get
            Return iMnozstvi
        End Get
        Set(ByVal value As Double)
            iMnozstvi = value
        End Set
    End Property
    '------
    Public Property HistoryInfo() As SearchHistoryItemDescriptor
        Get
            Return iHistoryInfo
        End Get
        Set(ByVal value As SearchHistoryItemDescriptor)
            iHistoryInfo = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only, so the date can only be set through the constructor.
    ''' </summary>
    Public ReadOnly Property LastDate() As Date
        Get
            Return iLastDate
        End Get
    End Property
End Class
End Namespace
