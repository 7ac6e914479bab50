' Serializable model records and keyed collections that group them, in an integer-ID form and a
' string-ID Aci form. ModelItem keeps its production dates as the raw text it was given. Its six-
' and five-argument constructors also store them as Date values, parsed from "month.year" text by
' DateFromString. ModelGroupItem holds one group name and a SortedList of models, ModelGroupsList
' keys those groups and totals their models through CountAll, and ModelGroupsResult wraps the
' groups with a status and an exception text. The Aci types keep every date only as text.
Imports System
Imports System.Collections.Generic
Namespace RALMETEC
<Serializable()> _
Public Class ModelGroupItem
    '-----------------------------------------------------------------------------
    Public _GroupName As String = String.Empty
    Public _Models As New SortedList(Of String, ModelItem)
    '-----------------------------------------------------------------------------
    Sub New(ByVal groupName As String)
        ' This is the only constructor, so every group needs a name; it also replaces the field's
        ' initial list with a fresh, empty one.
        _GroupName = groupName
        _Models = New SortedList(Of String, ModelItem)
    End Sub
    '-----------------------------------------------------------------------------
    Public Property GroupName() As String
        Get
            Return _GroupName
        End Get
        Set(ByVal value As String)
            _GroupName = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property Models() As SortedList(Of String, ModelItem)
        Get
            Return _Models
        End Get
        Set(ByVal value As SortedList(Of String, ModelItem))
            _Models = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
