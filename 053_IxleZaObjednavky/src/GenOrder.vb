''' <summary>
''' Holds the in-memory shapes used to build purchase orders, as nested classes. GenOrderItem is one
''' requested line: product, quantity, unit price, the customer text fields, and either a supplier
''' id or a stock id, with its order type derived from IDPolozkaOdberatel. GenOrder is a bucket of
''' items that share one separation key and fixed supplier, stock, type and source values.
''' GenOrderSupplier and GenOrderOtherStock gather items in a 1-based VB Collection under a supplier
''' or stock id plus a group text. GenOrderSupplier builds split keys from the customer fields, and
''' the same key recipe in both of its indexed properties lets a key returned by SeparationGroupList
''' select its items through ItemsByGrouKey.
''' </summary>
Public Class OrderObjects

    ''' <summary>
    ''' Items is filled by the caller and must hold only GenOrderItem objects, since both properties
    ''' below read each element as one.
    ''' </summary>
    Class GenOrderSupplier
        Public Group As String = ""
        Public IDDodavatel As Integer = -1
        Public Items As New Collection


        Sub New(ByVal cIDDodavatel As Integer, ByVal cGroup As String)

            Group = cGroup
            IDDodavatel = cIDDodavatel

        End Sub

        ''' <summary>
        ''' Only the group text is trimmed: IDDodavatel 12 with Group " A " gives "ORK_12_A".
        ''' </summary>
        ReadOnly Property ID() As String
            Get
                Return "ORK_" & IDDodavatel & "_" & Trim(Group)
            End Get
        End Property

        ''' <summary>
        ''' Returns each distinct key once, in first-seen order. With supplier 12 and only
        ''' SeparateBy2 set, items whose CustomerInfo2 is "X", "Y", "X" give "12_X" and "12_Y". With
        ''' all flags off, every item maps to "12", giving one entry. An empty Items gives an empty
        ''' list.
        ''' </summary>
        ReadOnly Property SeparationGroupList(SeparateBy1 As Boolean, SeparateBy2 As Boolean, SeparateBy3 As Boolean) As List(Of String)
            Get
                Dim iList As New List(Of String)
                Dim iKey As String

                ' VB Collection indexes start at 1, so the loop runs 1 To Count and does nothing
                ' when Count is 0.
                For i As Integer = 1 To Items.Count

                    Dim iItem As GenOrderItem = Items.Item(i)

                    iKey = IDDodavatel
                    iKey = iKey & IIf(SeparateBy1, "_" & iItem.CustomerInfo1, "")
                    iKey = iKey & IIf(SeparateBy2, "_" & iItem.CustomerInfo2, "")
                    iKey = iKey & IIf(SeparateBy3, "_" & iItem.CustomerInfo3, "")

                    If Not iList.Contains(iKey) Then
                        iList.Add(iKey)
                    End If

                Next

                Return iList

            End Get
        End Property

        ''' <summary>
        ''' Returns the items whose key equals gKey. The flags must match those passed to
        ''' SeparationGroupList, otherwise the rebuilt keys have a different shape and the result
        ''' comes back empty.
        ''' </summary>
        Default ReadOnly Property ItemsByGrouKey(ByVal gKey As String, ByVal SeparateBy1 As Boolean, ByVal SeparateBy2 As Boolean, ByVal SeparateBy3 As Boolean) As Collection
            Get
                Dim iResult As New Collection
                Dim iKey As String

                For i As Integer = 1 To Items.Count

                    Dim iItem As GenOrderItem = Items.Item(i)

                    ' Same key recipe as in SeparationGroupList, so both properties must change
                    ' together.
                    iKey = IDDodavatel
                    iKey = iKey & IIf(SeparateBy1, "_" & iItem.CustomerInfo1, "")
                    iKey = iKey & IIf(SeparateBy2, "_" & iItem.CustomerInfo2, "")
                    iKey = iKey & IIf(SeparateBy3, "_" & iItem.CustomerInfo3, "")

                    If iKey = gKey Then
                        iResult.Add(iItem)
                    End If

                Next

                Return iResult

            End Get
        End Property

    End Class

    ''' <summary>
    ''' Counterpart of GenOrderSupplier for items taken from another stock, with the "ORS_" ID
    ''' prefix and no split helpers.
    ''' </summary>
    Class GenOrderOtherStock
        Public Group As String = ""
        Public IDSklad As Integer = -1
        Public Items As New Collection

        Sub New(ByVal cIDSklad As Integer, ByVal cGroup As String)

            Group = cGroup
            IDSklad = cIDSklad

        End Sub

        ReadOnly Property ID() As String
            Get
                Return "ORS_" & IDSklad & "_" & Trim(Group)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Every value except SeparationKey is fixed by the constructor; only the Items list grows
    ''' after creation.
    ''' </summary>
    Class GenOrder

        Enum OrderTypes
            _NA = -1
            Customer = 0
            Stock = 1
        End Enum

        Enum OrderSources
            _NA = -1
            Supplier = 1
            OtherStock = 2
        End Enum

        ''' <summary>
        ''' The list itself is exposed through Items, and callers such as OrderRequirement.AddItem
        ''' append to it directly.
        ''' </summary>
        Private iItems As New List(Of GenOrderItem)
        Private iIDSupplier As Integer = -1
        Private iIDSklad As Integer = -1
        Private iOrderType As OrderTypes = OrderTypes._NA
        Private iSeparationKey As String = ""
        Private iOrderSource As OrderSources = OrderSources._NA

        ReadOnly Property Items() As List(Of GenOrderItem)
            Get
                Return iItems
            End Get
        End Property

        ReadOnly Property IDSupplier() As Integer
            Get
                Return iIDSupplier
            End Get
        End Property

        ReadOnly Property IDSklad() As Integer
            Get
                Return iIDSklad
            End Get
        End Property

        ReadOnly Property OrderType() As OrderTypes
            Get
                Return iOrderType
            End Get
        End Property

        Property SeparationKey() As String
            Get
                Return iSeparationKey
            End Get
            Set(ByVal value As String)
                iSeparationKey = value
            End Set
        End Property

        ReadOnly Property OrderSource() As OrderSources
            Get
                Return iOrderSource
            End Get
        End Property

        Sub New(ByVal SeparationKey As String, ByVal OrderType As OrderTypes, ByVal OrderSource As OrderSources, ByVal IDSupplier As Integer, ByVal IDSklad As Integer)

            iSeparationKey = SeparationKey

            iOrderType = OrderType
            iOrderSource = OrderSource
            iIDSupplier = IDSupplier
            iIDSklad = IDSklad

        End Sub

        ''' <summary>
        ''' Reads only the first item, so it describes the whole order only when all items share the
        ''' customer fields. Fields "G", "a", "b" and "c" give "G_a_b_c". An empty list gives "".
        ''' </summary>
        ReadOnly Property FullCustomerInfoText() As String
            Get
                If Items IsNot Nothing Then
                    If Items.Count > 0 Then
                        Return Items.Item(0).CustomerGroup & "_" & Items.Item(0).CustomerInfo1 & "_" & Items.Item(0).CustomerInfo2 & "_" & Items.Item(0).CustomerInfo3
                    Else
                        Return ""
                    End If
                Else
                    Return ""
                End If
            End Get
        End Property

    End Class

    Class GenOrderItem


        Public IDSkupina As Integer = -1
        Public IDProdukt As Integer = -1
        Public IDSkladKarta As Integer = -1
        ''' <summary>
        ''' Quantity and unit price are kept as Double.
        ''' </summary>
        Public Mnozstvi As Double = 0
        Public IDPolozkaOdberatel As Integer = -1
        Public CenaMJ As Double = 0

        Public CustomerGroup As String = ""
        Public CustomerInfo1 As String = ""
        Public CustomerInfo2 As String = ""
        Public CustomerInfo3 As String = ""

        Public IDDodavatel As Integer = -1
        Public IDSklad As Integer = -1

        Public OrderSource As GenOrder.OrderSources = GenOrder.OrderSources._NA

        Sub New(ByVal IDSkupina As Integer, ByVal IDProdukt As Integer, ByVal IDSkladKarta As Integer, ByVal Mnozstvi As Double, ByVal IDPolozkaOdberatel As Integer, ByVal CenaMJ As Double, ByVal CustomerGroup As String, ByVal CustomerInfo1 As String, ByVal CustomerInfo2 As String, ByVal CustomerInfo3 As String, ByVal IDDodavatel As Integer, ByVal IDSklad As Integer, ByVal OrderSource As GenOrder.OrderSources)

            Me.IDSkupina = IDSkupina
            Me.IDSkladKarta = IDSkladKarta
            Me.Mnozstvi = Mnozstvi
            Me.IDPolozkaOdberatel = IDPolozkaOdberatel
            Me.IDProdukt = IDProdukt
            Me.CenaMJ = CenaMJ

            Me.CustomerGroup = CustomerGroup
            Me.CustomerInfo1 = CustomerInfo1
            Me.CustomerInfo2 = CustomerInfo2
            Me.CustomerInfo3 = CustomerInfo3

            Me.IDDodavatel = IDDodavatel
            Me.IDSklad = IDSklad
            Me.OrderSource = OrderSource

        End Sub

        ''' <summary>
        ''' Any IDPolozkaOdberatel above 0 counts as a customer line; 0 and negative values count as
        ''' Stock.
        ''' </summary>
        ReadOnly Property OrderType() As GenOrder.OrderTypes
            Get
                Return IIf(IDPolozkaOdberatel > 0, GenOrder.OrderTypes.Customer, GenOrder.OrderTypes.Stock)
            End Get
        End Property

    End Class


End Class
