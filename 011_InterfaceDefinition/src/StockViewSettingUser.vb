''' <summary>
''' Holds a user's stock list keyed by a stock group ID and turns it into a StockViewSetting. Valid
''' depends only on IDStockGroup, where -1 means no group, and Reset returns to that state. Lookups
''' and filtered lists scan Items on each read, and MainStock picks the first item flagged IsMain.
''' ToStockViewSetting copies item references, the main stock ID and the distribution flag.
''' </summary>
<Serializable()> _
Public Class StockViewSettingUser

    Public Property IDStockGroup As Integer = -1
    Public ReadOnly Property Valid() As Boolean
        Get
            Return Not (IDStockGroup = -1)
        End Get
    End Property

    Public Property Items As New List(Of StockItem)
    ''' <summary>
    ''' The first item with IsMain wins. Gives Nothing when no item is flagged or Items is empty,
    ''' unlike ItemByID, which returns a default item.
    ''' </summary>
    Public ReadOnly Property MainStock() As StockItem
        Get
            Try
                For Each item In Me.Items
                    If item.IsMain Then Return item
                Next
                Return Nothing
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property
    Default Public ReadOnly Property ItemByID(ByVal id As Integer) As StockItem
        Get
            Try
                For Each item In Me.Items
                    If item.ID = id Then Return item
                Next
                Return New StockItem
            Catch ex As Exception
                Return New StockItem
            End Try
        End Get
    End Property

    Public ReadOnly Property ItemsNormal() As List(Of StockItem)
        Get
            Dim list As New List(Of StockItem)
            For Each item In Me.Items
                If Not item.Distributive Then list.Add(item)
            Next
            Return list
        End Get
    End Property
    Public ReadOnly Property ItemsOtherAts(ByVal id1 As Integer, ByVal id2 As Integer) As List(Of StockItem)
        Get
            Dim list As New List(Of StockItem)
            For Each item In Me.Items
                If Not item.ID = id1 And Not item.ID = id2 Then list.Add(item)
            Next
            Return list
        End Get
    End Property
    Public ReadOnly Property ItemsDistributive() As List(Of StockItem)
        Get
            Dim list As New List(Of StockItem)
            For Each item In Me.Items
                If item.Distributive Then list.Add(item)
            Next
            Return list
        End Get
    End Property
    Public Function ToStockViewSetting()
        Dim v As New StockViewSetting(True)
        ' The same StockItem objects are added, so a change to an item's properties is seen
        ' through both settings.
        For Each item As StockItem In Me.Items
            v.Items.Add(item)
        Next
        ' MainStock is scanned twice here; when no item is main, HlavniSkladID keeps its default
        ' of -1.
        If Not Me.MainStock Is Nothing Then v.HlavniSkladID = Me.MainStock.ID

        For Each item As StockItem In Me.ItemsDistributive
            v.ItemsDistributive.Add(item)
        Next
        v.ViewDistributionStock = Me.ViewDistributionStock
        Return v
    End Function
    Public Sub Reset()
        ' Returns to the invalid state: Valid becomes False and Items is replaced by a new empty
        ' list, while ViewDistributionStock keeps its value.
        Me.IDStockGroup = -1
        Me.Items = New List(Of StockItem)
    End Sub

    Public Property ViewDistributionStock() As Boolean = True
End Class