End Class
'-----------------------------------------------------------------------------
<Serializable()> _
Public Class ModelItem
    '-----------------------------------------------------------------------------
    Private _ModelID As Integer
    Private _ModelName As String
    '-----------------------------------------------------------------------------
    Private _GroupName As String
    ''' <summary>
    ''' The Str fields keep the text exactly as given. DateFrom and DateTo hold the parsed dates and
    ''' stay at the default Date unless a constructor parses them or a caller sets them.
    ''' </summary>
    Private _DateFromStr As String
    Private _DateToStr As String
    Private _DateFromToStr As String
    Private _ImageUrl As String
    Private _DateFrom As Date
    Private _DateTo As Date

    '-----------------------------------------------------------------------------
    Public Property ModelID() As Integer
        Get
            Return _ModelID
        End Get
        Set(ByVal value As Integer)
            _ModelID = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property ModelName() As String
        Get
            Return _ModelName
        End Get
        Set(ByVal value As String)
            _ModelName = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property GroupName() As String
        Get
            Return _GroupName
        End Get
        Set(ByVal value As String)
            _GroupName = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property DateFromStr() As String
        Get
            Return _DateFromStr
        End Get
        Set(ByVal value As String)
            _DateFromStr = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property DateToStr() As String
        Get
            Return _DateToStr
        End Get
        Set(ByVal value As String)
            _DateToStr = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property DateFromToStr() As String
        Get
            Return _DateFromToStr
        End Get
        Set(ByVal value As String)
            _DateFromToStr = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property ImageUrl() As String
        Get
            Return _ImageUrl
        End Get
        Set(ByVal value As String)
            _ImageUrl = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property DateFrom() As Date
        Get
            Return _DateFrom
        End Get
        Set(ByVal value As Date)
            _DateFrom = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property DateTo() As Date
        Get
            Return _DateTo
        End Get
        Set(ByVal value As Date)
            _DateTo = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Sub New()
        ' Sets empty defaults. ModelID and ModelName are assigned twice with the same values, and
        ' both Date properties keep their default value.
        ModelID = -1
        ModelName = String.Empty
        GroupName = String.Empty
        DateFromStr = String.Empty
        DateToStr = String.Empty
        DateFromToStr = String.Empty
        ImageUrl = String.Empty
        ModelID = -1
        ModelName = String.Empty
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As Integer, ByVal modelName As String)
        ' Only the ID and name are set; all text fields start empty and both dates keep the
        ' default Date.
        Me.ModelID = -1
        Me.ModelName = String.Empty
        Me.GroupName = String.Empty
        Me.DateFromStr = String.Empty
        Me.DateToStr = String.Empty
        Me.DateFromToStr = String.Empty
        Me.ImageUrl = String.Empty
        Me.ModelID = id
        Me.ModelName = modelName
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As Integer, ByVal modelName As String, ByVal groupName As String, ByVal dateFrom As String, ByVal dateTo As String, ByVal imageUrl As String)
        ' Stores the raw date texts and also parses them, so DateFromStr "03.2005" gives DateFrom
        ' 1 March 2005. DateFromToStr stays empty in this form.
        Me.ModelID = -1
        Me.ModelName = String.Empty
        Me.GroupName = String.Empty
        Me.DateFromStr = String.Empty
        Me.DateToStr = String.Empty
        Me.DateFromToStr = String.Empty
        Me.ImageUrl = String.Empty
        Me.ModelID = id
        Me.ModelName = modelName
        Me.GroupName = groupName
        Me.DateFromStr = dateFrom
        Me.DateToStr = dateTo
        Me.ImageUrl = imageUrl
        Me.DateFrom = DateFromString(dateFrom)
        Me.DateTo = DateFromString(dateTo)
    End Sub
    '-----------------------------------------------------------------------------
    Private Function DateFromString(ByVal str As String) As Date
        ' Turns "month.year" text into the first day of that month. Starting from the default Date
        ' (1 January of year 1), it adds year-1 years and then month-1 months. For "03.2005",
        ' AddYears(2004) gives 1 January 2005 and AddMonths(2) then gives 1 March 2005. A parse
        ' failure, Nothing, or an out-of-range year is caught and returns the default Date.
        Try
            Dim arr() As String = str.Split(New Char() {"."c})
            ' Any part count other than two, e.g. "2005" or "1.3.2005", returns the current date
            ' and time rather than raising an error.
            If arr.Length <> 2 Then
                Return DateTime.Now
            End If
            Dim dt As New Date
            dt = dt.AddYears(Integer.Parse(arr(1)) - 1)
            ' arr(0) is a String subtracted from an Integer, so it is converted implicitly. A
            ' month above 12 does not fail but rolls into later years: "14.2005" gives 1 February
            ' 2006.
            dt = dt.AddMonths(arr(0) - 1)
            Return dt
        Catch ex As Exception
            ' Any exception in the parse yields the default Date, 1 January of year 1.
            Dim dt As New Date
            Return dt
        End Try
    End Function
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As Integer, ByVal modelName As String, ByVal dateFrom As String, ByVal dateTo As String, ByVal imageUrl As String)
        ' Like the six-argument form but without a group name, which stays empty.
        Me.ModelID = -1
        Me.ModelName = String.Empty
        Me.GroupName = String.Empty
        Me.DateFromStr = String.Empty
        Me.DateToStr = String.Empty
        Me.DateFromToStr = String.Empty
        Me.ImageUrl = String.Empty
        Me.ModelID = id
        Me.ModelName = modelName
        Me.DateFromStr = dateFrom
        Me.DateToStr = dateTo
        Me.ImageUrl = imageUrl
        Me.DateFrom = DateFromString(dateFrom)
        Me.DateTo = DateFromString(dateTo)
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As Integer, ByVal modelName As String, ByVal dateFromTo As String, ByVal imageUrl As String)
        ' Keeps only the combined date text; both Date properties are set to the default Date and
        ' nothing is parsed.
        Me.ModelID = -1
        Me.ModelName = String.Empty
        Me.GroupName = String.Empty
        Me.DateFromStr = String.Empty
        Me.DateToStr = String.Empty
        Me.DateFromToStr = String.Empty
        Me.ImageUrl = String.Empty
        Me.ModelID = id
        Me.ModelName = modelName
        Me.DateFromToStr = dateFromTo
        Me.ImageUrl = imageUrl
        Me.DateFrom = New Date
        Me.DateTo = New Date
    End Sub
    '-----------------------------------------------------------------------------
End Class
'-----------------------------------------------------------------------------
<Serializable()> _
Public Class ModelsList
    Inherits SortedList(Of String, ModelItem)
    '-----------------------------------------------------------------------------
    Public Sub New()
    End Sub
    '-----------------------------------------------------------------------------
