' Defines the WCF data contracts returned by two services: a calendar payload and an event-group
' payload. Calendar data nests as wsCalendarDataResponse, which holds a list of
' wsCalendarDataDays, each holding a list of wsCalendarDataItems rows. Events data nests as
' wsEvents2Response, which holds wsEvents2Group entries, each carrying a list of wsEvents2Child
' rows. The classes only store values: members marked DataMember cross the wire, and the
' constructors copy their arguments into properties without any checks. A reply is built
' bottom-up, rows into lists, lists into a response, and is then returned for serialization.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClassesWS

#Region "Service Calendar Data"

    ''' <summary>
    ''' One calendar row, serialized through its properties. D, M and Y are separate strings with no
    ''' link to DateMain inside this class, so the code that builds the row has to keep them
    ''' consistent. When DataContractSerializer reads a row, it creates the object without running
    ''' the constructor or the field initializers. Members absent from the message therefore come
    ''' back as Nothing or 0, not as an empty string or -1.
    ''' </summary>
    <DataContract()> _
    Public Class wsCalendarDataItems
        ''' <summary>
        ''' Den var.
        ''' </summary>
        Private _D As String = ""
        <DataMember()> _
        Public Property D() As String
            Get
                Return _D
            End Get
            Set(ByVal value As String)
                _D = value
            End Set
        End Property
        ''' <summary>
        ''' Manadens var.
        ''' </summary>
        Private _M As String = ""
        <DataMember()> _
        Public Property M() As String
            Get
                Return _M
            End Get
            Set(ByVal value As String)
                _M = value
            End Set
        End Property
        ''' <summary>
        ''' Arets var.
        ''' </summary>
        Private _Y As String = ""
        <DataMember()> _
        Public Property Y() As String
            Get
                Return _Y
            End Get
            Set(ByVal value As String)
                _Y = value
            End Set
        End Property
        ''' <summary>
        ''' Event eller tid?
        ''' </summary>
        Private _Type As Integer = -1
        <DataMember()> _
        Public Property Type() As Integer
            Get
                Return _Type
            End Get
            Set(ByVal value As Integer)
                _Type = value
            End Set
        End Property
        ''' <summary>
        ''' ID um tid eller event.
        ''' </summary>
        Private _ID As Integer = -1
        <DataMember()> _
        Public Property ID() As Integer
            Get
                Return _ID
            End Get
            Set(ByVal value As Integer)
                _ID = value
            End Set
        End Property
        ''' <summary>
        ''' Benamningen eller texten for eventet.
        ''' </summary>
        Private _Name As String = ""
        <DataMember()> _
        Public Property Name() As String
            Get
                Return _Name
            End Get
            Set(ByVal value As String)
                _Name = value
            End Set
        End Property
        ''' <summary>
        ''' Datum for eventet eller tiden.
        ''' </summary>
        Private _DateMain As Date = Nothing
        <DataMember()> _
        Public Property DateMain() As Date
            Get
                Return _DateMain
            End Get
            Set(ByVal value As Date)
                _DateMain = value
            End Set
        End Property
        ''' <summary>
        ''' Beskrivning av eventet eller tiden.
        ''' </summary>
        Private _Description As String = ""
        <DataMember()> _
        Public Property Description() As String
            Get
                Return _Description
            End Get
            Set(ByVal value As String)
                _Description = value
            End Set
        End Property
        ''' <summary>
        ''' Prioriteten for eventet.
        ''' </summary>
        Private _Priority As Integer = -1
        <DataMember()> _
        Public Property Priority() As Integer
            Get
                Return _Priority
            End Get
            Set(ByVal value As Integer)
                _Priority = value
            End Set
        End Property
        ''' <summary>
        ''' Starttid for tid.
        ''' </summary>
        Private _DateStart As Date = Nothing
        <DataMember()> _
        Public Property DateStart() As Date
            Get
                Return _DateStart
            End Get
            Set(ByVal value As Date)
                _DateStart = value
            End Set
        End Property
        ''' <summary>
        ''' Sluttid for tid.
        ''' </summary>
        Private _DateEnd As Date = Nothing
        <DataMember()> _
        Public Property DateEnd() As Date
            Get
                Return _DateEnd
            End Get
            Set(ByVal value As Date)
                _DateEnd = value
            End Set
        End Property
        ''' <summary>
        ''' Konstruktor.
        ''' </summary>
        ''' <param name="d">Den var.</param>
        ''' <param name="m">Manadens var.</param>
        ''' <param name="y">Arets var.</param>
        ''' <param name="type">Event eller tid?</param>
        ''' <param name="id">ID um tid eller event.</param>
        ''' <param name="name">Benamningen eller texten for eventet.</param>
        ''' <param name="date_main">Datum for tiden.</param>
        ''' <param name="description">Beskrivning av eventet eller tiden.</param>
        ''' <param name="priority">Prioriteten for eventet.</param>
        ''' <param name="date_start">Starttid for tid.</param>
        ''' <param name="date_end">Sluttid for tid.</param>
        Public Sub New(ByVal d As String, _
                       ByVal m As String, ByVal y As String, _
                       ByVal type As Boolean, ByVal id As Integer, ByVal name As String, ByVal date_main As Date, ByVal description As String, ByVal priority As Integer, ByVal date_start As Date, ByVal date_end As Date)
            ' Assigns through the property setters. Every member is set, so none of the field
            ' initializers above survive construction.
            Me.D = d
            Me.M = m
            Me.Y = y
            ' The type argument is a Boolean but Type is an Integer, so VB converts it implicitly:
            ' True is stored as -1 and False as 0.
            Me.Type = type
            Me.ID = id
            Me.Name = name
            Me.DateMain = date_main
            Me.Description = description
            Me.Priority = priority
            Me.DateStart = date_start
            Me.DateEnd = date_end
        End Sub
    End Class
    ''' <summary>
    ''' Groups the rows for one day under the Day string. Rows are added by changing List, which
    ''' starts empty, so Add works straight after construction. The List setter accepts any list,
    ''' including Nothing, which then replaces the empty one.
    ''' </summary>
    <DataContract()> _
    Public Class wsCalendarDataDays
        ''' <summary>
        ''' Datumet for dagen.
        ''' </summary>
        Private _Day As String = ""
        <DataMember()> _
        Public Property Day() As String
            Get
                Return _Day
            End Get
            Set(ByVal value As String)
                _Day = value
            End Set
        End Property
        ''' <summary>
        ''' Lista innehallande alla rader for dagen.
        ''' </summary>
        Private _List As New List(Of wsCalendarDataItems)
        ''' <summary>
        ''' The getter returns the live list rather than a copy, so callers who add rows change this
        ''' day directly.
        ''' </summary>
        <DataMember()> _
        Public Property List() As List(Of wsCalendarDataItems)
            Get
                Return _List
            End Get
            Set(ByVal value As List(Of wsCalendarDataItems))
                _List = value
            End Set
        End Property
        ''' <summary>
        ''' Konstruktor.
        ''' </summary>
        ''' <param name="day">Datumet for dagen.</param>
        Public Sub New(ByVal day As String)
            ' Only Day is taken here; List keeps the fresh empty instance from its initializer
            ' until a caller or the serializer replaces it.
            Me.Day = day
        End Sub
    End Class
    ''' <summary>
    ''' Top-level calendar reply that pairs the day list with a wsResponse status. It uses public
    ''' fields instead of properties, and DataMember serializes fields just as it does properties.
    ''' </summary>
    <DataContract()> _
    Public Class wsCalendarDataResponse
        <DataMember()> _
        Public Value As List(Of wsCalendarDataDays)
        <DataMember()> _
        Public Status As wsResponse
        ''' <summary>
        ''' Konstuktor.
        ''' </summary>
        ''' <param name="v">Vardet som skickas tillbaka.</param>
        ''' <param name="s">Status for svaret.</param>
        Public Sub New(ByVal v As List(Of wsCalendarDataDays), ByVal s As wsResponse)
            ' Stores the caller's list reference, so later changes to that list also show in the
            ' response.
            Value = v
            Status = s
        End Sub
    End Class

