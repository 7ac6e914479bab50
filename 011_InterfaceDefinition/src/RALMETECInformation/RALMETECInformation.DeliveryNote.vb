' Serializable data classes that carry delivery notes and shipping-package tracking records
' between parts of the program. A DeliveryNote holds flat header fields and owns a SortedList of
' DeliveryNoteItem objects; Add, the default indexer and SaveToCSV all rely on the same key form,
' "KEY_" joined to the item ID. The shipping classes are plain records: a package has a current
' status and a separate list of timestamped status entries, and the list classes only name typed
' collections. Fields marked NonSerialized (confirmation state, invoice status, item invoice
' number) are not carried by formatter-based serialization. Formatter deserialization runs no
' constructors or initializers, so a copy rebuilt this way holds 0 or Nothing in those fields.
Namespace RALMETECInformation
    ''' <summary>
    ''' Header of one delivery note plus its items. Nothing here computes totals from the items, so
    ''' Value and ValueWithVAT are only as correct as whatever the caller supplied.
    ''' </summary>
    <Serializable()> _
    Public Class DeliveryNote

        ''' <summary>
        ''' Items keyed "KEY_" &amp; ItemID as a string, so they sort as text rather than by number:
        ''' IDs 2 and 10 become "KEY_2" and "KEY_10", and the second comes first when the values are
        ''' walked.
        ''' </summary>
        Private iItems As New SortedList(Of String, DeliveryNoteItem)
        ''' <summary>
        ''' -1 is the value when no ID was supplied, for example after the parameterless
        ''' constructor.
        ''' </summary>
        Private iDeliveryNoteID As Int64 = -1
        Private iNumber As String = ""
        Private iDistributorName As String = ""
        Private iDistributorAddress1 As String = ""
        Private iDistributorAddress2 As String = ""
        Private iDistributorAddress3 As String = ""
        Private iDistributorAddress4 As String = ""
        Private iDistributorRegNo1 As String = ""
        Private iDistributorRegNo2 As String = ""
        Private iDistributorVATNo As String = ""
        Private iCustomerRegNo1 As String = ""
        Private iCustomerRegNo2 As String = ""
        Private iCustomerVATNo As String = ""
        Private iCustomerName As String = ""
        ''' <summary>
        ''' Starts at -1 and is only changed by the full constructor or the property setter.
        ''' </summary>
        Private iCustomerID_Internal As Int32 = -1
        Private iCustomerAddress1 As String = ""
        Private iCustomerAddress2 As String = ""
        Private iCustomerAddress3 As String = ""
        Private iCustomerAddress4 As String = ""
        Private iDeliveryName As String = ""
        ''' <summary>
        ''' Same -1 default as the customer ID; the full constructor takes it as Integer, which is
        ''' the same type as Int32.
        ''' </summary>
        Private iDeliveryID_Internal As Int32 = -1
        Private iDeliveryAddress1 As String = ""
        Private iDeliveryAddress2 As String = ""
        Private iDeliveryAddress3 As String = ""
        Private iDeliveryAddress4 As String = ""
        ''' <summary>
        ''' Has no initializer, so it stays at the Date type default unless a constructor or the
        ''' setter assigns it.
        ''' </summary>
        Private iDateCreated As Date

        Private iCurrencyDefault As String = ""
        Private iCurrencyOfPayment As String = ""
        Private iTransportType As String = ""

        ''' <summary>
        ''' Both start at 0, and the class keeps no link between them; setting one never updates the
        ''' other.
        ''' </summary>
        Private iValue, iValueWithVAT As Double

        ''' <summary>
        ''' The -1 IDs and empty names here are set only by the full constructor or the setters; the
        ''' third constructor leaves them at these defaults.
        ''' </summary>
        Private iIDSklad As Integer = -1
        Private iSklad As String = ""
        Private iIDStredisko As Integer = -1
        Private iStredisko As String = ""
        ''' <summary>
        ''' NonSerialized and reached only through the Get/Set methods below, so the value belongs
        ''' to this in-memory instance. The class gives the integer no meaning of its own.
        ''' </summary>
        <NonSerialized> Private confirmationState As Integer = 0
        <NonSerialized> Private invoiceStatus As Integer = 0
        ''' <summary>
        ''' Auto-properties start as empty strings. Only Note is filled by a constructor, and no
        ''' constructor sets OriginalUrl.
        ''' </summary>
        Public Property OriginalUrl As String = String.Empty
        Public Property Note As String = String.Empty

        ''' <summary>
        ''' Leaves every field at its declared default, with an empty item list, so callers fill the
        ''' note through the properties and Add.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Copies every argument into its field one by one, with no validation, trimming or null
        ''' replacement; a Nothing passed for a string replaces the empty-string default with
        ''' Nothing.
        ''' </summary>
        Public Sub New(_DeliveryNoteID As Int64, _Number As String, _DistributorName As String, _DistributorAddress1 As String, _DistributorAddress2 As String, _DistributorAddress3 As String, _DistributorAddress4 As String, _DistributorRegNo1 As String, _DistributorRegNo2 As String, _DistributorVATNo As String, _CustomerRegNo1 As String, _CustomerRegNo2 As String, _CustomerVATNo As String, _CustomerName As String, _CustomerID_Internal As Int32, _CustomerAddress1 As String, _CustomerAddress2 As String, _CustomerAddress3 As String, _CustomerAddress4 As String, _DeliveryName As String, _DeliveryID_Internal As Integer, _DeliveryAddress1 As String, _DeliveryAddress2 As String, _DeliveryAddress3 As String, _DeliveryAddress4 As String, _DateCreated As Date, _CurrencyDefault As String, _CurrencyOfPayment As String, _TransportType As String, _Value As Double, _ValueWithVAT As Double, _IDSklad As Integer, _Sklad As String, _IDStredisko As Integer, _Stredisko As String, note As String)
            MyBase.New()

            iDeliveryNoteID = _DeliveryNoteID
            iNumber = _Number
            iDistributorName = _DistributorName
            iDistributorAddress1 = _DistributorAddress1
            iDistributorAddress2 = _DistributorAddress2
            iDistributorAddress3 = _DistributorAddress3
            iDistributorAddress4 = _DistributorAddress4
            iDistributorRegNo1 = _DistributorRegNo1
            iDistributorRegNo2 = _DistributorRegNo2
            iDistributorVATNo = _DistributorVATNo
            iCustomerRegNo1 = _CustomerRegNo1
            iCustomerRegNo2 = _CustomerRegNo2
            iCustomerVATNo = _CustomerVATNo
            iCustomerName = _CustomerName
            iCustomerID_Internal = _CustomerID_Internal
            iCustomerAddress1 = _CustomerAddress1
            iCustomerAddress2 = _CustomerAddress2
            iCustomerAddress3 = _CustomerAddress3
            iCustomerAddress4 = _CustomerAddress4
            iDeliveryName = _DeliveryName
            iDeliveryID_Internal = _DeliveryID_Internal
            iDeliveryAddress1 = _DeliveryAddress1
            iDeliveryAddress2 = _DeliveryAddress2
            iDeliveryAddress3 = _DeliveryAddress3
            iDeliveryAddress4 = _DeliveryAddress4
            iDateCreated = _DateCreated
            iCurrencyDefault = _CurrencyDefault
            iCurrencyOfPayment = _CurrencyOfPayment
            iTransportType = _TransportType
            iValue = _Value
            iValueWithVAT = _ValueWithVAT
            iIDSklad = _IDSklad
            iSklad = _Sklad
            iIDStredisko = _IDStredisko
            iStredisko = _Stredisko
            ' Me is required because VB names are case-insensitive, so the parameter "note" hides
            ' the Note property within this constructor.
            Me.Note = note
        End Sub

        ''' <summary>
        ''' Same signature as the full constructor without the note; it forwards every argument and
        ''' passes String.Empty as the note, so Note ends up empty rather than Nothing.
        ''' </summary>
        Public Sub New(_DeliveryNoteID As Int64, _Number As String, _DistributorName As String, _DistributorAddress1 As String, _DistributorAddress2 As String, _DistributorAddress3 As String, _DistributorAddress4 As String, _DistributorRegNo1 As String, _DistributorRegNo2 As String, _DistributorVATNo As String, _CustomerRegNo1 As String, _CustomerRegNo2 As String, _CustomerVATNo As String, _CustomerName As String, _CustomerID_Internal As Int32, _CustomerAddress1 As String, _CustomerAddress2 As String, _CustomerAddress3 As String, _CustomerAddress4 As String, _DeliveryName As String, _DeliveryID_Internal As Integer, _DeliveryAddress1 As String, _DeliveryAddress2 As String, _DeliveryAddress3 As String, _DeliveryAddress4 As String, _DateCreated As Date, _CurrencyDefault As String, _CurrencyOfPayment As String, _TransportType As String, _Value As Double, _ValueWithVAT As Double, _IDSklad As Integer, _Sklad As String, _IDStredisko As Integer, _Stredisko As String)
            Me.New(_DeliveryNoteID, _Number, _DistributorName, _DistributorAddress1, _DistributorAddress2, _DistributorAddress3, _DistributorAddress4, _DistributorRegNo1,
                _DistributorRegNo2, _DistributorVATNo, _CustomerRegNo1, _CustomerRegNo2, _CustomerVATNo, _CustomerName, _CustomerID_Internal, _CustomerAddress1,
                _CustomerAddress2, _CustomerAddress3, _CustomerAddress4, _DeliveryName, _DeliveryID_Internal, _DeliveryAddress1, _DeliveryAddress2, _DeliveryAddress3,
                _DeliveryAddress4, _DateCreated, _CurrencyDefault, _CurrencyOfPayment, _TransportType, _Value, _ValueWithVAT, _IDSklad, _Sklad, _IDStredisko, _Stredisko, String.Empty)
        End Sub

        ''' <summary>
        ''' Fills only the ID, number, creation date, transport type, values and currencies, and
        ''' stores RecipientName as the customer name. The distributor, delivery, address and
        ''' registration fields keep their declared defaults.
        ''' </summary>
        Public Sub New(ID As Int64, Druh As String, IDTyp As Int32, Number As String, DateCreated As Date, DeliveryAdviceType As String, TransportType As String, RecipientName As String, Value As Double, ValueIncTax As Double, ValueIncTax_Payed As Double, ValueIncTax_ToPay As Double, Closed As Boolean, CurrencyDefault As String, CurrencyOfPayment As String, PaymentType As String, dummy As String)
            iDeliveryNoteID = ID
            iNumber = Number
            iDateCreated = DateCreated
            iTransportType = TransportType
            iCustomerName = RecipientName
            iValue = Value
            iValueWithVAT = ValueIncTax

            iCurrencyDefault = CurrencyDefault
            iCurrencyOfPayment = CurrencyOfPayment

            ' Gives this instance a new empty item list, so a note built here starts with Count 0.
            iItems = New SortedList(Of String, DeliveryNoteItem)


        End Sub
        ''' <summary>
        ''' The setter swaps in the caller's list as is. Add and the indexer assume keys of the
        ''' "KEY_" &amp; ID form, and Count, Add and the indexer all dereference the list, so a
        ''' replacement must follow that form and must not be Nothing.
        ''' </summary>
        Public Property Items() As SortedList(Of String, DeliveryNoteItem)
            Get
                Return iItems
            End Get
            Set(value As SortedList(Of String, DeliveryNoteItem))
                iItems = value
            End Set
        End Property

        Public Property DeliveryNoteID() As Int64
            Get
                Return iDeliveryNoteID
            End Get
            Set(value As Int64)
                iDeliveryNoteID = value
            End Set
        End Property

        Public Property Number() As String
            Get
                Return iNumber
            End Get
            Set(value As String)
                iNumber = value
            End Set
        End Property

        Public Property DistributorName() As String
            Get
                Return iDistributorName
            End Get
            Set(value As String)
                iDistributorName = value
            End Set
        End Property

        Public Property DistributorAddress1() As String
            Get
                Return iDistributorAddress1
            End Get
            Set(value As String)
                iDistributorAddress1 = value
            End Set
        End Property

        Public Property DistributorAddress2() As String
            Get
                Return iDistributorAddress2
            End Get
            Set(value As String)
                iDistributorAddress2 = value
            End Set
        End Property

        Public Property DistributorAddress3() As String
            Get
                Return iDistributorAddress3
            End Get
            Set(value As String)
                iDistributorAddress3 = value
            End Set
        End Property

        Public Property DistributorAddress4() As String
            Get
                Return iDistributorAddress4
            End Get
            Set(value As String)
                iDistributorAddress4 = value
            End Set
        End Property

        Public Property DistributorRegNo1() As String
            Get
                Return iDistributorRegNo1
            End Get
            Set(value As String)
                iDistributorRegNo1 = value
            End Set
        End Property

        Public Property DistributorRegNo2() As String
            Get
                Return iDistributorRegNo2
            End Get
            Set(value As String)
                iDistributorRegNo2 = value
            End Set
        End Property

        Public Property DistributorVATNo() As String
            Get
                Return iDistributorVATNo
            End Get
            Set(value As String)
                iDistributorVATNo = value
            End Set
        End Property

        Public Property CustomerRegNo1() As String
            Get
                Return iCustomerRegNo1
            End Get
            Set(value As String)
                iCustomerRegNo1 = value
            End Set
        End Property

        Public Property CustomerRegNo2() As String
            Get
                Return iCustomerRegNo2
            End Get
            Set(value As String)
                iCustomerRegNo2 = value
            End Set
        End Property

        Public Property CustomerVATNo() As String
            Get
                Return iCustomerVATNo
            End Get
            Set(value As String)
                iCustomerVATNo = value
            End Set
        End Property

        Public Property CustomerName() As String
            Get
                Return iCustomerName
            End Get
            Set(value As String)
                iCustomerName = value
            End Set
        End Property

        Public Property CustomerID_Internal() As Int32
            Get
                Return iCustomerID_Internal
            End Get
            Set(value As Int32)
                iCustomerID_Internal = value
            End Set
        End Property

        Public Property CustomerAddress1() As String
            Get
                Return iCustomerAddress1
            End Get
            Set(value As String)
                iCustomerAddress1 = value
            End Set
        End Property

        Public Property CustomerAddress2() As String
            Get
                Return iCustomerAddress2
            End Get
            Set(value As String)
                iCustomerAddress2 = value
            End Set
        End Property

        Public Property CustomerAddress3() As String
            Get
                Return iCustomerAddress3
            End Get
            Set(value As String)
                iCustomerAddress3 = value
            End Set
        End Property

        Public Property CustomerAddress4() As String
            Get
                Return iCustomerAddress4
            End Get
            Set(value As String)
                iCustomerAddress4 = value
            End Set
        End Property

        Public Property DeliveryName() As String
            Get
                Return iDeliveryName
            End Get
            Set(value As String)
                iDeliveryName = value
            End Set
        End Property

        Public Property DeliveryID_Internal() As Int32
            Get
                Return iDeliveryID_Internal
            End Get
            Set(value As Int32)
                iDeliveryID_Internal = value
            End Set
        End Property

        Public Property DeliveryAddress1() As String
            Get
                Return iDeliveryAddress1
            End Get
            Set(value As String)
                iDeliveryAddress1 = value
            End Set
        End Property

        Public Property DeliveryAddress2() As String
            Get
                Return iDeliveryAddress2
            End Get
            Set(value As String)
                iDeliveryAddress2 = value
            End Set
        End Property

        Public Property DeliveryAddress3() As String
            Get
                Return iDeliveryAddress3
            End Get
            Set(value As String)
                iDeliveryAddress3 = value
            End Set
        End Property

        Public Property DeliveryAddress4() As String
            Get
                Return iDeliveryAddress4
            End Get
            Set(value As String)
                iDeliveryAddress4 = value
            End Set
        End Property

        Public Property DateCreated() As Date
            Get
                Return iDateCreated
            End Get
            Set(value As Date)
                iDateCreated = value
            End Set
        End Property

        Public Property CurrencyDefault() As String
            Get
                Return iCurrencyDefault
            End Get
            Set(value As String)
                iCurrencyDefault = value
            End Set
        End Property

        Public Property CurrencyOfPayment() As String
            Get
                Return iCurrencyOfPayment
            End Get
            Set(value As String)
                iCurrencyOfPayment = value
            End Set
        End Property

        Public Property TransportType() As String
            Get
                Return iTransportType
            End Get
            Set(value As String)
                iTransportType = value
            End Set
        End Property

        ''' <summary>
        ''' Plain stored value; unrelated to the item totals and to ValueWithVAT.
        ''' </summary>
        Public Property Value() As Double
            Get
                Return iValue
            End Get
            Set(value As Double)
                iValue = value
            End Set
        End Property

        Public Property ValueWithVAT() As Double
            Get
                Return iValueWithVAT
            End Get
            Set(value As Double)
                iValueWithVAT = value
            End Set
        End Property

        Public Property IDSklad() As Integer
            Get
                Return iIDSklad
            End Get
            Set(value As Integer)
                iIDSklad = value
            End Set
        End Property

        Public Property Sklad() As String
            Get
                Return iSklad
            End Get
            Set(value As String)
                iSklad = value
            End Set
        End Property

        Public Property IDStredisko() As Integer
            Get
                Return iIDStredisko
            End Get
            Set(value As Integer)
                iIDStredisko = value
            End Set
        End Property

        Public Property Stredisko() As String
            Get
                Return iStredisko
            End Get
            Set(value As String)
                iStredisko = value
            End Set
        End Property

        ''' <summary>
        ''' Number of entries in the current item list. After an Add that was skipped as a
        ''' duplicate, the count is unchanged.
        ''' </summary>
        Public ReadOnly Property Count
            Get
                Return iItems.Count
            End Get
        End Property
        ''' <summary>
        ''' Default property, so note(5) looks up the item stored under "KEY_5". The Int64 argument
        ''' and the Integer ItemID used by Add turn into the same text for the same number.
        ''' </summary>
        Default Public ReadOnly Property ItemById(ID As Int64) As DeliveryNoteItem
            Get
                ' Checks with ContainsKey first, so a missing ID gives Nothing instead of the
                ' KeyNotFoundException that a direct SortedList lookup would raise.
                If iItems.ContainsKey("KEY_" & ID) Then Return iItems("KEY_" & ID)
                Return Nothing
            End Get
        End Property
        ''' <summary>
        ''' Adds an item under "KEY_" &amp; ItemID. The item must not be Nothing, because its ItemID
        ''' is read to build the key.
        ''' </summary>
        Public Sub Add(Item As DeliveryNoteItem)
            ' A second item with an ID already present is silently ignored, so the first one wins.
            ' Two items that both keep the default ItemID of -1 collide on "KEY_-1", and only the
            ' first is kept.
            If Not iItems.ContainsKey("KEY_" & Item.ItemID) Then
                iItems.Add("KEY_" & Item.ItemID, Item)
            End If
        End Sub

        ''' <summary>
        ''' Builds a semicolon-separated text with one header row and one row per item, in the
        ''' list's key order. It returns the text and writes no file.
        ''' </summary>
        Public Function SaveToCSV() As String
            Try
                Dim sb As New Text.StringBuilder
                ' Column order here must match the String.Format order below: group key, mark,
                ' quantity, unit price after discount.
                sb.AppendLine("Code;Mark;Quantity;UnitPriceWithoutVAT")
                ' Walks Items.Values, so rows come out in the text order of the keys (KEY_10
                ' before KEY_2), not in the order the items were added.
                For Each item In Items.Values
                    ' Items with ItemTypeID 999 get no row. The price is rounded to 2 places with
                    ' Math.Round's default to-even rule, so 1.125 becomes 1.12. The numbers are
                    ' formatted with the current culture, so the decimal separator can be a comma.
                    ' Values are not quoted, so a semicolon or line break inside GroupKey or Mark
                    ' shifts the columns.
                    If item.ItemTypeID <> 999 Then sb.AppendLine(String.Format("{0};{1};{2};{3}", item.GroupKey, item.Mark, item.Quantity, Math.Round(item.UnitPriceAfterDiscount, 2)))
                Next
                ' With no items, or only type-999 items, the result is just the header line.
                Return sb.ToString
            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>
        ''' Stores any integer without checking its range; GetConfirmationState returns whatever was
        ''' last set, or 0.
        ''' </summary>
        Public Sub SetConfirmationState(confirmationState As Integer)
            Me.confirmationState = confirmationState
        End Sub

        Public Function GetConfirmationState() As Integer
            Return Me.confirmationState
        End Function

        ''' <summary>
        ''' Same pattern as the confirmation state: a non-serialized integer with a default of 0
        ''' that is read back by GetInvoiceStatus.
        ''' </summary>
        Public Sub SetInvoiceStatus(invoiceStatus As Integer)
            Me.invoiceStatus = invoiceStatus
        End Sub

        Public Function GetInvoiceStatus() As Integer
            Return Me.invoiceStatus
        End Function

    End Class

    ''' <summary>
    ''' One line of a delivery note. Its ItemID is the key the owning DeliveryNote uses, and its
    ''' ItemTypeID decides whether SaveToCSV writes it.
    ''' </summary>
    <Serializable()> _
    Public Class DeliveryNoteItem

        ''' <summary>
        ''' ItemID defaults to -1, which turns into the key "KEY_-1" if the item is added without
        ''' setting it.
        ''' </summary>
        Private iItemID As Integer = -1
        Private iItemTypeID As Integer = -1
        Private iGroupID As Integer = -1
        Private iProductID As Integer = -1
        Private iGroupKey As String = ""
        Private iProductKey As String = ""
        Private iMark As String = ""
        ''' <summary>
        ''' Quantity and the discount are Doubles starting at 0; the class never derives prices from
        ''' them.
        ''' </summary>
        Private iQuantity As Double = 0
        Private iDiscountPercent As Double = 0
        ''' <summary>
        ''' These five price fields have no initializer, so they start at 0. Each is independent; no
        ''' setter recalculates the others.
        ''' </summary>
        Private iUnitPriceAfterDiscount, iUnitPriceAfterDiscountWithVAT, iTotalPriceAfterDiscount, _
                iTotalPriceAfterDiscountWithVAT, iTotalPriceMC As Double
        Private iUnit As String = ""
        Private iText As String = ""
        Private iItemType As String = ""
        Private iVAT As Double = 0
        Private iOrderNumber_Internal As String = ""
        Private iOrderNumber_Customer As String = ""
        Private iStatus As String = ""

        ''' <summary>
        ''' NonSerialized, so the invoice number stays in this instance only; read and written
        ''' through SetInvoiceNo and GetInvoiceNo.
        ''' </summary>
        <NonSerialized> Private invoiceNo As String = ""

        ''' <summary>
        ''' Changing ItemID after the item has been added to a note does not move it; the list keeps
        ''' the old "KEY_" key, and lookups by the new ID miss it.
        ''' </summary>
        Public Property ItemID() As Integer
            Get
                Return iItemID
            End Get
            Set(value As Integer)
                iItemID = value
            End Set
        End Property
        ''' <summary>
        ''' The value 999 is the one type SaveToCSV leaves out of its output.
        ''' </summary>
        Public Property ItemTypeID() As Integer
            Get
                Return iItemTypeID
            End Get
            Set(value As Integer)
                iItemTypeID = value
            End Set
        End Property
        Public Property GroupID() As Integer
            Get
                Return iGroupID
            End Get
            Set(value As Integer)
                iGroupID = value
            End Set
        End Property
        Public Property ProductID() As Integer
            Get
                Return iProductID
            End Get
            Set(value As Integer)
                iProductID = value
            End Set
        End Property
        Public Property GroupKey() As String
            Get
                Return iGroupKey
            End Get
            Set(value As String)
                iGroupKey = value
            End Set
        End Property
        Public Property ProductKey() As String
            Get
                Return iProductKey
            End Get
            Set(value As String)
                iProductKey = value
            End Set
        End Property
        Public Property Mark() As String
            Get
                Return iMark
            End Get
            Set(value As String)
                iMark = value
            End Set
        End Property
        Public Property Quantity() As Double
            Get
                Return iQuantity
            End Get
            Set(value As Double)
                iQuantity = value
            End Set
        End Property
        Public Property DiscountPercent() As Double
            Get
                Return iDiscountPercent
            End Get
            Set(value As Double)
                iDiscountPercent = value
            End Set
        End Property
        ''' <summary>
        ''' SaveToCSV writes this value, rounded to two decimals, as the UnitPriceWithoutVAT column.
        ''' </summary>
        Public Property UnitPriceAfterDiscount() As Double
            Get
                Return iUnitPriceAfterDiscount
            End Get
            Set(value As Double)
                iUnitPriceAfterDiscount = value
            End Set
        End Property
        Public Property UnitPriceAfterDiscountWithVAT() As Double
            Get
                Return iUnitPriceAfterDiscountWithVAT
            End Get
            Set(value As Double)
                iUnitPriceAfterDiscountWithVAT = value
            End Set
        End Property
        ''' <summary>
        ''' Stored as a Double but exposed as a Decimal, so every get and set converts between the
        ''' two. A NaN or a value outside the Decimal range cannot be converted and raises
        ''' OverflowException, and Decimal precision limits what the getter returns.
        ''' </summary>
        Public Property TotalPriceAfterDiscount() As Decimal
            Get
                Return iTotalPriceAfterDiscount
            End Get
            Set(value As Decimal)
                iTotalPriceAfterDiscount = value
            End Set
        End Property
        Public Property TotalPriceAfterDiscountWithVAT() As Double
            Get
                Return iTotalPriceAfterDiscountWithVAT
            End Get
            Set(value As Double)
                iTotalPriceAfterDiscountWithVAT = value
            End Set
        End Property
        Public Property TotalPriceMC() As Double
            Get
                Return iTotalPriceMC
            End Get
            Set(value As Double)
                iTotalPriceMC = value
            End Set
        End Property
        Public Property Unit() As String
            Get
                Return iUnit
            End Get
            Set(value As String)
                iUnit = value
            End Set
        End Property
        Public Property Text() As String
            Get
                Return iText
            End Get
            Set(value As String)
                iText = value
            End Set
        End Property
        Public Property Status As String
            Get
                Return iStatus
            End Get
            Set(value As String)
                iStatus = value
            End Set
        End Property
        Public Property ItemType() As String
            Get
                Return iItemType
            End Get
            Set(value As String)
                iItemType = value
            End Set
        End Property
        ''' <summary>
        ''' VAT is stored as given; the VAT-inclusive prices are not computed from it.
        ''' </summary>
        Public Property VAT() As Double
            Get
                Return iVAT
            End Get
            Set(value As Double)
                iVAT = value
            End Set
        End Property
        Public Property OrderNumber_Internal() As String
            Get
                Return iOrderNumber_Internal
            End Get
            Set(value As String)
                iOrderNumber_Internal = value
            End Set
        End Property
        Public Property OrderNumber_Customer() As String
            Get
                Return iOrderNumber_Customer
            End Get
            Set(value As String)
                iOrderNumber_Customer = value
            End Set
        End Property


        ''' <summary>
        ''' Leaves all fields at their declared defaults: -1 IDs, empty strings and zero amounts.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Copies each argument into its field without checks. The Double passed for the total
        ''' after discount goes straight into its Double field, with no Decimal conversion.
        ''' </summary>
        Public Sub New(_ItemID As Int32, _ItemTypeID As Int32, _GroupID As Int32, _ProductID As Int32, _GroupKey As String, _ProductKey As String, _Mark As String, _Quantity As Double, _DiscountPercent As Double, _UnitPriceAfterDiscount As Double, _UnitPriceAfterDiscountWithVAT As Double, _TotalPriceAfterDiscount As Double, _TotalPriceAfterDiscountWithVAT As Double, _TotalPriceMC As Double, _Unit As String, _Text As String, _ItemType As String, _VAT As Double, _OrderNumber_Internal As String, _OrderNumber_Customer As String)
            MyBase.New()

            iItemID = _ItemID
            iItemTypeID = _ItemTypeID
            iGroupID = _GroupID
            iProductID = _ProductID
            iGroupKey = _GroupKey
            iProductKey = _ProductKey
            iMark = _Mark
            iQuantity = _Quantity
            iDiscountPercent = _DiscountPercent
            iUnitPriceAfterDiscount = _UnitPriceAfterDiscount
            iUnitPriceAfterDiscountWithVAT = _UnitPriceAfterDiscountWithVAT
            iTotalPriceAfterDiscount = _TotalPriceAfterDiscount
            iTotalPriceAfterDiscountWithVAT = _TotalPriceAfterDiscountWithVAT
            iTotalPriceMC = _TotalPriceMC
            iUnit = _Unit
            iText = _Text
            iItemType = _ItemType
            iVAT = _VAT
            iOrderNumber_Internal = _OrderNumber_Internal
            iOrderNumber_Customer = _OrderNumber_Customer

        End Sub

        ''' <summary>
        ''' Any string, including Nothing, is stored; GetInvoiceNo returns it unchanged.
        ''' </summary>
        Public Sub SetInvoiceNo(invoiceNo As String)
            Me.invoiceNo = invoiceNo
        End Sub

        Public Function GetInvoiceNo() As String
            Return invoiceNo
        End Function

    End Class


    ''' <summary>
    ''' One timestamped status entry of a shipping package. It has only the three-argument
    ''' constructor, so callers must supply all the values at once.
    ''' </summary>
    <Serializable()> _
    Public Class ShippingPackageStatus
        Public Property DT As Date
        Public Property Status As ShippingPackageStatusValue
        Public Property StatusName As String

        Public Sub New(dt As Date, status As ShippingPackageStatusValue, statusName As String)
            Me.DT = dt
            Me.Status = status
            Me.StatusName = statusName
        End Sub
    End Class


    ''' <summary>
    ''' Value and text pair, set together by the constructor and stored without any check.
    ''' </summary>
    <Serializable()> _
    Public Class ShippingPackageType
        Public Property Value As String
        Public Property Text As String

        Public Sub New(value As String, text As String)
            Me.Value = value
            Me.Text = text
        End Sub
    End Class


    ''' <summary>
    ''' Named value with a separate flag recording whether the value was actually supplied.
    ''' </summary>
    <Serializable()> _
    Public Class ShippingPackageItem
        Public Property Code As String = String.Empty
        Public Property Name As String = String.Empty
        ''' <summary>
        ''' Nothing assigned to a Decimal is 0, so Value alone cannot tell an explicit zero from the
        ''' default; ValueIsSet carries that difference.
        ''' </summary>
        Public Property Value As Decimal = Nothing
        Public Property ValueIsSet As Boolean = False

        Public Sub New(code As String, name As String, value As Decimal, valueIsSet As Boolean)
            Me.Code = code
            Me.Name = name
            Me.Value = value
            Me.ValueIsSet = valueIsSet
        End Sub
    End Class


    ''' <summary>
    ''' Named List of ShippingPackageItem; it adds no members, so it behaves exactly like the base
    ''' list.
    ''' </summary>
    <Serializable()> _
    Public Class ShippingPackageItemList
        Inherits List(Of ShippingPackageItem)

    End Class

    ''' <summary>
    ''' Tracking record for one package. CurrentStatus and CurrentStatusName are separate from
    ''' AllStates, and the class does not keep them in step.
    ''' </summary>
    <Serializable()> _
    Public Class ShippingPackage
        Public Property PackageID As String
        Public Property DT As Date
        Public Property CurrentStatus As ShippingPackageStatusValue
        Public Property CurrentStatusName As String
        Public Property Sender As String
        Public Property Recipient As String
        Public Property CurrentCarrierName As String
        Public Property Notes As String
        ''' <summary>
        ''' Starts as an empty list for each instance and is never filled by the constructor;
        ''' callers add status entries to it.
        ''' </summary>
        Public Property AllStates As List(Of ShippingPackageStatus) = New List(Of ShippingPackageStatus)

        ''' <summary>
        ''' Sets the scalar fields only; AllStates stays empty until a caller adds to it.
        ''' </summary>
        Public Sub New(packageID As String, dt As Date, currentStatus As ShippingPackageStatusValue, currentStatusName As String, sender As String, recipient As String, currentCarrierName As String, notes As String)
            Me.PackageID = packageID
            Me.DT = dt
            Me.CurrentStatus = currentStatus
            Me.CurrentStatusName = currentStatusName
            Me.Sender = sender
            Me.Recipient = recipient
            Me.CurrentCarrierName = currentCarrierName
            Me.Notes = notes
        End Sub

    End Class


    ''' <summary>
    ''' Plain List of packages; the order is insertion order and duplicates are allowed.
    ''' </summary>
    <Serializable()> _
    Public Class ShippingPackageList
        Inherits List(Of ShippingPackage)

    End Class

    ''' <summary>
    ''' SortedList of packages keyed by string, so entries come back in key order, and Add with an
    ''' existing key raises ArgumentException.
    ''' </summary>
    <Serializable()> _
    Public Class ShippingPackageList2
        Inherits SortedList(Of String, ShippingPackage)
    End Class

End Namespace
