' Serializable records for a partner's favourite articles and for articles hidden for a partner
' and engine, plus a list of hidden articles that can return just their article IDs. Each record's
' values are set only by its constructor and are read-only afterwards.
Namespace RALMETEC
<Serializable()> _
Public Class TecDocArticleFavorite
    Private _partnerID As Integer
    Private _nodeID As Long
    Private _brandID As Integer
    ''' <summary>
    ''' ID partnera
    ''' </summary>
    Public ReadOnly Property PartnerID() As Integer
        Get
            Return _partnerID
        End Get
    End Property
    ''' <summary>
    ''' ID artiklu do oblíbených
    ''' </summary>
    Public ReadOnly Property NodeID() As Long
        Get
            Return _nodeID
        End Get
    End Property
    ''' <summary>
    ''' ID výrobce artiklu do oblíbených
    ''' </summary>
    Public ReadOnly Property BrandID() As Integer
        Get
            Return _brandID
        End Get
    End Property
    Public Sub New(ByVal partnerID As Integer, ByVal nodeID As Long, ByVal brandID As Integer)
        _partnerID = partnerID
        _nodeID = nodeID
        _brandID = brandID
    End Sub
End Class
<Serializable()> _
Public Class TecDocHiddenMarksArticleList
    Inherits List(Of TecDocHiddenMarksArticle)
    ''' <summary>
    ''' Builds a new list on every read, taking ArticleID in list order; because the property is
    ''' typed Object, its value is converted back to Int32 when added.
    ''' </summary>
    Public ReadOnly Property ArticlesList() As List(Of Int32)
        Get
            Dim l As New List(Of Int32)
            For Each hidden As TecDocHiddenMarksArticle In Me
                l.Add(hidden.ArticleID)
            Next
            Return l
        End Get
    End Property
End Class
<Serializable()> _
Public Class TecDocHiddenMarksArticle
    Private _partnerID As Int32
    Private _engineID As Int32
    Private _articleID As Int32

    ''' <summary>
    ''' Declared without an As clause, so this property and the two below return Object wrapping the
    ''' Int32 field.
    ''' </summary>
    Public ReadOnly Property PartnerID()
        Get
            Return _partnerID
        End Get
    End Property
    Public ReadOnly Property EngineID()
        Get
            Return _engineID
        End Get
    End Property
    Public ReadOnly Property ArticleID()
        Get
            Return _articleID
        End Get
    End Property

    Public Sub New(ByVal partnerID As Int32, ByVal engineID As Int32, ByVal articleID As Int32)
        _partnerID = partnerID
        _engineID = engineID
        _articleID = articleID
    End Sub
End Class
End Namespace
