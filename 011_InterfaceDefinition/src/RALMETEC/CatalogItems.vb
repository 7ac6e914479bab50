' Holds the serializable catalog data shapes used across this interface: technical parameters
' grouped under an item detail, two keyed result collections of CatalogItemDetail, product, image
' and tail group records, and bearing selection sets. The result collections build a string key
' from each entry's IDs and skip an entry whose key is already present, so the first item added
' for a key is the one kept. Collections built on the VB Collection type, and the FullList indexer
' that copies their behaviour, are read with a one-based index. WebCatalogItemDetail reads its
' List with a zero-based index.
Imports System.Collections.Generic

Namespace RALMETEC
''' <summary>
''' Holds a name, value and unit for one technical parameter as strings, so a numeric value keeps
''' whatever text the caller passed in.
''' </summary>
<Serializable()>
Public Class WebCatalogItemTechnicalParameter
    Private iName As String = ""
    Private iValue As String = ""
    Private iUnit As String = ""
    ''' <summary>
    ''' The source type starts as _NA and changes only through the constructor or the setter.
    ''' </summary>
    Private iSourceType As WebCatalogItem.WebCatalogItemSourceType = WebCatalogItem.WebCatalogItemSourceType._NA

    Public Sub New(Name As String, Value As String, Unit As String, SourceType As WebCatalogItem.WebCatalogItemSourceType)
        iName = Name
        iValue = Value
        iUnit = Unit
        iSourceType = SourceType
    End Sub

    Public Property Name() As String
        Get
            Return iName
        End Get
        Set(value As String)
            iName = value
        End Set
    End Property

    Public Property Value() As String
        Get
            Return iValue
        End Get
        Set(value As String)
            iValue = value
        End Set
    End Property

    Public Property Unit() As String
        Get
            Return iUnit
        End Get
        Set(value As String)
            iUnit = value
        End Set
    End Property

    Public Property SourceType() As WebCatalogItem.WebCatalogItemSourceType
        Get
            Return iSourceType
        End Get
        Set(value As WebCatalogItem.WebCatalogItemSourceType)
            iSourceType = value
        End Set
    End Property
End Class

<Serializable()>
Public Class WebCatalogItemDetail

    ''' <summary>
    ''' The field initializer and the constructor both create a list, so a new detail always starts
    ''' with an empty, non-null Params.
    ''' </summary>
    Private iParams As New List(Of WebCatalogItemTechnicalParameter)

    Public Sub New()
        iParams = New List(Of WebCatalogItemTechnicalParameter)
    End Sub

    Public Property Params() As List(Of WebCatalogItemTechnicalParameter)
        Get
            Return iParams
        End Get
        Set(value As List(Of WebCatalogItemTechnicalParameter))
            ' Assigning Params replaces the backing list. Add, Count, Item and Clear then work on
            ' the assigned list, and the caller's own reference sees those changes.
            iParams = value
        End Set
    End Property

    Public Sub Add(Name As String, Value As String, Unit As String, SourceType As WebCatalogItem.WebCatalogItemSourceType)
        Dim iParam As New WebCatalogItemTechnicalParameter(Name, Value, Unit, SourceType)
        iParams.Add(iParam)
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return iParams.Count
        End Get
    End Property

    ''' <summary>
    ''' Index is zero-based because it goes straight to the List, so 0 returns the first parameter
    ''' added.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As WebCatalogItemTechnicalParameter
        Get
            Return iParams(Index)
        End Get
    End Property

    Public Sub Clear()
        iParams.Clear()
    End Sub

    Private iAdditionalInfo As String = ""

    Public Property AdditionalInfo() As String
        Get
            Return iAdditionalInfo
        End Get
        Set(value As String)
            iAdditionalInfo = value
        End Set
    End Property

    ''' <summary>
    ''' -1 is the default for both image document IDs and for ArticleState, and marks a value that
    ''' has not been assigned.
    ''' </summary>
    Private iTecDocImageDocumentID As Integer = -1

    Public Property TecDocImageDocumentID() As Integer
        Get
            Return iTecDocImageDocumentID
        End Get
        Set(value As Integer)
            iTecDocImageDocumentID = value
        End Set
    End Property

    Private iCatalogImageDocumentID As Integer = -1

    Public Property CatalogImageDocumentID() As Integer
        Get
            Return iCatalogImageDocumentID
        End Get
        Set(value As Integer)
            iCatalogImageDocumentID = value
        End Set
    End Property

    Private iTecDocHasPartList As Boolean = False

    Public Property TecDocHasPartList() As Boolean
        Get
            Return iTecDocHasPartList
        End Get
        Set(value As Boolean)
            iTecDocHasPartList = value
        End Set
    End Property

    Private iTecDocHasCsGraphics As Boolean = False

    Public Property TecDocHasCsGraphics() As Boolean
        Get
            Return iTecDocHasCsGraphics
        End Get
        Set(value As Boolean)
            iTecDocHasCsGraphics = value
        End Set
    End Property

    Public Property ArticleState() As Integer = -1
