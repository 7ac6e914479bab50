' Keeps a list of CrossItem objects keyed by their IDOem, which skips duplicates and allows lookup
' by id or by position, and pairs a WebCatalogResult with a flag for showing other brands. The
' list also counts its own position for MoveNext, Reset and Current, but For Each goes through the
' inner Collection's enumerator instead.
Imports System.Collections
Imports System.Collections.Generic

Namespace RALMETEC

''' <summary>
''' Список аналогов
''' </summary>
<Serializable()> _
Public Class CrossItemList
    Implements IEnumerable, IEnumerator

    ''' <summary>
    ''' The VB Collection is 1-based, and each item is stored under its IDOem converted to a string
    ''' key.
    ''' </summary>
    Private iList As Collection
    Public Sub New()
        iList = New Collection
    End Sub
    ''' <summary>
    ''' Список
    ''' </summary>
    Public ReadOnly Property List() As Collection
        Get
            Return iList
        End Get
    End Property

    ''' <summary>
    ''' Добавляет аналог
    ''' </summary>
    Public Sub Add(ByVal item As Object)
        ' Objects that are not CrossItem are ignored without error.
        If TypeOf item Is CrossItem Then
            Me.Add(CType(item, CrossItem))
        End If
    End Sub

    ''' <summary>
    ''' Добавляет аналог
    ''' </summary>
    Public Sub Add(ByVal item As CrossItem)
        ' The key check means the first item added with a given IDOem wins, and later items with
        ' the same id are dropped.
        If Not iList.Contains(CStr(item.IDOem)) Then
            iList.Add(item, CStr(item.IDOem))
        End If
    End Sub
    ''' <summary>
    ''' Количество
    ''' </summary>
    Public ReadOnly Property Count() As Integer
        Get
            Return iList.Count
        End Get
    End Property

    ''' <summary>
    ''' Товар в списке по указвнным параметрам
    ''' </summary>
    Public ReadOnly Property ItemByID(ByVal idOem As Integer) As CrossItem
        Get
            ' This is a linear scan. When nothing matches, it returns a new empty CrossItem rather
            ' than Nothing.
            For Each item As CrossItem In iList
                If item.IDOem = idOem Then Return item
            Next
            Return New CrossItem
        End Get
    End Property

    ''' <summary>
    ''' Товар в списке по указвнному номеру
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As CrossItem
        Get
            ' The index is 1-based, so Item(1) is the first item added.
            Return CType(iList.Item(index), CrossItem)
        End Get
    End Property

    ''' <summary>
    ''' Starting at 0 makes the first MoveNext land on item 1. With two items, MoveNext returns
    ''' True, True, then False.
    ''' </summary>
    Private position As Integer = 0
    Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
        position += 1
        Return (position <= iList.Count)
    End Function

    Public Sub Reset() Implements System.Collections.IEnumerator.Reset
        position = 0
    End Sub

    Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
        Get
            ' Current only points at an item after MoveNext has returned True, because position 0
            ' lies before the first item.
            Return iList(position)
        End Get
    End Property

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return iList.GetEnumerator()
    End Function
End Class

''' <summary>
''' Предложение поставщика вместе с ценами
''' </summary>
<Serializable()> _
Public Class WebCatalogResultIncShowOtherMarks
    ''' <summary>
    ''' Both fields start with defaults, so WebCatalogResult is not Nothing until a caller sets it.
    ''' </summary>
    Private _WebCatalogResult As WebCatalogResult = New WebCatalogResult()
    Private _ShowOtherMarks As Boolean = False

    ''' <summary>
    ''' Предложение поставщика, включая товары других производителей
    ''' </summary>
    Property WebCatalogResult() As WebCatalogResult
        Get
            Return _WebCatalogResult
        End Get
        Set(ByVal value As WebCatalogResult)
            _WebCatalogResult = value
        End Set
    End Property

    ''' <summary>
    ''' Показывать другие бренды
    ''' </summary>
    Property ShowOtherMarks() As Boolean
        Get
            Return _ShowOtherMarks
        End Get
        Set(ByVal value As Boolean)
            _ShowOtherMarks = value
        End Set
    End Property
End Class

End Namespace
