' Data contracts for offline lookups of manufacturers, construction groups and articles. Each
' entity type has a DataContract/DataMember shape, and each Response* wrapper pairs a list of
' entities with a Response holding a status and error text. A caller fills the list, builds the
' Response, and passes both to the wrapper constructor. The entities are also marked Serializable,
' so binary serialization stores their private backing fields, while DataContractSerializer works
' through the DataMember properties.
Imports System.Runtime.Serialization

Namespace TecDocOffline
    ''' <summary>
    ''' The only constructor overwrites both defaults. DataContractSerializer builds objects without
    ''' running constructors or initializers, so a message that lacks these members yields the
    ''' type's default value and Nothing rather than _NA and an empty string.
    ''' </summary>
    <DataContract()>
    Public Class Response
        ' default values
        <DataMember()> Public Status As ReponseStatus = ReponseStatus._NA
        <DataMember()> Public ErrText As String = ""

        Public Sub New(Status As ReponseStatus, ErrText As String)
            Me.Status = Status
            Me.ErrText = ErrText
        End Sub
    End Class

    <Serializable>
    <DataContract()>
    Public Class Manufacturer
        ''' <summary>
        ''' Normal construction replaces the -1 and empty defaults with the constructor's arguments.
        ''' After DataContract deserialization, a missing ID reads 0 and a missing Name reads
        ''' Nothing, because initializers do not run then.
        ''' </summary>
        Private _ID As Integer = -1 ' default value
        Private _Name As String = [String].Empty ' default value

        ''' <summary>
        ''' DataMember sits on the properties, so DataContractSerializer reads and writes through
        ''' these accessors and does not serialize the backing fields separately.
        ''' </summary>
        <DataMember()> Public Property ID() As Integer
            Get
                Return _ID
            End Get
            Set(value As Integer)
                _ID = value
            End Set
        End Property

        <DataMember()> Public Property Name() As String
            Get
                Return _Name
            End Get
            Set(value As String)
                _Name = value
            End Set
        End Property

        Public Sub New(id As Integer, name As String)
            Me.ID = id
            Me.Name = name
        End Sub
    End Class

    <DataContract()>
    Public Class ResponseManufacturers
        ''' <summary>
        ''' The constructor assigns v and discards the list made by this initializer, so passing
        ''' Nothing leaves Value as Nothing; ResponseConstGroups and ResponseArticles behave the
        ''' same way.
        ''' </summary>
        <DataMember()> Public Value As New List(Of Manufacturer)
        ''' <summary>
        ''' Status is a whole Response object, so callers read Status.Status for the status and
        ''' Status.ErrText for the message. Nothing ties an error status to an empty Value list.
        ''' </summary>
        <DataMember()> Public Status As Response

        Sub New(v As List(Of Manufacturer), s As Response)
            Value = v
            Status = s
        End Sub
    End Class

    <Serializable>
    <DataContract()>
    Public Class ConstGroup
        Private _ID As Integer = -1 ' default value
        Private _ParentID As Integer = -1 ' default value
        Private _Name As String = [String].Empty ' default value
        ''' <summary>
        ''' The constructor assigns all nine properties, so these defaults never survive normal
        ''' construction. DataContract deserialization does not apply them either, so a missing
        ''' Level reads 0, not 1.
        ''' </summary>
        Private _Level As Integer = 1 ' default value
        Private _Path As String = [String].Empty ' default value
        Private _MapPicture As String = [String].Empty ' default value
        Private _MapCoordinates As String = [String].Empty ' default value
        Private _Picture As String = [String].Empty ' default value
        Private _HasArticles As Boolean = False ' default value

        <DataMember()> Public Property ID() As Integer
            Get
                Return _ID
            End Get
            Set(value As Integer)
                _ID = value
            End Set
        End Property

        <DataMember()> Public Property ParentID() As Integer
            Get
                Return _ParentID
            End Get
            Set(value As Integer)
                _ParentID = value
            End Set
        End Property

        <DataMember()> Public Property Name() As String
            Get
                Return _Name
            End Get
            Set(value As String)
                _Name = value
            End Set
        End Property

        <DataMember()> Public Property Level() As Integer
            Get
                Return _Level
            End Get
            Set(value As Integer)
                _Level = value
            End Set
        End Property

        <DataMember()> Public Property Path() As String
            Get
                Return _Path
            End Get
            Set(value As String)
                _Path = value
            End Set
        End Property

        <DataMember()> Public Property MapPicture() As String
            Get
                Return _MapPicture
            End Get
            Set(value As String)
                _MapPicture = value
            End Set
        End Property

        <DataMember()> Public Property MapCoordinates() As String
            Get
                Return _MapCoordinates
            End Get
            Set(value As String)
                _MapCoordinates = value
            End Set
        End Property

        <DataMember()> Public Property Picture() As String
            Get
                Return _Picture
            End Get
            Set(value As String)
                _Picture = value
            End Set
        End Property

        <DataMember()> Public Property HasArticles() As Boolean
            Get
                Return _HasArticles
            End Get
            Set(value As Boolean)
                _HasArticles = value
            End Set
        End Property

        ''' <summary>
        ''' Values are stored unchanged with no range checks, so -1 or 0 for ID, ParentID or Level
        ''' pass through exactly as given.
        ''' </summary>
        Public Sub New(id As Integer, parentID As Integer, name As String, level As Integer, path As String, mapPicture As String, mapCoordinates As String, picture As String, hasArticles As Boolean)
            Me.ID = id
            Me.ParentID = parentID
            Me.Name = name
            Me.Level = level
            Me.Path = path
            Me.MapPicture = mapPicture
            Me.MapCoordinates = mapCoordinates
            Me.Picture = picture
            Me.HasArticles = hasArticles
        End Sub
    End Class

    <DataContract()>
    Public Class ResponseConstGroups
        <DataMember()> Public Value As New List(Of ConstGroup)
        <DataMember()> Public Status As Response

        Sub New(v As List(Of ConstGroup), s As Response)
            Value = v
            Status = s
        End Sub
    End Class

    <Serializable>
    <DataContract()>
    Public Class Article

        Private _GenArtNr As Integer = -1 ' default value
        Private _ArtNr As String = String.Empty ' default value
        Private _ArtName As String = String.Empty ' default value
        Private _BrandID As Integer = -1 ' default value
        Private _BrandName As String = String.Empty ' default value

        <DataMember()> Public Property GenArtNr() As Integer
            Get
                Return _GenArtNr
            End Get
            Set(value As Integer)
                _GenArtNr = value
            End Set
        End Property

        <DataMember()> Public Property ArtNr() As String
            Get
                Return _ArtNr
            End Get
            Set(value As String)
                _ArtNr = value
            End Set
        End Property

        <DataMember()> Public Property ArtName() As String
            Get
                Return _ArtName
            End Get
            Set(value As String)
                _ArtName = value
            End Set
        End Property

        <DataMember()> Public Property BrandID() As Integer
            Get
                Return _BrandID
            End Get
            Set(value As Integer)
                _BrandID = value
            End Set
        End Property

        <DataMember()> Public Property BrandName() As String
            Get
                Return _BrandName
            End Get
            Set(value As String)
                _BrandName = value
            End Set
        End Property

        ''' <summary>
        ''' In Visual Basic, a Sub New without an access modifier is Public, so this constructor can
        ''' be called like the Public ones in the other classes.
        ''' </summary>
        Sub New(genArtNr As Integer, artNr As String, artName As String, brandID As Integer, brandName As String)
            Me.GenArtNr = genArtNr
            Me.ArtNr = artNr
            Me.ArtName = artName
            Me.BrandID = brandID
            Me.BrandName = brandName
        End Sub
    End Class

    <DataContract()>
    Public Class ResponseArticles
        <DataMember()> Public Value As New List(Of Article)
        <DataMember()> Public Status As Response

        Sub New(v As List(Of Article), s As Response)
            Value = v
            Status = s
        End Sub
    End Class
End Namespace