End Class

<Serializable()>
Public Class CatalogItemDetailResult_Priorized
    ''' <summary>
    ''' Untyped VB Collection keyed by IDSkupina plus "_KEY", so it holds at most one
    ''' CatalogItemDetail per IDSkupina.
    ''' </summary>
    Private iList As New Collection

    Public Sub Add(ByVal Item As CatalogItemDetail)
        ' Duplicates are dropped without notice. If two details with IDSkupina 42 are added, only
        ' the first is stored under key "42_KEY", whatever its other fields are.
        If Not iList.Contains(Item.IDSkupina.ToString & "_KEY") Then iList.Add(Item, Item.IDSkupina.ToString & "_KEY")
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return iList.Count
        End Get
    End Property

    ''' <summary>
    ''' Collection indexes are one-based, so Index 1 returns the first stored item and 0 fails.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As CatalogItemDetail
        Get
            Return iList.Item(Index)
        End Get
    End Property

    Public ReadOnly Property ItemByIDSkupina(ByVal IDSkupina As Integer) As CatalogItemDetail
        Get
            ' A missing IDSkupina returns a new CatalogItemDetail instead of Nothing, so callers
            ' always get an object, even when nothing was added for that IDSkupina.
            If iList.Contains(IDSkupina.ToString & "_KEY") Then
                Return iList.Item(IDSkupina.ToString & "_KEY")
            Else
                Return New CatalogItemDetail
            End If
        End Get
    End Property
End Class

