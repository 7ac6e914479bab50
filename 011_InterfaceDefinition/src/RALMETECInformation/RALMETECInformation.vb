' Represents a customer order with its line items and exports it as a standalone XML document.
' Order keeps its items in a VB Collection keyed "KEY_" plus the item ID, and alongside them one
' history-group descriptor per distinct HistoryKey. Add is the only member that fills both
' collections. The display properties substitute placeholders for a blank or "0" order number, and
' DescriptionGroup rewrites the no-group descriptor's text when it is read. SaveToXML writes the
' header values and then each item in insertion order. Transport and branch details are stored
' separately through get/set methods after construction.
Imports System.Xml

Namespace RALMETECInformation
    ''' <summary>
    ''' Adds nothing to List(Of Order) except the Serializable attribute.
    ''' </summary>
    <Serializable> Public Class OrderList
        Inherits List(Of Order)
    End Class

    <Serializable>
    Public Class Order
        ''' <summary>
        ''' Holds the line items under keys of the form "KEY_" &amp; ID. Positional access is
        ''' one-based.
        ''' </summary>
        Private iList As Collection
        ''' <summary>
        ''' Holds one descriptor per distinct HistoryKey, in the order in which the first item of
        ''' each group was added.
        ''' </summary>
        Private iListHistoryGroups As Collection
        Private iID As Integer = -1
        Private iNumber As String = ""
        Private iNumberRepl As String = ""
        Private iDateCreated As Date = Nothing
        Private iRecipientName As String = ""
        Private iTransportType As String = ""
        Private iValue As Double = 0
        Private iValueIncTax As Double = 0
        Private iCurrencyDefault As String = ""
        Private iOriginalUrl As String = ""
        ''' <summary>
        ''' Stays Bezna unless the full constructor supplies another kind.
        ''' </summary>
        Private _druhObjednavky As Enums.DruhObjednavky = Enums.DruhObjednavky.Bezna
        ''' <summary>
        ''' The transport subtype fields and the branch fields below are set only by the set…
        ''' methods, never by a constructor.
        ''' </summary>
        Private _TransportTypeID As Integer = 0
        Private _TransportSubTypeID As Integer = 0
        Private _TransportSubTypeLink As String = ""
        Private _TransportSubTypeName As String = ""
        Private iPobockaID As String = ""
        Private iPobockaName As String = ""
        Public Property Note As String = String.Empty
        ''' <summary>
        ''' Both collections must be created here and in the other constructor, because Count,
        ''' Items, Add and the group properties dereference them.
        ''' </summary>
        Public Sub New()
            iList = New Collection
            iListHistoryGroups = New Collection
        End Sub

        ''' <summary>
        ''' NumberRepl defaults to an empty string. OriginalUrl, the transport fields and the branch
        ''' fields keep their defaults until they are set separately.
        ''' </summary>
        Public Sub New(ID As Integer, Number As String, DateCreated As Date, RecipientName As String, TransportType As String, Value As Double, ValueIncTax As Double, CurrencyDefault As String, druhObjednavky As Enums.DruhObjednavky, note As String, Optional NumberRepl As String = "")
            iID = ID
            iNumber = Number
            iNumberRepl = NumberRepl
            iDateCreated = DateCreated
            iRecipientName = RecipientName
            iTransportType = TransportType
            iValue = Value
            iValueIncTax = ValueIncTax
            iCurrencyDefault = CurrencyDefault
            _druhObjednavky = druhObjednavky
            iList = New Collection
            iListHistoryGroups = New Collection
            ' Writes directly to the backing field of the auto-implemented Note property.
            Me._Note = note
        End Sub

        Public ReadOnly Property ID() As Integer
            Get
                Return iID
            End Get
        End Property
        ''' <summary>
        ''' Returns AlternateText when the trimmed number is empty or exactly "0". For example, ""
        ''' or " 0 " gives "waitingorder", while "10" comes back unchanged. In the normal case the
        ''' original, untrimmed value is returned.
        ''' </summary>
        Public ReadOnly Property Number(Optional ByVal AlternateText As String = "waitingorder") As String
            Get
                Return IIf(iNumber.Trim.Length = 0 Or iNumber.Trim.Equals("0"), AlternateText, iNumber)
            End Get
        End Property
        Public ReadOnly Property OrderNumber() As String
            Get
                ' Applies the same blank-or-"0" test as Number, but the placeholder is always "-".
                Return IIf(iNumber.Trim.Length = 0 Or iNumber.Trim.Equals("0"), "-", iNumber)
            End Get
        End Property
        Public ReadOnly Property OrderNumberRepl() As String
            Get
                Return iNumberRepl
            End Get
        End Property
        Public ReadOnly Property DruhObjednavky() As Enums.DruhObjednavky
            Get
                Return _druhObjednavky
            End Get
        End Property
        Public ReadOnly Property DateCreated() As Date
            Get
                Return iDateCreated
            End Get
        End Property
        Public ReadOnly Property RecipientName() As String
            Get
                Return iRecipientName
            End Get
        End Property
        Public ReadOnly Property TransportType() As String
            Get
                Return iTransportType
            End Get
        End Property
        Public ReadOnly Property Value() As Double
            Get
                Return iValue
            End Get
        End Property
        Public ReadOnly Property ValueIncTax() As Double
            Get
                Return iValueIncTax
            End Get
        End Property
        Public ReadOnly Property CurrencyDefault() As String
            Get
                Return iCurrencyDefault
            End Get
        End Property
        Public Property OriginalUrl() As String
            Get
                Return iOriginalUrl
            End Get
            Set(ByVal value As String)
                iOriginalUrl = value
            End Set
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property
        ''' <summary>
        ''' Builds a fresh list in insertion order on every read, so changing the returned list does
        ''' not change the order.
        ''' </summary>
        Public ReadOnly Property Items() As List(Of OrderItem)
            Get
                Dim l As New List(Of OrderItem)
                For i As Integer = 1 To iList.Count
                    l.Add(iList.Item(i))
                Next
                Return l
            End Get
        End Property
        ''' <summary>
        ''' Order items
        ''' </summary>
        Public ReadOnly Property Item(ByVal Index As Integer) As OrderItem
            Get
                ' Index is a one-based position, not the item ID; use ItemById to look up by ID.
                Return iList.Item(Index)
            End Get
        End Property
        ''' <summary>
        ''' Order items by ID
        ''' </summary>
        Public ReadOnly Property ItemById(ByVal ID As Integer) As OrderItem
            Get
                ' Returns Nothing rather than throwing when no item with that ID was added.
                If iList.Contains("KEY_" & ID) Then
                    Return iList.Item("KEY_" & ID)
                Else
                    Return Nothing
                End If
            End Get
        End Property
        ''' <summary>
        ''' Add item to order
        ''' </summary>
        Public Sub Add(ByVal Item As OrderItem)
            ' If an item with the same ID is already stored, the new item is ignored entirely,
            ' including its history group.
            If Not iList.Contains("KEY_" & Item.ID) Then
                iList.Add(Item, "KEY_" & Item.ID)
                ' Only the first item with a given HistoryKey contributes its descriptor. Later
                ' items with that key do not add another group.
                If Not iListHistoryGroups.Contains(Item.HistoryInfo.HistoryKey) Then
                    iListHistoryGroups.Add(Item.HistoryInfo, Item.HistoryInfo.HistoryKey)
                End If
            End If
        End Sub
        ''' <summary>
        ''' Počet oddělovačů
        ''' </summary>
        Public ReadOnly Property DescriptionGroupsCount() As Integer
            Get
                ' Counts distinct history groups, not items. For example, five items spread across
                ' two HistoryKeys give 2.
                Return iListHistoryGroups.Count
            End Get
        End Property
        ''' <summary>
        ''' Order group index
        ''' </summary>
        Public ReadOnly Property DescriptionGroup(ByVal Index As Integer, ByVal NoGroupText As String) As RALMETEC.SearchHistoryItemDescriptor
            Get
                ' If the descriptor at this one-based index is the no-group one, its HistoryDesc
                ' is overwritten with NoGroupText on the stored object itself. The change
                ' therefore persists and is seen by later reads.
                If CType(iListHistoryGroups.Item(Index), RALMETEC.SearchHistoryItemDescriptor).IsNoGroup Then CType(iListHistoryGroups.Item(Index), RALMETEC.SearchHistoryItemDescriptor).HistoryDesc = NoGroupText
                Return iListHistoryGroups.Item(Index)
            End Get
        End Property
        ''' <summary>
        ''' Order group 
        ''' </summary>
        Public ReadOnly Property DescriptionGroup(ByVal HistoryKey As String, ByVal NoGroupText As String) As RALMETEC.SearchHistoryItemDescriptor
            Get
                ' Performs the same text replacement as the index overload. A key that is not in
                ' the collection makes the Collection throw before anything is returned.
                If CType(iListHistoryGroups.Item(HistoryKey), RALMETEC.SearchHistoryItemDescriptor).IsNoGroup Then CType(iListHistoryGroups.Item(HistoryKey), RALMETEC.SearchHistoryItemDescriptor).HistoryDesc = NoGroupText
                Return iListHistoryGroups.Item(HistoryKey)
            End Get
        End Property
        ''' <summary>
        ''' Builds a new document each call. It contains an XML declaration and a root element whose
        ''' Version attribute is the running application's version. Under the root is one Order
        ''' element with header attributes and an OrderItems child holding one Item element per line
        ''' item.
        ''' </summary>
        Public Function SaveToXML() As XmlDocument
            Try
                Dim mDC As XmlDocument = New XmlDocument
                With Me
                    Dim cnfg As XmlDeclaration
                    cnfg = mDC.CreateXmlDeclaration("1.0", Nothing, Nothing)
                    mDC.AppendChild(cnfg)

                    Dim root As XmlElement
                    root = mDC.CreateElement("ixleza.xmlservice")
                    mDC.AppendChild(root)
                    Dim rootAtt As XmlAttribute = mDC.CreateAttribute("Version")
                    rootAtt.Value = My.Application.Info.Version.ToString
                    root.Attributes.Append(rootAtt)

                    ' Only the attributes written below are exported. Note, OrderNumberRepl,
                    ' OriginalUrl, DruhObjednavky, the branch fields and the transport subtype ID
                    ' are not written.
                    Dim xEl As XmlElement = mDC.CreateElement("Order")
                    root.AppendChild(xEl)

                    Dim att As XmlAttribute

                    att = mDC.CreateAttribute("ID")
                    ' Trim is the VB string function, so numbers and dates are first converted to
                    ' text using the current culture's formatting. For example, the decimal
                    ' separator may come out as a comma.
                    att.Value = Trim(.ID)
                    xEl.Attributes.Append(att)
                    att = mDC.CreateAttribute("Number")
                    ' Writes the placeholder "waitingorder" when the number is blank or "0".
                    att.Value = Trim(.Number("waitingorder"))
                    xEl.Attributes.Append(att)
                    att = mDC.CreateAttribute("DateCreated")
                    att.Value = Trim(.DateCreated)
                    xEl.Attributes.Append(att)
                    att = mDC.CreateAttribute("Name")
                    att.Value = Trim(.RecipientName)
                    xEl.Attributes.Append(att)
                    att = mDC.CreateAttribute("TransportType")
                    att.Value = Trim(.TransportType)
                    xEl.Attributes.Append(att)

                    att = mDC.CreateAttribute("TransportSubTypeName")
                    ' The subtype name and link are exported only when the value stored through
                    ' setTransportType equals 10. Otherwise both attributes are still written, but
                    ' empty.
                    If .getTransportType = 10 Then
                        att.Value = Trim(.getTransportSubTypeName)
                    Else
                        att.Value = ""
                    End If
                    xEl.Attributes.Append(att)
                    att = mDC.CreateAttribute("TransportSubTypeLink")
                    If .getTransportType = 10 Then
                        att.Value = Trim(.getTransportSubTypeLink)
                    Else
                        att.Value = ""
                    End If
                    xEl.Attributes.Append(att)

                    att = mDC.CreateAttribute("Value")
                    att.Value = Trim(.Value)
                    xEl.Attributes.Append(att)
                    att = mDC.CreateAttribute("ValueWithVAT")
                    att.Value = Trim(.ValueIncTax)
                    xEl.Attributes.Append(att)
                    att = mDC.CreateAttribute("Currency")
                    att.Value = Trim(.CurrencyDefault)
                    xEl.Attributes.Append(att)
                    Dim xEl2 As XmlElement
                    Dim xEl3 As XmlElement
                    xEl2 = mDC.CreateElement("OrderItems")
                    xEl.AppendChild(xEl2)
                    ' Reads items by one-based position from 1 to Count, which matches the
                    ' Collection's indexing and gives insertion order.
                    For i As Integer = 1 To .Count
                        With .Item(i)
                            xEl3 = mDC.CreateElement("Item")
                            xEl2.AppendChild(xEl3)
                            att = mDC.CreateAttribute("ID")
                            att.Value = Trim(.ID)
                            xEl3.Attributes.Append(att)

                            att = mDC.CreateAttribute("ProductID")
                            att.Value = Trim(.IDProdukt)
                            xEl3.Attributes.Append(att)
                            att = mDC.CreateAttribute("GroupID")
                            att.Value = Trim(.IDSkupina)
                            xEl3.Attributes.Append(att)

                            att = mDC.CreateAttribute("ProductKey")
                            att.Value = Trim(.KodProduktu)
                            xEl3.Attributes.Append(att)
                            att = mDC.CreateAttribute("GroupKey")
                            att.Value = Trim(.KodSkupiny)
                            xEl3.Attributes.Append(att)

                            att = mDC.CreateAttribute("Mark")
                            att.Value = Trim(.Znacka)
                            xEl3.Attributes.Append(att)

                            att = mDC.CreateAttribute("DateReceived")
                            att.Value = Trim(.DatumPrijeti)
                            xEl3.Attributes.Append(att)

                            att = mDC.CreateAttribute("Quantity")
                            att.Value = Trim(.Mnozstvi)
                            xEl3.Attributes.Append(att)

                            att = mDC.CreateAttribute("State")
                            att.Value = Trim(.Stav)
                            xEl3.Attributes.Append(att)

                            att = mDC.CreateAttribute("Discount")
                            att.Value = Trim(.Sleva)
                            xEl3.Attributes.Append(att)

                            att = mDC.CreateAttribute("TotalPriceAfterDiscount")
                            att.Value = Trim(.Cena_Celkem_PoSleve)
                            xEl3.Attributes.Append(att)
                            att = mDC.CreateAttribute("TotalPriceAfterDiscountWithVAT")
                            att.Value = Trim(.Cena_Celkem_PoSleve_sDPH)
                            xEl3.Attributes.Append(att)

                            att = mDC.CreateAttribute("Text")
                            att.Value = Trim(.Text)
                            xEl3.Attributes.Append(att)
                        End With

                    Next
                End With
                Return mDC
            Catch ex As Exception
                ' Any exception discards the partly built document and returns a new XmlDocument
                ' with no declaration or root. A DocumentElement of Nothing identifies this case.
                Return New XmlDocument
            End Try
        End Function

        Public Function LoadFromXML(Doc As XmlDocument) As Order
            Return Nothing
        End Function
        ''' <summary>
        ''' Branch name and ID are plain stored strings that stay empty until the setters are
        ''' called.
        ''' </summary>
        Public Function getPobockaName() As String
            getPobockaName = iPobockaName
        End Function
        Public Function getPobockaID() As String
            getPobockaID = iPobockaID
        End Function
        Public Sub setPobockaName(value As String)
            iPobockaName = value
        End Sub
        Public Sub setPobockaID(value As String)
            iPobockaID = value
        End Sub
        ''' <summary>
        ''' Stores the value as is; SaveToXML compares it against 10.
        ''' </summary>
        Public Sub setTransportType(value As Integer)
            _TransportTypeID = value
        End Sub
        Public Function getTransportType() As Integer
            getTransportType = _TransportTypeID
        End Function
        ''' <summary>
        ''' Stores the subtype ID, which SaveToXML does not read.
        ''' </summary>
        Public Sub setTransportSubType(value As Integer)
            _TransportSubTypeID = value
        End Sub
        Public Function getTransportSubType() As Integer
            getTransportSubType = _TransportSubTypeID
        End Function
        Public Sub setTransportSubTypeLink(value As String)
            _TransportSubTypeLink = value
        End Sub
        Public Function getTransportSubTypeLink() As String
            getTransportSubTypeLink = _TransportSubTypeLink
        End Function
        Public Sub setTransportSubTypeName(value As String)
            _TransportSubTypeName = value
        End Sub
        Public Function getTransportSubTypeName() As String
            getTransportSubTypeName = _TransportSubTypeName
        End Function

    End Class

End Namespace