End Class
'-----------------------------------------------------------------------------
<Serializable()> _
Public Class ModelItemAci
    '-----------------------------------------------------------------------------
    Private _ModelID As String
    Private _ModelName As String
    '-----------------------------------------------------------------------------
    Private _GroupName As String
    ''' <summary>
    ''' Unlike in ModelItem, all dates here stay as text and no constructor parses them.
    ''' </summary>
    Private _DateFrom As String
    Private _DateTo As String
    Private _DateFromTo As String
    Private _ImageUrl As String
    '-----------------------------------------------------------------------------
    Public Property ModelID() As String
        Get
            Return _ModelID
        End Get
        Set(ByVal value As String)
            _ModelID = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property ModelName() As String
        Get
            Return _ModelName
        End Get
        Set(ByVal value As String)
            _ModelName = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property GroupName() As String
        Get
            Return _GroupName
        End Get
        Set(ByVal value As String)
            _GroupName = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property DateFrom() As String
        Get
            Return _DateFrom
        End Get
        Set(ByVal value As String)
            _DateFrom = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property DateTo() As String
        Get
            Return _DateTo
        End Get
        Set(ByVal value As String)
            _DateTo = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property DateFromTo() As String
        Get
            Return _DateFromTo
        End Get
        Set(ByVal value As String)
            _DateFromTo = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property ImageUrl() As String
        Get
            Return _ImageUrl
        End Get
        Set(ByVal value As String)
            _ImageUrl = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Sub New()
        ' Same empty defaults as ModelItem, with the ID as the text "-1".
        ModelID = "-1"
        ModelName = String.Empty
        GroupName = String.Empty
        DateFrom = String.Empty
        DateTo = String.Empty
        DateFromTo = String.Empty
        ImageUrl = String.Empty
        ModelID = "-1"
        ModelName = String.Empty
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As String, ByVal modelName As String)
        Me.ModelID = "-1"
        Me.ModelName = String.Empty
        Me.GroupName = String.Empty
        Me.DateFrom = String.Empty
        Me.DateTo = String.Empty
        Me.DateFromTo = String.Empty
        Me.ImageUrl = String.Empty
        Me.ModelID = id
        Me.ModelName = modelName
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As String, ByVal modelName As String, ByVal dateFromTo As String, ByVal imageUrl As String)
        Me.ModelID = "-1"
        Me.ModelName = String.Empty
        Me.GroupName = String.Empty
        Me.DateFrom = String.Empty
        Me.DateTo = String.Empty
        Me.DateFromTo = String.Empty
        Me.ImageUrl = String.Empty
        Me.ModelID = id
        Me.ModelName = modelName
        ' Only the combined date text is stored; DateFrom, DateTo and GroupName stay empty.
        Me.DateFromTo = dateFromTo
        Me.ImageUrl = imageUrl
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As Integer, ByVal modelName As String, ByVal dateFrom As String, ByVal dateTo As String, ByVal imageUrl As String)
        Me.ModelID = "-1"
        Me.ModelName = String.Empty
        Me.GroupName = String.Empty
        Me.DateFrom = String.Empty
        Me.DateTo = String.Empty
        Me.DateFromTo = String.Empty
        Me.ImageUrl = String.Empty
        ' The Integer id is converted implicitly to its decimal text, so 42 becomes ModelID "42".
        Me.ModelID = id
        Me.ModelName = modelName
        Me.DateFrom = dateFrom
        Me.DateTo = dateTo
        Me.ImageUrl = imageUrl
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As String, ByVal modelName As String, ByVal groupName As String, ByVal dateFrom As String, ByVal dateTo As String, ByVal imageUrl As String)
        Me.ModelID = "-1"
        Me.ModelName = String.Empty
        Me.GroupName = String.Empty
        Me.DateFrom = String.Empty
        Me.DateTo = String.Empty
        Me.DateFromTo = String.Empty
        Me.ImageUrl = String.Empty
        ' Full form; DateFromTo stays empty.
        Me.ModelID = id
        Me.ModelName = modelName
        Me.GroupName = groupName
        Me.DateFrom = dateFrom
        Me.DateTo = dateTo
        Me.ImageUrl = imageUrl
    End Sub
    '-----------------------------------------------------------------------------
End Class
'-----------------------------------------------------------------------------
<Serializable()> _
Public Class ModelsListAci
    Inherits SortedList(Of String, ModelItemAci)
    '-----------------------------------------------------------------------------
    Public Sub New()
    End Sub
    '-----------------------------------------------------------------------------
End Class
'-----------------------------------------------------------------------------
<Serializable()> _
Public Class ModelGroupsList
    Inherits SortedList(Of String, ModelGroupItem)
    '-----------------------------------------------------------------------------
    Public Sub New()
    End Sub
    '-----------------------------------------------------------------------------
    ReadOnly Property CountAll() As Integer
        Get
            ' Adds up the model counts of every group, e.g. groups holding 3 and 5 models give 8.
            ' Any exception, such as a group whose Models was set to Nothing, returns 0 instead of
            ' a partial sum.
            Try
                Dim c As Integer = 0
                For Each group As ModelGroupItem In Me.Values
                    c += group.Models.Count
                Next
                Return c
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property
    '-----------------------------------------------------------------------------
End Class
'-----------------------------------------------------------------------------
<Serializable()> _
Public Class ModelGroupsResult
    ''' <summary>
    ''' The defaults describe a successful call with no groups.
    ''' </summary>
    Public Status As ResultStatus = ResultStatus.OK
    Public Exc As String = String.Empty
    Public ModelGroups As New ModelGroupsList()
End Class
End Namespace
