' Defines an item record, a string-keyed sorted collection of items, and a result wrapper that
' pairs a status code with such a collection. Callers fill an ItemsList with Item objects under
' keys they choose. ItemsListResult returns that list together with ResultCode. SystemItems and
' OeItems build new lookup lists from the stored items, merging items that share a number and
' brand into one entry.
Namespace RALMETEC.Electro2
#Region "ItemsList, ItemsListResult"
    <System.Serializable()> _
    Public Class Item
        Public Property ItemType() As Enums.ElectroItemType = Enums.ElectroItemType.OE
        Public Property ID() As Integer = -1
        Public Property Number() As String = String.Empty
        Public Property NumberEx() As String = String.Empty
        Public Property Name() As String = String.Empty
        Public Property BrandName() As String = String.Empty
        Public Property Parts() As Integer = 0
        Public ReadOnly Property Key() As String
            Get
                ' Builds the key from the enum's integer value, Number and ID. For example, a type
                ' value of 2 with Number "A1" and ID 5 gives "2_A1_5", so items equal in all three
                ' share one key.
                Return String.Format("{0}_{1}_{2}", CType(Me.ItemType, Integer), Me.Number, Me.ID)
            End Get
        End Property
        Public ReadOnly Property ItemTypeText() As String
            Get
                ' IIf returns Object, hence the CStr; any type other than OE yields an empty
                ' string.
                Return CStr(IIf(Me.ItemType = Enums.ElectroItemType.OE, "OE", ""))
            End Get
        End Property

        Public Sub New()
        End Sub

        Public Sub New(ByVal itemType As Enums.ElectroItemType, ByVal id As Integer, ByVal oeNumber As String, ByVal oeNumberEx As String, ByVal name As String, ByVal brandName As String, ByVal parts As Integer)
            Me.ItemType = itemType
            Me.ID = id
            Me.Number = oeNumber
            Me.NumberEx = oeNumberEx
            Me.Name = name
            Me.BrandName = brandName
            Me.Parts = parts
        End Sub

    End Class
    <System.Serializable()> _
    Public Class ItemsList
        Inherits SortedList(Of String, Item)

        Public Sub New()
            MyBase.New()
        End Sub

        Public ReadOnly Property SystemItems() As SortedList(Of String, String)
            Get
                ' A new list is built on every read, so edits to the returned list never reach
                ' this collection.
                Dim items As New SortedList(Of String, String)
                Dim group As String
                Dim product As String

                ' Values come out in the list's sorted key order, so among items sharing a number
                ' and brand, the one whose list key sorts first supplies the stored Key and the
                ' rest are skipped.
                For Each listItem As Item In Me.Values
                    If listItem.ItemType = Enums.ElectroItemType.Group Then
                        ' The prefixes keep a group and a product with the same number and brand
                        ' apart, as "G_10|X" and "P_10|X"; OE items are ignored here.
                        group = "G_" & listItem.Number & "|" & listItem.BrandName
                        If Not items.ContainsKey(group) Then Call items.Add(group, listItem.Key)
                    ElseIf listItem.ItemType = Enums.ElectroItemType.Product Then
                        product = "P_" & listItem.Number & "|" & listItem.BrandName
                        If Not items.ContainsKey(product) Then Call items.Add(product, listItem.Key)
                    End If
                Next

                Return items
            End Get
        End Property
        Public ReadOnly Property OeItems() As SortedList(Of String, String)
            Get
                Dim items As New SortedList(Of String, String)
                Dim oe As String

                For Each listItem As Item In Me.Values
                    If listItem.ItemType = Enums.ElectroItemType.OE Then
                        ' This uses the same merging as SystemItems, but only for OE items and
                        ' with an "OE_" prefix.
                        oe = "OE_" & listItem.Number & "|" & listItem.BrandName
                        If Not items.ContainsKey(oe) Then Call items.Add(oe, listItem.Key)
                    End If
                Next

                Return items
            End Get
        End Property
    End Class
    <System.Serializable()> _
    Public Class ItemsListResult
        Public Property ResultCode() As Integer = 0
        Public Property ResultDescription() As String = ""
        Public Property Items() As New ItemsList()
        ''' <summary>
        ''' ResultCode 0 means OK and -1 means empty; any other code leaves both false. A new
        ''' instance starts as OK with an empty, non-null Items list.
        ''' </summary>
        Public ReadOnly Property IsOK() As Boolean
            Get
                Return Me.ResultCode = 0
            End Get
        End Property
        Public ReadOnly Property IsEmpty() As Boolean
            Get
                Return Me.ResultCode = -1
            End Get
        End Property
    End Class

#End Region

End Namespace