#End Region

#Region "Service Events2"

    ''' <summary>
    ''' One event row of the Events2 reply. Unlike wsCalendarDataItems, Type here is a String and
    ''' the description field is Desc. IDPartner and PartnerName are stored side by side, and
    ''' nothing in this class ties one to the other.
    ''' </summary>
    <DataContract()> _
    Public Class wsEvents2Child
        Private _Type As String = ""
        <DataMember()> _
        Public Property Type() As String
            Get
                Return _Type
            End Get
            Set(ByVal value As String)
                _Type = value
            End Set
        End Property
        Private _ID As Integer = -1
        <DataMember()> _
        Public Property ID() As Integer
            Get
                Return _ID
            End Get
            Set(ByVal value As Integer)
                _ID = value
            End Set
        End Property
        Private _Name As String = ""
        <DataMember()> _
        Public Property Name() As String
            Get
                Return _Name
            End Get
            Set(ByVal value As String)
                _Name = value
            End Set
        End Property
        Private _Desc As String = ""
        <DataMember()> _
        Public Property Desc() As String
            Get
                Return _Desc
            End Get
            Set(ByVal value As String)
                _Desc = value
            End Set
        End Property
        Private _PartnerName As String = ""
        <DataMember()> _
        Public Property PartnerName() As String
            Get
                Return _PartnerName
            End Get
            Set(ByVal value As String)
                _PartnerName = value
            End Set
        End Property
        Private _GroupName As String = ""
        <DataMember()> _
        Public Property GroupName() As String
            Get
                Return _GroupName
            End Get
            Set(ByVal value As String)
                _GroupName = value
            End Set
        End Property
        ''' <summary>
        ''' Like the calendar dates, an unset Date_start or Date_finish reads as Date.MinValue
        ''' rather than as an empty value.
        ''' </summary>
        Private _Date_start As Date = Nothing
        <DataMember()> _
        Public Property Date_start() As Date
            Get
                Return _Date_start
            End Get
            Set(ByVal value As Date)
                _Date_start = value
            End Set
        End Property
        Private _Date_finish As Date = Nothing
        <DataMember()> _
        Public Property Date_finish() As Date
            Get
                Return _Date_finish
            End Get
            Set(ByVal value As Date)
                _Date_finish = value
            End Set
        End Property
        Private _IDPartner As Integer = -1
        <DataMember()> _
        Public Property IDPartner() As Integer
            Get
                Return _IDPartner
            End Get
            Set(ByVal value As Integer)
                _IDPartner = value
            End Set
        End Property
        Private _Priority As Integer = -1
        <DataMember()> _
        Public Property Priority() As Integer
            Get
                Return _Priority
            End Get
            Set(ByVal value As Integer)
                _Priority = value
            End Set
        End Property
        ''' <summary>
        ''' Copies each argument into its property in order with no validation. A finish date before
        ''' the start date, or a negative priority, passes through unchanged.
        ''' </summary>
        Public Sub New(ByVal type As String, ByVal id As Integer, ByVal name As String, ByVal desc As String, ByVal partner_name As String, ByVal group_name As String, ByVal date_start As Date, ByVal date_finish As Date, ByVal id_partner As Integer, ByVal priority As Integer)
            Me.Type = type
            Me.ID = id
            Me.Name = name
            Me.Desc = desc
            Me.PartnerName = partner_name
            Me.GroupName = group_name
            Me.Date_start = date_start
            Me.Date_finish = date_finish
            Me.IDPartner = id_partner
            Me.Priority = priority
        End Sub
    End Class
    ''' <summary>
    ''' A named group of event rows. ChildCount is stored, not computed from ChildList, so anyone
    ''' who adds or removes children must update it as well. For example, a group built with three
    ''' children and later given a fourth still reports 3.
    ''' </summary>
    <DataContract()> _
    Public Class wsEvents2Group
        Private _GroupName As String = ""
        <DataMember()> _
        Public Property GroupName() As String
            Get
                Return _GroupName
            End Get
            Set(ByVal value As String)
                _GroupName = value
            End Set
        End Property
        Private _ChildCount As Integer = -1
        <DataMember()> _
        Public Property ChildCount() As Integer
            Get
                Return _ChildCount
            End Get
            Set(ByVal value As Integer)
                _ChildCount = value
            End Set
        End Property
        ''' <summary>
        ''' Has no initializer, so ChildList is Nothing until the constructor or the serializer sets
        ''' it. Reading ChildList.Count before then throws NullReferenceException.
        ''' </summary>
        Private _ChildList As List(Of wsEvents2Child)
        <DataMember()> _
        Public Property ChildList() As List(Of wsEvents2Child)
            Get
                Return _ChildList
            End Get
            Set(ByVal value As List(Of wsEvents2Child))
                _ChildList = value
            End Set
        End Property
        Public Sub New(ByVal group_name As String, ByVal child_count As Integer, ByVal child_list As List(Of wsEvents2Child))
            Me.GroupName = group_name
            Me.ChildCount = child_count
            ' Keeps the list that was passed in, so the group and the caller share one list
            ' object.
            Me.ChildList = child_list
        End Sub
    End Class
    ''' <summary>
    ''' Top-level Events2 reply. Status here is a plain Boolean, not the calendar reply's
    ''' wsResponse. It starts as False, and the constructor always overwrites it.
    ''' </summary>
    <DataContract()> _
    Public Class wsEvents2Response
        <DataMember()> _
        Public Value As List(Of wsEvents2Group)
        <DataMember()> _
        Public Status As Boolean = False
        Public Sub New(ByVal v As List(Of wsEvents2Group), ByVal s As Boolean)
            Value = v
            Status = s
        End Sub
    End Class

#End Region

End Namespace
