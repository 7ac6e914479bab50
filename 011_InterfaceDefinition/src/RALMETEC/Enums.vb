' Holds serializable data types for catalogue article results, tree nodes, favorites, bonus
' contracts, action progress, menu items, SEO records and web pages. TecDocResultNew keeps two
' collections: each call to Add, Add2 or AddOem appends the item to Items and a matching
' TecDocArticleNew to ArticleList.Articles, so additions made through these methods keep the two
' collections in step. Menu XML is built by MenuItemsList.ToXml, which calls MenuItem.ToXml for
' each item in list order, using the caller's XmlDocument. BonusContract and ActionProgress use a
' Valid flag to tell a data-filled instance from an empty placeholder.
Imports System
Imports System.Collections.Generic

Namespace RALMETEC
''' <summary>
''' Collects article items for one result and mirrors each added item as an article record in a
''' selector list, along with a status, a generic article id and a result time.
''' </summary>
<Serializable()> Public Class TecDocResultNew
    Private iList As List(Of TecDocItem) = New List(Of TecDocItem)

    Private iArticleSelectorList As TecDocArticleSelectorListNew = New TecDocArticleSelectorListNew(-1, -1)

    Private iGenericArticleID As Integer = -1

    Public Status As ResultStatus = ResultStatus.OK

    Private iResultTime As Long = 0

    Sub New()
        iList = New List(Of TecDocItem)
        iArticleSelectorList = New TecDocArticleSelectorListNew(-1, -1)
    End Sub

    ''' <summary>
    ''' Appends the item and builds a TecDocArticleNew from seven of its fields (id, number, name,
    ''' brand id, brand name, search number, generic article id) into ArticleList.Articles, so each
    ''' appended item gets one article record.
    ''' </summary>
    Public Sub Add(Item As TecDocItem)
        iList.Add(Item)
        iArticleSelectorList.Articles.Add(New TecDocArticleNew(Item.ArticleID, Item.ArticleNo, Item.ArticleName, Item.BrandID, Item.BrandName, Item.ArticleSearchNo, Item.GenericArticleID))
    End Sub

    ''' <summary>
    ''' Same steps as Add: the item goes into Items and a matching article record goes into
    ''' ArticleList.
    ''' </summary>
    Public Sub Add2(Item As TecDocItem)
        iList.Add(Item)
        iArticleSelectorList.Articles.Add(New TecDocArticleNew(Item.ArticleID, Item.ArticleNo, Item.ArticleName, Item.BrandID, Item.BrandName, Item.ArticleSearchNo, Item.GenericArticleID))
    End Sub

    ''' <summary>
    ''' Same steps as Add; the shown code does nothing OEM-specific here.
    ''' </summary>
    Public Sub AddOem(Item As TecDocItem)
        iList.Add(Item)
        iArticleSelectorList.Articles.Add(New TecDocArticleNew(Item.ArticleID, Item.ArticleNo, Item.ArticleName, Item.BrandID, Item.BrandName, Item.ArticleSearchNo, Item.GenericArticleID))
    End Sub

    Public Property GenericArticleID As Integer
        Get
            Return iGenericArticleID
        End Get
        Set(value As Integer)
            iGenericArticleID = value
        End Set
    End Property

    Public ReadOnly Property Items As List(Of TecDocItem)
        Get
            Return iList
        End Get
    End Property

    ''' <summary>
    ''' Default indexer: a linear scan that returns the first item whose ArticleID matches, or
    ''' Nothing if none matches or the list is empty; e.g. result(1234) yields the earliest item
    ''' with ArticleID 1234.
    ''' </summary>
    Default Public ReadOnly Property ItemByArticleID(ArticleID As Integer) As TecDocItem
        Get
            If iList.Count < 1 Then
                Return Nothing
            End If
            For Each Item In iList
                If Item.ArticleID = ArticleID Then
                    Return Item
                End If
            Next
            Return Nothing
        End Get
    End Property

    Public Property ResultTime As Long
        Get
            Return iResultTime
        End Get
        Set(value As Long)
            iResultTime = value
        End Set
    End Property

    ''' <summary>
    ''' Counts distinct ArticleName values with List.Contains, which uses default string equality
    ''' and is case-sensitive; names "Filter", "Filter", "filter", "Pump" give 3.
    ''' </summary>
    Public ReadOnly Property ArticleNamesCount As Integer
        Get
            Dim ArticleNames As New List(Of String)
            For Each Item In Me.Items
                If Not ArticleNames.Contains(Item.ArticleName) Then
                    ArticleNames.Add(Item.ArticleName)
                End If
            Next
            Return ArticleNames.Count
        End Get
    End Property

    Public ReadOnly Property ArticleList As TecDocArticleSelectorListNew
        Get
            Return iArticleSelectorList
        End Get
    End Property

    ''' <summary>
    ''' Returns a new result holding the items whose GenericArticleID equals the argument; it goes
    ''' through Add, so the new ArticleList matches. GenericArticleID, Status and ResultTime are not
    ''' copied and keep their defaults (-1, OK, 0).
    ''' </summary>
    Public ReadOnly Property ResultByGenericArticleID(TecDocNameID As Integer) As TecDocResultNew
        Get
            Dim NewResult As New TecDocResultNew
            For Each Item In Me.Items
                If Item.GenericArticleID = TecDocNameID Then
                    NewResult.Add(Item)
                End If
            Next
            Return NewResult
        End Get
    End Property

End Class

''' <summary>
''' Holds one tree node; HasChildren is stored as given and is not derived from any child
''' collection.
''' </summary>
<Serializable()> Public Class TecDocTreeNode
    Public Property ID As Long = -1
    Public Property Name As String = String.Empty
    Public Property HasChildren As Boolean = False

    Public Sub New(id As Long, name As String, hasChildren As Boolean)
        Me.ID = id
        Me.Name = name
        Me.HasChildren = hasChildren
    End Sub
End Class

<Serializable()> Public Class FavoriteItem
    Public Property ID As Integer = -1
    Public Property Name As String = String.Empty

    Public Sub New(id As Integer, name As String)
        Me.ID = id
        Me.Name = name
    End Sub
End Class

''' <summary>
''' Holds favorites keyed by integer id for one CarType; SortedList keeps keys ascending and throws
''' ArgumentException from Add on a duplicate key.
''' </summary>
<Serializable()> Public Class FavoritesList
    Inherits SortedList(Of Integer, FavoriteItem)

    Public Property CarType As Integer = -1

    Public Sub New(carType As Integer)
        Me.CarType = carType
    End Sub

    ''' <summary>
    ''' Copies the keys in sorted order; adding favorites with ids 7 and then 3 yields [3, 7]. An
    ''' empty list yields an empty list.
    ''' </summary>
    Public Function ToListOfInt() As List(Of Integer)
        Dim Ids As New List(Of Integer)
        For Each Item As Integer In Me.Keys
            Ids.Add(Item)
        Next
        Return Ids
    End Function
End Class

''' <summary>
''' Holds bonus contract figures that cannot change after construction; they are exposed only
''' through read-only properties.
''' </summary>
<Serializable()> Public Class BonusContract
    Private _valid As Boolean = False
    Private _partnerID As Integer = -1
    Private _period As Integer = 1
    Private _plan As Integer = 0
    Private _fulfilled As Integer = 0
    Private _bonus As Integer = 0

    ''' <summary>
    ''' Placeholder contract: Valid is False and Period, Plan, Fulfilled and Bonus keep their
    ''' defaults of 1, 0, 0 and 0.
    ''' </summary>
    Public Sub New(partnerID As Integer)
        Me._partnerID = partnerID
        Me._valid = False
    End Sub

    ''' <summary>
    ''' A contract built with all figures always reports Valid as True; the values are stored
    ''' without checks.
    ''' </summary>
    Public Sub New(partnerID As Integer, period As Integer, plan As Integer, fulfilled As Integer, bonus As Integer)
        Me._valid = True
        Me._partnerID = partnerID
        Me._period = period
        Me._plan = plan
        Me._fulfilled = fulfilled
        Me._bonus = bonus
    End Sub

    Public ReadOnly Property Valid As Boolean
        Get
            Return _valid
        End Get
    End Property

    Public ReadOnly Property PartnerID As Integer
        Get
            Return _partnerID
        End Get
    End Property

    Public ReadOnly Property Period As Integer
        Get
            Return _period
        End Get
    End Property

    Public ReadOnly Property Plan As Integer
        Get
            Return _plan
        End Get
    End Property

    Public ReadOnly Property Fulfilled As Integer
        Get
            Return _fulfilled
        End Get
    End Property

    Public ReadOnly Property Bonus As Integer
        Get
            Return _bonus
        End Get
    End Property
End Class

''' <summary>
''' Holds one progress threshold with a name and a description; its values are set only by the
''' constructor.
''' </summary>
<Serializable()> Public Class ActionProgressItem
    Private _limit As Integer = 0
    Private _name As String = String.Empty
    Private _description As String = String.Empty

    Public Sub New(limit As Integer, name As String, description As String)
        Me._limit = limit
        Me._name = name
        Me._description = description
    End Sub

    Public ReadOnly Property Limit As Integer
        Get
            Return Me._limit
        End Get
    End Property

    Public ReadOnly Property Name As String
        Get
            Return Me._name
        End Get
    End Property

    ''' <summary>
    ''' The property name Desciption is used as it stands, so callers must match that spelling.
    ''' </summary>
    Public ReadOnly Property Desciption As String
        Get
            Return Me._description
        End Get
    End Property
End Class

''' <summary>
''' Holds a progress campaign with its threshold items; only Items can be replaced after
''' construction.
''' </summary>
<Serializable()> Public Class ActionProgress
    Private _id As Integer = -1
    Private _title As String = String.Empty
    Private _description As String = String.Empty
    Private _items As List(Of ActionProgressItem) = New List(Of ActionProgressItem)
    Private _points As Integer = 0
    Private _valid As Boolean = False

    ''' <summary>
    ''' Empty instance with Valid False, id -1, empty strings and an empty item list.
    ''' </summary>
    Public Sub New()
        Me._id = -1
        Me._title = String.Empty
        Me._description = String.Empty
        Me._items = New List(Of ActionProgressItem)
        Me._points = 0
        Me._valid = False
    End Sub

    ''' <summary>
    ''' Starts with an empty Items list, so thresholds are added afterwards through Items.
    ''' </summary>
    Public Sub New(id As Integer, title As String, description As String, points As Integer)
        Me._id = id
        Me._title = title
        Me._description = description
        Me._items = New List(Of ActionProgressItem)
        Me._points = points
        Me._valid = True
    End Sub

    Public ReadOnly Property ID As Integer
        Get
            Return Me._id
        End Get
    End Property

    Public ReadOnly Property Title As String
        Get
            Return Me._title
        End Get
    End Property

    Public ReadOnly Property Desciption As String
        Get
            Return Me._description
        End Get
    End Property

    Public Property Items As List(Of ActionProgressItem)
        Get
            Return Me._items
        End Get
        Set(value As List(Of ActionProgressItem))
            ' Any list can be assigned here, including Nothing; callers that read Items must then
            ' handle Nothing.
            Me._items = value
        End Set
    End Property

    Public ReadOnly Property Points As Integer
        Get
            Return Me._points
        End Get
    End Property

    Public ReadOnly Property Valid As Boolean
        Get
            Return Me._valid
        End Get
    End Property
End Class

''' <summary>
''' Holds one menu entry; ID and IDParent link entries into a hierarchy through string ids.
''' </summary>
<Serializable()> Public Class MenuItem
    Public Property Title As String = String.Empty
    Public Property Tooltip As String = String.Empty
    Public Property Seo As String = String.Empty
    Public Property Url As String = String.Empty
    Public Property Image As String = String.Empty
    Public Property ID As String = String.Empty
    Public Property IDParent As String = String.Empty

    Public Sub New(title As String, tooltip As String, seo As String, url As String)
        Me.Title = title
        Me.Tooltip = tooltip
        Me.Seo = seo
        Me.Url = url
    End Sub


    Public Sub New(title As String, tooltip As String, seo As String, url As String, Image As String)
        Me.Title = title
        Me.Tooltip = tooltip
        Me.Seo = seo
        Me.Url = url
        Me.Image = Image
    End Sub

    Public Sub New(title As String, tooltip As String, seo As String, url As String, Image As String, id As String, IDParent As String)
        Me.Title = title
        Me.Tooltip = tooltip
        Me.Seo = seo
        Me.Url = url
        Me.Image = Image
        Me.ID = id
        Me.IDParent = IDParent
    End Sub

    ''' <summary>
    ''' Text fields are wrapped in CDATA after "]]&gt;" is removed, so the section cannot be closed
    ''' early. Title, Tooltip, Image and the chosen URL must not be Nothing, because Replace is
    ''' called on them.
    ''' </summary>
    Public Function ToXml(doc As System.Xml.XmlDocument) As System.Xml.XmlElement
        Dim Node As System.Xml.XmlElement = doc.CreateElement("MenuItem")

        Dim XmlID As System.Xml.XmlElement = doc.CreateElement("ID")
        ' ID is assigned as InnerXml, so it is parsed as markup and must be a well-formed
        ' fragment; a value such as "a<b" makes the assignment throw XmlException.
        XmlID.InnerXml = Me.ID
        Node.AppendChild(XmlID)

        Dim Title As System.Xml.XmlElement = doc.CreateElement("Title")
        Title.InnerXml = "<![CDATA[" & Me.Title.Replace("]]>", "") & "]]>"
        Node.AppendChild(Title)

        Dim Tooltip As System.Xml.XmlElement = doc.CreateElement("Tooltip")
        Tooltip.InnerXml = "<![CDATA[" & Me.Tooltip.Replace("]]>", "") & "]]>"
        Node.AppendChild(Tooltip)

        Dim Url As System.Xml.XmlElement = doc.CreateElement("Url")
        ' If Seo is empty, Url is used; otherwise Seo is used with a leading slash added when it
        ' lacks one. For example, Seo "brakes" gives "/brakes", Seo "/brakes" stays as is, and an
        ' empty Seo with Url "page.aspx" gives "page.aspx".
        Url.InnerXml = "<![CDATA[" & If(String.IsNullOrEmpty(Me.Seo), Me.Url, If(Me.Seo.StartsWith("/"), Me.Seo, "/" + Me.Seo)).Replace("]]>", "") & "]]>"
        Node.AppendChild(Url)

        Dim Image As System.Xml.XmlElement = doc.CreateElement("Image")
        Image.InnerXml = "<![CDATA[" & Me.Image.Replace("]]>", "") & "]]>"
        Node.AppendChild(Image)

        Dim Parent As System.Xml.XmlElement = doc.CreateElement("Parent")
        ' Parsed as markup like ID, so IDParent must also be a well-formed fragment.
        Parent.InnerXml = Me.IDParent
        Node.AppendChild(Parent)

        Return Node
    End Function
End Class

<Serializable()> Public Class MenuItemsList
    Inherits List(Of MenuItem)

    ''' <summary>
    ''' Wraps each item's element under one element named elementName, in list order; an empty list
    ''' gives an empty element. The result is not attached to doc, so the caller must append it.
    ''' </summary>
    Public Function ToXml(doc As System.Xml.XmlDocument, elementName As String) As System.Xml.XmlElement
        Dim Node As System.Xml.XmlElement = doc.CreateElement(elementName)

        For Each Item As MenuItem In Me
            Node.AppendChild(Item.ToXml(doc))
        Next

        Return Node
    End Function

End Class

''' <summary>
''' Holds SEO data for one id and language; Lang defaults to CZ, while Jkpov, Dodal and SeoType have
''' no initializer and start as Nothing or the enum's zero value.
''' </summary>
<Serializable()> Public Class SeoInfo
    Public Property ID As Integer = -1
    Public Property Lang As InterfaceDefinition.Enums.Languages = InterfaceDefinition.Enums.Languages.CZ
    Public Property Jkpov As String
    Public Property Dodal As String
    Public Property SeoType As SEOType

    Public Sub New()
    End Sub

    Public Sub New(id As Integer, Lang As InterfaceDefinition.Enums.Languages)
        Me.ID = id
        Me.Lang = Lang
    End Sub
End Class

''' <summary>
''' Holds one web page; every string defaults to empty, so none is Nothing unless it is assigned
''' that way.
''' </summary>
<Serializable()> Public Class WebPage
    Public Property ID As Integer = -1
    Public Property Title As String = String.Empty
    Public Property Seo As String = String.Empty
    Public Property Content As String = String.Empty

    Public Sub New()
    End Sub

    Public Sub New(id As Integer, title As String, seo As String, content As String)
        Me.ID = id
        Me.Title = title
        Me.Seo = seo
        Me.Content = content
    End Sub
End Class

''' <summary>
''' Holds web pages keyed by integer, kept in ascending key order; Add throws on a duplicate key.
''' </summary>
<Serializable()> Public Class WebPageList
    Inherits SortedList(Of Integer, WebPage)

    Public Sub New()
    End Sub
End Class

End Namespace
