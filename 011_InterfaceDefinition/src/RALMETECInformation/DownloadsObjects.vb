' Models downloadable files arranged in groups. DownloadGroupsList maps a caller-chosen string key
' to a DownloadGroup, and each group holds a name plus a DownloadsList of DownloadsItem entries.
' Entries are read-only once built. The parameterless constructor yields an entry whose Valid flag
' is False, which lets callers tell it apart from a real file.
Namespace RALMETECInformation

    ''' <summary>
    ''' položky ke stažení - kolekce
    ''' </summary>
    <Serializable()> _
    Public Class DownloadGroupsList
        Inherits SortedList(Of String, DownloadGroup)

    End Class

    <Serializable()> _
    Public Class DownloadGroup

        Private _name As String = String.Empty

        ''' <summary>
        ''' The group name is independent of the group's key in DownloadGroupsList, and nothing
        ''' keeps the two equal.
        ''' </summary>
        Property Name() As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
            End Set
        End Property

        Private _items As New DownloadsList
        ''' <summary>
        ''' The setter accepts any list, including Nothing, after which adding to Items throws.
        ''' </summary>
        Property Items() As DownloadsList
            Get
                Return _items
            End Get
            Set(ByVal value As DownloadsList)
                _items = value
            End Set
        End Property


        Public Sub New(ByVal name As String)
            _name = name
            ' Replaces the list made by the field initializer with another empty one, so every new
            ' group starts with no items.
            _items = New DownloadsList()
        End Sub


    End Class

    <Serializable()> _
    Public Class DownloadsList
        Inherits List(Of DownloadsItem)

    End Class


    ''' <summary>
    ''' položky ke stažení
    ''' </summary>
    <Serializable()> _
    Public Class DownloadsItem

        ''' <summary>
        ''' The only constructor that sets Valid to True. Values are stored as given, without
        ''' checks.
        ''' </summary>
        Sub New(ByVal ID As String, ByVal Name As String, ByVal Desc As String, ByVal Created As DateTime, ByVal FileName As String, ByVal FileURL As String)
            iID = ID
            iName = Name
            iDesc = Desc
            iCreated = Created
            iFileName = FileName
            iFileURL = FileURL

            iValid = True
        End Sub
        ''' <summary>
        ''' Leaves every string empty and Created at the DateTime default, with Valid set to False
        ''' as the marker of an empty entry.
        ''' </summary>
        Sub New()
            iValid = False

        End Sub

        Public ReadOnly Property ID() As String
            Get
                Return iID
            End Get
        End Property
        Public ReadOnly Property Name() As String
            Get
                Return iName
            End Get
        End Property
        Public ReadOnly Property Desc() As String
            Get
                Return iDesc
            End Get
        End Property
        Public ReadOnly Property Created() As System.DateTime
            Get
                Return iCreated
            End Get
        End Property

        Public ReadOnly Property FileURL() As String
            Get
                Return iFileURL
            End Get
        End Property
        Public ReadOnly Property FileName() As String
            Get
                Return iFileName
            End Get
        End Property
        Public ReadOnly Property Valid() As Boolean
            Get
                Return iValid
            End Get
        End Property

        Enum DownloadsItemType
            _Provider = 1
            _System = 9
        End Enum

        Private iID As String = ""
        Private iName As String = ""
        Private iDesc As String = ""
        Private iCreated As Date
        Private iFileName As String = ""
        Private iFileURL As String = ""
        Private iValid As Boolean = False

    End Class
End Namespace