<Serializable()>
Public Class CatalogItemDetailResult_FullList
    ''' <summary>
    ''' Keys have the form IDSkupina_KEY_IDProdukt, and the SortedList orders them as strings, not
    ''' numbers. For example, "10_KEY_1" comes before "9_KEY_1". Items, Item and SubList all follow
    ''' this order.
    ''' </summary>
    Private _items As New System.Collections.Generic.SortedList(Of String, CatalogItemDetail)

    Public Sub Add(ByVal Item As CatalogItemDetail)

        ' A second item with the same IDSkupina and IDProdukt is ignored, and the first one stays.
        If Not _items.ContainsKey(Item.IDSkupina.ToString & "_KEY_" & Item.IDProdukt.ToString) Then _items.Add(Item.IDSkupina.ToString & "_KEY_" & Item.IDProdukt.ToString, Item)
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As CatalogItemDetail
        Get
            ' Subtracting one gives the same one-based access as the Collection-based classes.
            ' Index 1 reads Values(0), and Index 0 throws ArgumentOutOfRangeException.
            Return _items.Values(Index - 1)
        End Get
    End Property

    Public ReadOnly Property ItemByID(ByVal IDSkupina As Integer, ByVal IDProdukt As Integer) As CatalogItemDetail
        Get
            ' Unlike ItemByIDSkupina in the priorized result, an unknown pair does not return an
            ' empty item. The SortedList indexer throws KeyNotFoundException instead.
            Return _items.Item(IDSkupina.ToString & "_KEY_" & IDProdukt.ToString)
        End Get
    End Property

    Public ReadOnly Property Items() As List(Of CatalogItemDetail)
        Get
            ' Builds a fresh list on each call, so adding to or removing from it leaves this
            ' collection unchanged, though the items in it are the same objects.
            Dim result As New List(Of CatalogItemDetail)


            For Each item As CatalogItemDetail In _items.Values
                result.Add(item)
            Next

            Return result
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return _items.Count
        End Get
    End Property

    Public ReadOnly Property SubList(ByVal IDSkupina As Integer) As CatalogItemDetailResult_FullList
        Get
            ' Builds a new FullList with only the items that match the given IDSkupina, added
            ' again through Add in the existing key order.
            Dim iList2 As New CatalogItemDetailResult_FullList
            For Each OItem As CatalogItemDetail In _items.Values
                ' Items not flagged SkrytPokudNeniSkladem are kept on IDSkupina alone. Flagged
                ' items are kept only if StavySkladu(False) also returns True.
                If Not OItem.SkrytPokudNeniSkladem Then
                    If OItem.IDSkupina = IDSkupina Then iList2.Add(OItem)
                Else
                    If OItem.StavySkladu(False) Then
                        If OItem.IDSkupina = IDSkupina Then iList2.Add(OItem)
                    End If
                End If
            Next
            Return iList2
        End Get
    End Property
End Class

<Serializable()>
Public Class FullListProduct
    ''' <summary>
    ''' Every property except Cena is read-only and is set once in the constructor.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    Public ReadOnly Property IDSkupina() As Integer
        Get
            Return iIDSkupina
        End Get
    End Property
    Private iZnacka As String = ""
    Private iDPHSazba As Double = 0R
    Private iKodSkupiny As String = ""
    Private iKodProduktu As String = ""
    Private iZkratkaDodavatele As String = ""
    Private iSkrytPokudNeniSkladem As Boolean = False
    ''' <summary>
    ''' These three fields are public, so other code can change the product, supplier and stock
    ''' values directly even though their properties are read-only.
    ''' </summary>
    Public iIDProdukt As Integer = -1
    Public iIDDodavatel As Integer = -1
    Public iStavSkladu As CatalogItemStockStates
    ''' <summary>
    ''' Starts as a CatalogItemPrice built with -1 and can be replaced through Cena.
    ''' </summary>
    Private iCena As New CatalogItemPrice(-1)

    Public Sub New(IDSkupina As Integer, ByVal IDProdukt As Integer, IDDodavatel As Integer, StavSkladu As CatalogItemStockStates, ByVal ZkratkaDodavatele As String, ByVal SkrytPokudNeniSkladem As Boolean, ByVal DPHSazba As Double, ByVal KodSkupiny As String, ByVal KodProduktu As String, Znacka As String)

        iIDSkupina = IDSkupina
        iIDProdukt = IDProdukt
        iIDDodavatel = IDDodavatel
        iStavSkladu = StavSkladu
        iDPHSazba = DPHSazba
        iKodSkupiny = KodSkupiny
        iKodProduktu = KodProduktu
        iZkratkaDodavatele = ZkratkaDodavatele
        iSkrytPokudNeniSkladem = SkrytPokudNeniSkladem
        iZnacka = Znacka
    End Sub

    Public ReadOnly Property Znacka() As String
        Get
            Return iZnacka
        End Get
    End Property
    Public ReadOnly Property DPHSazba() As Double
        Get
            Return iDPHSazba
        End Get
    End Property
    Public ReadOnly Property KodSkupiny() As String
        Get
            Return iKodSkupiny
        End Get
    End Property
    Public ReadOnly Property KodProduktu() As String
        Get
            Return iKodProduktu
        End Get
    End Property
    Public ReadOnly Property ZkratkaDodavatele() As String
        Get
            Return iZkratkaDodavatele
        End Get
    End Property
    Public ReadOnly Property SkrytPokudNeniSkladem() As Boolean
        Get
            Return iSkrytPokudNeniSkladem
        End Get
    End Property
    Public ReadOnly Property IDProdukt() As Integer
        Get
            Return iIDProdukt
        End Get
    End Property
    Public ReadOnly Property IDDodavatel() As Integer
        Get
            Return iIDDodavatel
        End Get
    End Property
    Public ReadOnly Property StavSkladu() As CatalogItemStockStates
        Get
            Return iStavSkladu
        End Get
    End Property

    Public Property Cena() As CatalogItemPrice
        Get
            Return iCena
        End Get
        Set(value As CatalogItemPrice)
            iCena = value
        End Set
    End Property

End Class

<Serializable()>
Public Class CatalogItemImageList

    Private iIDSkupina As Integer = -1
    ''' <summary>
    ''' Each image ID is stored as a value and, converted with CStr, as its own key, so an ID
    ''' appears only once. Adding 7 twice leaves Count at 1.
    ''' </summary>
    Private iList As Collection

    Public Sub New(IDSkupina As Integer)
        iIDSkupina = IDSkupina
        iList = New Collection
    End Sub

    Public Sub Add(ByVal ID As Integer)
        If Not iList.Contains(CStr(ID)) Then iList.Add(ID, CStr(ID))
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return iList.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Integer
        Get
            ' Reads one-based, like the other Collection readers, and CInt turns the stored boxed
            ' value back into an Integer.
            Return CInt(iList.Item(Index))
        End Get
    End Property

End Class

