' Stand-in for ADODB.Fields and ADODB.Field: the columns of an open Recordset, found by name
' (without regard to case) or by 0-based number; Field.Value reads and sets the column on the
' recordset's current row.
Public Class Fields
    Implements IEnumerable

    Private ReadOnly iItems As New List(Of Field)

    Friend Sub New(ByVal Owner As Recordset, ByVal Names As String())
        For i As Integer = 0 To Names.Length - 1
            iItems.Add(New Field(Owner, i, Names(i)))
        Next
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return iItems.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Object) As Field
        Get
            Dim i As Integer = If(TypeOf Index Is String, IndexOf(CStr(Index)), CInt(Index))
            If i < 0 OrElse i >= iItems.Count Then Throw New IndexOutOfRangeException("Item cannot be found in the collection: " & CStr(Index))
            Return iItems(i)
        End Get
    End Property

    ''' <summary>Number of the first field of that name, or -1.</summary>
    Friend Function IndexOf(ByVal Name As String) As Integer
        Return iItems.FindIndex(Function(f) String.Equals(f.Name, Name, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return iItems.GetEnumerator()
    End Function
End Class

Public Class Field
    Private ReadOnly iOwner As Recordset
    Private ReadOnly iIndex As Integer

    Friend Sub New(ByVal Owner As Recordset, ByVal Index As Integer, ByVal Name As String)
        iOwner = Owner
        iIndex = Index
        Me.Name = Name
    End Sub

    Public ReadOnly Property Name As String

    ''' <summary>The column on the current row; NULL reads as DBNull.</summary>
    Public Property Value As Object
        Get
            Return iOwner.GetValue(iIndex)
        End Get
        Set(ByVal value As Object)
            iOwner.SetValue(iIndex, value)
        End Set
    End Property
End Class