<Serializable()>
Public Class CatalogItemImage

    Public Sub New(ID As Integer)
        iID = ID
    End Sub

    Private iID As Integer = -1
    Public ReadOnly Property ID() As Integer
        Get
            Return iID
        End Get
    End Property

    Private iAbsPath As String = ""
    Public Property AbsPath() As String
        Get
            Return iAbsPath
        End Get
        Set(value As String)
            iAbsPath = value
        End Set
    End Property

    Private iRelPath As String = ""
    Public Property RelPath() As String
        Get
            Return iRelPath
        End Get
        Set(value As String)
            iRelPath = value
        End Set
    End Property

    Private iName As String = ""
    Public Property Name() As String
        Get
            Return iName
        End Get
        Set(value As String)
            iName = value
        End Set
    End Property

    Private iIndex As Integer = 0
    Public Property Index() As Integer
        Get
            Return iIndex
        End Get
        Set(value As Integer)
            iIndex = value
        End Set
    End Property

    Private iWidth As Integer = 0
    Public Property Width() As Integer
        Get
            Return iWidth
        End Get
        Set(value As Integer)
            iWidth = value
        End Set
    End Property

    Private iHeight As Integer = 0
    Public Property Height() As Integer
        Get
            Return iHeight
        End Get
        Set(value As Integer)
            iHeight = value
        End Set
    End Property

    Private iErrText As String = ""
    Public Property ErrText() As String
        Get
            Return iErrText
        End Get
        Set(value As String)
            iErrText = value
        End Set
    End Property

    ''' <summary>
    ''' The image counts as valid only when both RelPath and AbsPath are non-empty. Found is kept
    ''' separately and is not checked here.
    ''' </summary>
    Public ReadOnly Property Valid() As Boolean
        Get
            If iRelPath.Length > 0 And AbsPath.Length > 0 Then Return True
            Return False
        End Get
    End Property

    Private iFound As Boolean = False
    Public Property Found() As Boolean
        Get
            Return iFound
        End Get
        Set(value As Boolean)
            iFound = value
        End Set
    End Property

End Class

<Serializable()>
Public Class CatalogItemTailGroupsResult
    Inherits List(Of CatalogItemTailGroup)

End Class

<Serializable()>
Public Class CatalogItemTailGroup

    Private iIDNazev As Integer = -1
    Private iIDSkupina As Integer = -1
    Private iIDOem As Integer = -1
    Private iNazev As String = ""
    Private iTailsCount As Integer = 0

    ''' <summary>
    ''' The parameter order here is IDNazev, Nazev, IDSkupina, IDOem, TailsCount, which differs from
    ''' the CatalogItemTailGroup2 constructor.
    ''' </summary>
    Public Sub New(ByVal IDNazev As Integer, Nazev As String, IDSkupina As Integer, IDOem As Integer, TailsCount As Integer)

        iIDSkupina = IDSkupina
        iIDOem = IDOem
        iIDNazev = IDNazev
        iNazev = Nazev
        iTailsCount = TailsCount
    End Sub

    Public ReadOnly Property Nazev() As String
        Get
            Return iNazev
        End Get
    End Property

    Public ReadOnly Property IDOem() As Integer
        Get
            Return iIDOem
        End Get
    End Property

    Public ReadOnly Property IDSkupina() As Integer
        Get
            Return iIDSkupina
        End Get
    End Property

    Public ReadOnly Property IDNazev() As Integer
        Get
            Return iIDNazev
        End Get
    End Property

    Public ReadOnly Property TailsCount() As Integer
        Get
            Return iTailsCount
        End Get
    End Property
End Class

<Serializable()>
Public Class CatalogItemTailGroups2
    Inherits List(Of CatalogItemTailGroup2)

End Class

<Serializable()>
Public Class CatalogItemTailGroup2

    Public Property IDNazev As Integer = -1
    Public Property IDSkupina As Integer = -1
    Public Property IDOem As Integer = -1
    Public Property Nazev As String = String.Empty
    Public Property TailsCount As Integer = 0
    ''' <summary>
    ''' All image IDs are kept together in one string rather than in a list.
    ''' </summary>
    Public Property ImgIDs As String = String.Empty

    ''' <summary>
    ''' Takes idOem first and imgIDs last, which reverses the order of the three IDs used by
    ''' CatalogItemTailGroup. Arguments cannot be copied between the two constructors unchanged.
    ''' </summary>
    Public Sub New(idOem As Integer, idSkupina As Integer, idNazev As Integer, nazev As String, tailsCount As Integer, imgIDs As String)
        Me.IDOem = idOem
        Me.IDSkupina = idSkupina
        Me.IDNazev = idNazev
        Me.Nazev = nazev
        Me.TailsCount = tailsCount
        Me.ImgIDs = imgIDs
    End Sub

End Class

<Serializable()>
Public Class BearingItemSelection

    Public Sub New()

    End Sub

    ''' <summary>
    ''' SortedSet keeps codes and brands unique and sorted, and adding a value that is already there
    ''' has no effect.
    ''' </summary>
    Public Property Codes As New SortedSet(Of String)
    Public Property Brands As New SortedSet(Of String)

End Class

''' <summary>
''' As a plain List, this keeps duplicate entries, unlike SearchHistory, which skips repeated IDs.
''' </summary>
<Serializable()>
Public Class SearchHistory2
    Inherits List(Of SearchHistoryItem)

End Class
End Namespace
