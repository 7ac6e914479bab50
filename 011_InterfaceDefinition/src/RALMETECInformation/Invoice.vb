' Holds one document as a serializable data object: its header with the distributor, customer and
' delivery addresses, its dates, currencies, totals and payment details, plus a sorted list of its
' line items. Callers fill the header through one of three constructors and then set single fields
' through properties or get/set methods. Items are added by working directly on the list that the
' Items property returns, because the class has no add method of its own. SaveToCSV and SaveToCSV2
' later walk that same list in key order and write the non-999 items as semicolon-separated text.
Imports Microsoft.VisualBasic

Namespace RALMETECInformation
    ''' <summary>
    ''' With Serializable, every instance field except iKurz is part of the serialized state, and
    ''' that includes the item list and the fields that no constructor sets. Each constructor
    ''' replaces the field-initialized list with a new empty one, so every new instance starts with
    ''' no items.
    ''' </summary>
    <Serializable()> _
    Public Class Invoice
        ' Polozky dokladu
        Private iList As SortedList(Of String, InvoiceItem) = New SortedList(Of String, InvoiceItem)()
        ' ID dokladu
        Private iInvoiceID As Long = -1
        ' ID typu dokladu
        Private iDocTypeID As Integer = -1

        ' Cislo dokladu
        Private iNumber As String = ""

        ' Nazev distributora
        Private iDistributorName As String = ""
        ' Adresa distributora radek 1
        Private iDistributorAddress1 As String = ""
        ' Adresa distributora radek 2
        Private iDistributorAddress2 As String = ""
        ' Adresa distributora radek 3
        Private iDistributorAddress3 As String = ""
        ' Adresa distributora radek 4
        Private iDistributorAddress4 As String = ""
        ' Ruzne identifikacni cisla, klice, atd.
        Private iDistributorRegNo1 As String = ""  ' IČO
        ''' <summary>
        ''' The tax and bank fields from here down are set only by the first constructor; the
        ''' shorter constructors leave them as empty strings.
        ''' </summary>
        Private iDistributorRegNo2 As String = ""  ' DIČ
        Private iDistributorVATNo As String = ""   ' IČ DPH
        Private iDistributorBankName As String = ""   ' Banka
        Private iDistributorBankAccount As String = ""   ' Účet

        ' Nazev prijemce (kupujiciho)a jeho adresa
        Private iCustomerRegNo1 As String = ""  ' IČO
        ''' <summary>
        ''' The customer identifiers and address lines are set only by the first constructor. The
        ''' two shorter constructors fill just iCustomerName, from their RecipientName argument.
        ''' </summary>
        Private iCustomerRegNo2 As String = ""  ' DIČ
        Private iCustomerVATNo As String = ""   ' IČ DPH
        Private iCustomerName As String = ""    ' Nazev adresata
        ''' <summary>
        ''' -1 is the starting value and is kept by both shorter constructors, so read -1 as "not
        ''' set" rather than as a real code.
        ''' </summary>
        Private iCustomerID_Internal As Integer = -1   ' Kod adresata v ramci dane instalace RALMETEC
        Private iCustomerAddress1 As String = "" ' Adresa kupujiciho radek 1
        Private iCustomerAddress2 As String = "" ' Adresa kupujiciho radek 2
        Private iCustomerAddress3 As String = "" ' Adresa kupujiciho radek 3
        Private iCustomerAddress4 As String = "" ' Adresa kupujiciho radek 4
        ' Nazev doručovatele a jeho adresa
        Private iDeliveryName As String = ""    ' Nazev doručovatele
        ''' <summary>
        ''' Like the customer code, this stays -1 unless the first constructor or the
        ''' DeliveryID_Internal setter assigns it.
        ''' </summary>
        Private iDeliveryID_Internal As Integer = -1   ' Kod doručovatele v ramci dane instalace RALMETEC
        Private iDeliveryAddress1 As String = "" ' Adresa doručovatele radek 1
        Private iDeliveryAddress2 As String = "" ' Adresa doručovatele radek 2
        Private iDeliveryAddress3 As String = "" ' Adresa doručovatele radek 3
        Private iDeliveryAddress4 As String = "" ' Adresa doručovatele radek 4

        ' Datum vystaveni dokladu
        Private iDateCreated As Date = Nothing
        ' Datum splatnosti dokladu
        Private iDatePayment As Date = Nothing
        ' Datum uskutecneni zdanitelneho plneni
        Private iDateUZP As Date = Nothing
        ' Defaultni mena
        Private iCurrencyDefault As String = ""
        ' Mena platby
        Private iCurrencyOfPayment As String = ""

        ' Typ dokladu (navazeny na hlavni tabulku v RALMETEC systemu)
        Private iInvoiceType As String = ""
        ' ID zpusobu platby
        Private iPaymentTypeID As Integer = -1
        ' Zpusob platby
        Private iPaymentType As String = ""
        ' Druh dopravy
        Private iTransportType As String = ""

        ' Cena bez DPH
        Private iValue As Double = 0
        ' Cena vcetne DPH
        Private iValueWithVAT As Double = 0
        ' Cena uhrazena na takto fakture
        Private iValueWithVAT_Payed As Double = 0
        ' Zbyva zaplatit
        Private iValueWithVAT_ToPay As Double = 0
        ''' <summary>
        ''' The symbol, warehouse and centre fields from here to iStredisko are filled only by the
        ''' first constructor. The other constructors leave them as "" or -1.
        ''' </summary>
        Private iVariabilniSymbol As String = ""
        Private iKonstantniSymbol As String = ""
        Private iIDStredisko As Integer = -1
        Private iSklad As String = ""
        ''' <summary>
        ''' The ID and name pairs (iIDSklad with iSklad, iIDStredisko with iStredisko) are stored
        ''' independently, and nothing checks that they match.
        ''' </summary>
        Private iIDSklad As Integer = -1
        Private iStredisko As String = ""

        ''' <summary>
        ''' Only the third constructor writes this field, and the DateFromTo property is read-only,
        ''' so it stays "" for instances made any other way.
        ''' </summary>
        Private iDateFromTo As String = ""
        ''' <summary>
        ''' This is the optional last argument of the first constructor and defaults to "". The
        ''' other constructors never touch it, so there it can only be set through the
        ''' InvoiceTypeShortage property.
        ''' </summary>
        Private iInvoiceTypeShortage As String = ""

        ''' <summary>
        ''' Every one of the three constructors sets this field, but no property exposes it, so
        ''' after construction it cannot be read from outside.
        ''' </summary>
        Private iDruh As String = ""
        ''' <summary>
        ''' Every constructor sets this field, and it can be read or changed later through the
        ''' Closed property.
        ''' </summary>
        Private iClosed As Boolean = False

        ''' <summary>
        ''' Set only by the first constructor; otherwise it stays "" until someone assigns the
        ''' OriginalUrl property.
        ''' </summary>
        Private iOriginalUrl As String = ""

        ''' <summary>
        ''' Written by setNumberOfProducts and read back by getNumberOfGroupedProducts, which
        ''' converts the stored value to Integer on each read. No constructor sets it.
        ''' </summary>
        Private numberOfGroupedProducts As String = 0
        ''' <summary>
        ''' No constructor touches this flag. It starts as False and changes only through
        ''' setInvoiceConfirmed.
        ''' </summary>
        Private invoiceConfirmed As Boolean = False

        ''' <summary>
        ''' No constructor sets this field or rowColor below; both keep -1 until their set methods
        ''' are called.
        ''' </summary>
        Private replID As Long = -1
        Private rowColor As Integer = -1

        ''' <summary>
        ''' Full constructor: copies each argument into the field with the matching name, one to
        ''' one, with no validation or conversion. Fields outside its parameter list keep their
        ''' declared defaults: iDateFromTo stays "", replID and rowColor stay -1, invoiceConfirmed
        ''' stays False, and VazanyDokladCislo stays Nothing. It then replaces iList with a new
        ''' empty SortedList.
        ''' </summary>
        Public Sub New(ByVal _InvoiceID As Long, ByVal _DocTypeID As Integer, ByVal _Number As String, ByVal _DistributorName As String, ByVal _DistributorAddress1 As String, ByVal _DistributorAddress2 As String, ByVal _DistributorAddress3 As String, ByVal _DistributorAddress4 As String, ByVal _DistributorRegNo1 As String, ByVal _DistributorRegNo2 As String, ByVal _DistributorVATNo As String, ByVal _DistributorBankName As String, ByVal _DistributorBankAccount As String, ByVal _CustomerRegNo1 As String, ByVal _CustomerRegNo2 As String, ByVal _CustomerVATNo As String, ByVal _CustomerName As String, ByVal _CustomerID_Internal As Integer, ByVal _CustomerAddress1 As String, ByVal _CustomerAddress2 As String, ByVal _CustomerAddress3 As String, ByVal _CustomerAddress4 As String, ByVal _DeliveryName As String, ByVal _DeliveryID_Internal As Integer, ByVal _DeliveryAddress1 As String, ByVal _DeliveryAddress2 As String, ByVal _DeliveryAddress3 As String, ByVal _DeliveryAddress4 As String, ByVal _DateCreated As Date, ByVal _DatePayment As Date, ByVal _DateUZP As Date, ByVal _CurrencyDefault As String, ByVal _CurrencyOfPayment As String, ByVal _InvoiceType As String, ByVal _PaymentTypeID As Integer, ByVal _PaymentType As String, ByVal _TransportType As String, ByVal _Value As Double, ByVal _ValueWithVAT As Double, ByVal _ValueWithVAT_Payed As Double, ByVal _ValueWithVAT_ToPay As Double, ByVal _Druh As String, ByVal _Closed As Boolean, ByVal _OriginalUrl As String, ByVal _VariabilniSymbol As String, ByVal _KonstantniSymbol As String, ByVal _IDSklad As Integer, ByVal _Sklad As String, ByVal _IDStredisko As Integer, ByVal _Stredisko As String, Optional ByVal _InvoiceTypeShortage As String = "")
            ' Vypln udaje dokladu
            iInvoiceID = _InvoiceID
            iDocTypeID = _DocTypeID
            iNumber = _Number
            iDistributorName = _DistributorName
            iDistributorAddress1 = _DistributorAddress1
            iDistributorAddress2 = _DistributorAddress2
            iDistributorAddress3 = _DistributorAddress3
            iDistributorAddress4 = _DistributorAddress4
            iDistributorRegNo1 = _DistributorRegNo1
            iDistributorRegNo2 = _DistributorRegNo2
            iDistributorVATNo = _DistributorVATNo
            iDistributorBankName = _DistributorBankName
            iDistributorBankAccount = _DistributorBankAccount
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
            iDatePayment = _DatePayment
            iDateUZP = _DateUZP
            iCurrencyDefault = _CurrencyDefault
            iCurrencyOfPayment = _CurrencyOfPayment
            iInvoiceType = _InvoiceType
            iPaymentTypeID = _PaymentTypeID
            iPaymentType = _PaymentType
            iTransportType = _TransportType
            iValue = _Value
            iValueWithVAT = _ValueWithVAT
            iValueWithVAT_Payed = _ValueWithVAT_Payed
            iValueWithVAT_ToPay = _ValueWithVAT_ToPay
            iDruh = _Druh
            iClosed = _Closed
            iOriginalUrl = _OriginalUrl
            iVariabilniSymbol = _VariabilniSymbol
            iKonstantniSymbol = _KonstantniSymbol
            iIDSklad = _IDSklad
            iSklad = _Sklad
            iIDStredisko = _IDStredisko
            iStredisko = _Stredisko
            iInvoiceTypeShortage = _InvoiceTypeShortage


            ' Vytvor vnitrni kolekci
            iList = New SortedList(Of String, InvoiceItem)()
        End Sub

        ''' <summary>
        ''' Short constructor: fills the header fields needed to list or summarize a document.
        ''' Distributor data, customer identifiers and addresses, delivery data, symbols and
        ''' warehouse or centre fields keep their defaults of "" or -1. It ends by creating an empty
        ''' item list.
        ''' </summary>
        Public Sub New(ByVal ID As Long, _
                       ByVal Druh As String, _
                       ByVal IDTyp As Int32, _
                       ByVal Number As String, _
                       ByVal DateCreated As DateTime, _
                       ByVal DatePayment As DateTime, _
                       ByVal DateUZP As DateTime, _
                       ByVal InvoiceType As String, _
                       ByVal TransportType As String, _
                       ByVal RecipientName As String, _
                       ByVal Value As Double, _
                       ByVal ValueIncTax As Double, _
                       ByVal ValueIncTax_Payed As Double, _
                       ByVal ValueIncTax_ToPay As Double, _
                       ByVal Closed As Boolean, _
                       ByVal CurrencyDefault As String, _
                       ByVal CurrencyOfPayment As String, _
                       ByVal PaymentTypeID As Integer, _
                       ByVal PaymentType As String)
            ' Going through the InvoiceID and DocTypeID properties has the same effect as writing
            ' the fields, because those setters only store the value.
            InvoiceID = ID
            iDruh = Druh
            DocTypeID = IDTyp
            iNumber = Number
            iDateCreated = DateCreated
            iDatePayment = DatePayment
            iDateUZP = DateUZP
            iInvoiceType = InvoiceType
            iTransportType = TransportType
            ' The recipient name lands in iCustomerName, so CustomerName returns it later, even
            ' though every other customer field stays empty.
            iCustomerName = RecipientName
            iValue = Value
            iValueWithVAT = ValueIncTax
            iValueWithVAT_Payed = ValueIncTax_Payed
            iValueWithVAT_ToPay = ValueIncTax_ToPay
            iClosed = Closed
            iCurrencyDefault = CurrencyDefault
            iCurrencyOfPayment = CurrencyOfPayment
            iPaymentTypeID = PaymentTypeID
            ' Nothing in this constructor sets iInvoiceTypeShortage, so it keeps "" unless the
            ' property is assigned afterwards.
            iPaymentType = PaymentType
            ' Vytvor vnitrni kolekci
            iList = New SortedList(Of String, InvoiceItem)()
        End Sub


        ''' <summary>
        ''' Same assignments as the short constructor, plus DateFromTo. Because the DateFromTo
        ''' property is read-only, this constructor is the only way to give that field a value.
        ''' </summary>
        Public Sub New(ByVal ID As Long, _
                       ByVal Druh As String, _
                       ByVal IDTyp As Int32, _
                       ByVal Number As String, _
                       ByVal DateCreated As DateTime, _
                       ByVal DatePayment As DateTime, _
                       ByVal DateUZP As DateTime, _
                       ByVal InvoiceType As String, _
                       ByVal TransportType As String, _
                       ByVal RecipientName As String, _
                       ByVal Value As Double, _
                       ByVal ValueIncTax As Double, _
                       ByVal ValueIncTax_Payed As Double, _
                       ByVal ValueIncTax_ToPay As Double, _
                       ByVal Closed As Boolean, _
                       ByVal CurrencyDefault As String, _
                       ByVal CurrencyOfPayment As String, _
                       ByVal PaymentTypeID As Integer, _
                       ByVal PaymentType As String, _
                       ByVal DateFromTo As String)
            InvoiceID = ID
            iDruh = Druh
            DocTypeID = IDTyp
            iNumber = Number
            iDateCreated = DateCreated
            iDatePayment = DatePayment
            iDateUZP = DateUZP
            iInvoiceType = InvoiceType
            iTransportType = TransportType
            iCustomerName = RecipientName
            iValue = Value
            iValueWithVAT = ValueIncTax
            iValueWithVAT_Payed = ValueIncTax_Payed
            iValueWithVAT_ToPay = ValueIncTax_ToPay
            iClosed = Closed
            iCurrencyDefault = CurrencyDefault
            iCurrencyOfPayment = CurrencyOfPayment
            iPaymentTypeID = PaymentTypeID
            iPaymentType = PaymentType
            ' Stored as given. No parsing or format check is done on the string.
            iDateFromTo = DateFromTo
            ' Vytvor vnitrni kolekci
            iList = New SortedList(Of String, InvoiceItem)()
        End Sub

        ''' <summary>
        ''' Returns the value last passed to setRowColor, or -1 if it was never called.
        ''' </summary>
        Public Function getRowColor() As Integer
            Return rowColor
        End Function

        ''' <summary>
        ''' Stores the value as given; no range check is made.
        ''' </summary>
        Public Sub setRowColor(ByVal value As Integer)
            Me.rowColor = value
        End Sub

        ''' <summary>
        ''' Returns the value from setReplID, or -1 if that method was never called.
        ''' </summary>
        Public Function getReplID() As Long
            Return replID
        End Function
        ''' <summary>
        ''' Overwrites any earlier value; nothing else in the class reads or changes replID.
        ''' </summary>
        Public Sub setReplID(ByVal value As Long)
            replID = value
        End Sub

        ''' <summary>
        ''' Returns False until setInvoiceConfirmed has been called with True.
        ''' </summary>
        Public Function getInvoiceConfirmed() As Boolean
            Return invoiceConfirmed
        End Function

        ''' <summary>
        ''' This is the only writer of invoiceConfirmed; no constructor or property touches it.
        ''' </summary>
        Public Sub setInvoiceConfirmed(ByVal value As Boolean)
            invoiceConfirmed = value
        End Sub

        ''' <summary>
        ''' Reads the field that setNumberOfProducts writes, converted to Integer. It returns 0 when
        ''' the setter was never called.
        ''' </summary>
        Public Function getNumberOfGroupedProducts() As Integer
            Return CType(numberOfGroupedProducts, Integer)
        End Function

        ''' <summary>
        ''' Stores an Integer into the String field, and the matching get method converts it back.
        ''' </summary>
        Public Sub setNumberOfProducts(ByVal value As Integer)
            numberOfGroupedProducts = value
        End Sub


        ' ID dokladu
        Public Property InvoiceID() As Long
            Get
                ' Holds -1 from the field initializer unless a constructor or this setter assigns
                ' it.
                Return iInvoiceID
            End Get
            Set(ByVal value As Long)
                iInvoiceID = value
            End Set
        End Property

        ''' <summary>
        ''' ReadOnly only stops the reference from being replaced. Callers add, remove and look up
        ''' items directly on the returned list, and that same object is serialized, counted by
        ''' Count and written out by the CSV methods. SortedList.Add throws on a duplicate or
        ''' Nothing key, and items are kept ordered by their string key.
        ''' </summary>
        Public ReadOnly Property Items() As SortedList(Of String, InvoiceItem)
            Get
                Return iList
            End Get
        End Property

        ' ID typu dokladu
        Public Property DocTypeID() As Integer
            Get
                ' Starts at -1; all three constructors overwrite it.
                Return iDocTypeID
            End Get
            Set(ByVal value As Integer)
                iDocTypeID = value
            End Set
        End Property
        ' Cislo dokladu
        Public Property Number() As String
            Get
                ' Set by all three constructors; starts as "" before that.
                Return iNumber
            End Get
            Set(ByVal value As String)
                iNumber = value
            End Set
        End Property

        ' Nazev distributora
        Public Property DistributorName() As String
            Get
                ' Filled only by the first constructor; the shorter constructors leave it "".
                Return iDistributorName
            End Get
            Set(ByVal value As String)
                iDistributorName = value
            End Set
        End Property
        ' Adresa distributora radek 1
        Public Property DistributorAddress1() As String
            Get
                Return iDistributorAddress1
            End Get
            Set(ByVal value As String)
                iDistributorAddress1 = value
            End Set
        End Property
        ' Adresa distributora radek 2
        Public Property DistributorAddress2() As String
            Get
                Return iDistributorAddress2
            End Get
            Set(ByVal value As String)
                iDistributorAddress2 = value
            End Set
        End Property
        ' Adresa distributora radek 3
        Public Property DistributorAddress3() As String
            Get
                Return iDistributorAddress3
            End Get
            Set(ByVal value As String)
                iDistributorAddress3 = value
            End Set
        End Property
        ' Adresa distributora radek 4
        Public Property DistributorAddress4() As String
            Get
                Return iDistributorAddress4
            End Get
            Set(ByVal value As String)
                iDistributorAddress4 = value
            End Set
        End Property
        ' Ruzne identifikacni cisla, klice, atd.
        Public Property DistributorRegNo1() As String
            Get
                ' The meaning of each number is given by the field comments above; here the value
                ' is only stored and returned.
                Return iDistributorRegNo1
            End Get
            Set(ByVal value As String)
                iDistributorRegNo1 = value
            End Set
        End Property
        Public Property DistributorRegNo2() As String
            Get
                Return iDistributorRegNo2
            End Get
            Set(ByVal value As String)
                iDistributorRegNo2 = value
            End Set
        End Property
        Public Property DistributorVATNo() As String
            Get
                Return iDistributorVATNo
            End Get
            Set(ByVal value As String)
                iDistributorVATNo = value
            End Set
        End Property
        Public Property DistributorBankName() As String
            Get
                Return iDistributorBankName
            End Get
            Set(ByVal value As String)
                iDistributorBankName = value
            End Set
        End Property
        Public Property DistributorBankAccount() As String
            Get
                Return iDistributorBankAccount
            End Get
            Set(ByVal value As String)
                iDistributorBankAccount = value
            End Set
        End Property

        ' Nazev prijemce (kupujiciho)
        Public Property CustomerRegNo1() As String
            Get
                ' This and the customer properties below return "" or -1 when the instance came
                ' from either shorter constructor, except CustomerName.
                Return iCustomerRegNo1
            End Get
            Set(ByVal value As String)
                iCustomerRegNo1 = value
            End Set
        End Property
        Public Property CustomerRegNo2() As String
            Get
                Return iCustomerRegNo2
            End Get
            Set(ByVal value As String)
                iCustomerRegNo2 = value
            End Set
        End Property
        Public Property CustomerVATNo() As String
            Get
                Return iCustomerVATNo
            End Get
            Set(ByVal value As String)
                iCustomerVATNo = value
            End Set
        End Property
        Public Property CustomerName() As String
            Get
                ' This is the one customer field that every constructor fills: from _CustomerName
                ' in the full one and from RecipientName in the others.
                Return iCustomerName
            End Get
            Set(ByVal value As String)
                iCustomerName = value
            End Set
        End Property
        Public Property CustomerID_Internal() As Integer
            Get
                Return iCustomerID_Internal
            End Get
            Set(ByVal value As Integer)
                iCustomerID_Internal = value
            End Set
        End Property
        Public Property CustomerAddress1() As String
            Get
                Return iCustomerAddress1
            End Get
            Set(ByVal value As String)
                iCustomerAddress1 = value
            End Set
        End Property
        Public Property CustomerAddress2() As String
            Get
                Return iCustomerAddress2
            End Get
            Set(ByVal value As String)
                iCustomerAddress2 = value
            End Set
        End Property
        Public Property CustomerAddress3() As String
            Get
                Return iCustomerAddress3
            End Get
            Set(ByVal value As String)
                iCustomerAddress3 = value
            End Set
        End Property
        Public Property CustomerAddress4() As String
            Get
                Return iCustomerAddress4
            End Get
            Set(ByVal value As String)
                iCustomerAddress4 = value
            End Set
        End Property

        ' Nazev doručovatele a jeho adresa
        Public Property DeliveryName() As String
            Get
                ' Filled only by the first constructor; otherwise it stays "" until this setter is
                ' used.
                Return iDeliveryName
            End Get
            Set(ByVal value As String)
                iDeliveryName = value
            End Set
        End Property
        Public Property DeliveryID_Internal() As Integer
            Get
                Return iDeliveryID_Internal
            End Get
            Set(ByVal value As Integer)
                iDeliveryID_Internal = value
            End Set
        End Property
        Public Property DeliveryAddress1() As String
            Get
                Return iDeliveryAddress1
            End Get
            Set(ByVal value As String)
                iDeliveryAddress1 = value
            End Set
        End Property
        Public Property DeliveryAddress2() As String
            Get
                Return iDeliveryAddress2
            End Get
            Set(ByVal value As String)
                iDeliveryAddress2 = value
            End Set
        End Property
        Public Property DeliveryAddress3() As String
            Get
                Return iDeliveryAddress3
            End Get
            Set(ByVal value As String)
                iDeliveryAddress3 = value
            End Set
        End Property
        Public Property DeliveryAddress4() As String
            Get
                Return iDeliveryAddress4
            End Get
            Set(ByVal value As String)
                iDeliveryAddress4 = value
            End Set
        End Property

        ' Datum vystaveni dokladu
        Public Property DateCreated() As Date
            Get
                ' Assigning to the property's own name sets the getter's return value in Visual
                ' Basic, so this returns iDateCreated just as a Return would. The field starts as
                ' Nothing, which for Date is the minimum Date value rather than a null.
                DateCreated = iDateCreated
            End Get
            Set(ByVal value As Date)
                iDateCreated = value
            End Set
        End Property

        ' Datum splatnosti dokladu
        Public Property DatePayment() As Date
            Get
                ' Like the other dates, it is the minimum Date value until a constructor or the
                ' setter assigns it.
                Return iDatePayment
            End Get
            Set(ByVal value As Date)
                iDatePayment = value
            End Set
        End Property

        ' Datum uskutecneni zdanitelneho plneni
        Public Property DateUZP() As Date
            Get
                Return iDateUZP
            End Get
            Set(ByVal value As Date)
                iDateUZP = value
            End Set
        End Property

        ' Defaultni mena
        Public Property CurrencyDefault() As String
            Get
                ' Stored as free text; nothing here checks it against CurrencyOfPayment or any
                ' list of currencies.
                Return iCurrencyDefault
            End Get
            Set(ByVal value As String)
                iCurrencyDefault = value
            End Set
        End Property
        ' Mena platby
        Public Property CurrencyOfPayment() As String
            Get
                Return iCurrencyOfPayment
            End Get
            Set(ByVal value As String)
                iCurrencyOfPayment = value
            End Set
        End Property

        ' Typ dokladu navazany na hlavni tabulku v RALMETEC systemu
        Public Property InvoiceType() As String
            Get
                ' Set by all three constructors.
                Return iInvoiceType
            End Get
            Set(ByVal value As String)
                iInvoiceType = value
            End Set
        End Property
        Public Property InvoiceTypeShortage() As String
            Get
                ' Returns "" unless the optional constructor argument or this setter supplied a
                ' value.
                Return iInvoiceTypeShortage
            End Get
            Set(ByVal value As String)
                iInvoiceTypeShortage = value
            End Set
        End Property
        ' ID způsobu platby
        Public Property PaymentTypeID() As Integer
            Get
                ' Set by all three constructors; -1 is only the field's starting value.
                Return iPaymentTypeID
            End Get
            Set(ByVal value As Integer)
                iPaymentTypeID = value
            End Set
        End Property
        ' Zpusob platby
        Public Property PaymentType() As String
            Get
                Return iPaymentType
            End Get
            Set(ByVal value As String)
                iPaymentType = value
            End Set
        End Property
        ' Druh dopravy
        Public Property TransportType() As String
            Get
                Return iTransportType
            End Get
            Set(ByVal value As String)
                iTransportType = value
            End Set
        End Property

        ' Cena bez DPH
        Public Property Value() As Double
            Get
                ' The four amounts are stored independently. Setting one does not recompute the
                ' others, so callers must keep totals, paid and remaining amounts consistent
                ' themselves.
                Return iValue
            End Get
            Set(ByVal value As Double)
                iValue = value
            End Set
        End Property
        ' Cena vcetne DPH
        Public Property ValueWithVAT() As Double
            Get
                Return iValueWithVAT
            End Get
            Set(ByVal value As Double)
                iValueWithVAT = value
            End Set
        End Property
        ' Cena uhrazena na takto fakture
        Public Property ValueWithVAT_Payed() As Double
            Get
                ' For example, raising this to 100 leaves ValueWithVAT_ToPay unchanged until it is
                ' set separately.
                Return iValueWithVAT_Payed
            End Get
            Set(ByVal value As Double)
                iValueWithVAT_Payed = value
            End Set
        End Property
        ' Zbyva zaplatit
        Public Property ValueWithVAT_ToPay() As Double
            Get
                Return iValueWithVAT_ToPay
            End Get
            Set(ByVal value As Double)
                iValueWithVAT_ToPay = value
            End Set
        End Property

        Public Property Closed() As Boolean
            Get
                ' Set by every constructor. Nothing else in the class reads it; in particular, the
                ' CSV export ignores it.
                Return iClosed
            End Get
            Set(ByVal value As Boolean)
                iClosed = value
            End Set
        End Property

        Public Property OriginalUrl() As String
            Get
                ' Filled only by the first constructor or through this setter.
                Return iOriginalUrl
            End Get
            Set(ByVal value As String)
                iOriginalUrl = value
            End Set
        End Property

        ' Variabilní symbol.
        Public Property VariabilniSymbol() As String
            Get
                Return iVariabilniSymbol
            End Get
            Set
                ' A Set block without a parameter list gets an implicit parameter named value of
                ' the property's type.
                iVariabilniSymbol = value
            End Set
        End Property

        ' Konstantní symbol.
        Public Property KonstantniSymbol() As String
            Get
                Return iKonstantniSymbol
            End Get
            Set
                iKonstantniSymbol = value
            End Set
        End Property

        Public Property IDSklad() As Integer
            Get
                ' Stays -1 for instances from either shorter constructor unless assigned here.
                Return iIDSklad
            End Get
            Set
                iIDSklad = value
            End Set
        End Property

        Public Property Sklad() As String
            Get
                ' Paired by name with IDSklad, but the two are set independently and never checked
                ' against each other.
                Return iSklad
            End Get
            Set
                iSklad = value
            End Set
        End Property

        Public Property IDStredisko() As Integer
            Get
                ' Stays -1 unless the first constructor or this setter assigns it.
                Return iIDStredisko
            End Get
            Set
                iIDStredisko = value
            End Set
        End Property

        Public Property Stredisko() As String
            Get
                ' Paired by name with IDStredisko, and likewise not kept in sync with it.
                Return iStredisko
            End Get
            Set
                iStredisko = value
            End Set
        End Property

        Public ReadOnly Property Count()
            Get
                ' Counts every entry in the item list, including items with ItemTypeID 999 that
                ' the CSV methods skip, so it can be larger than the number of exported rows.
                Return iList.Count
            End Get
        End Property

        ' Datum od..do
        Public ReadOnly Property DateFromTo() As String
            Get
                ' Returns "" unless the third constructor was used.
                Return iDateFromTo
            End Get
        End Property

        ''' <summary>
        ''' Auto-implemented property. No constructor sets it, so it reads Nothing until assigned.
        ''' </summary>
        Public Property VazanyDokladCislo As String

        Public Sub setKurz(ByVal Kurz As Double)
            ' Only this method writes iKurz; getKurz returns 0 until it has been called.
            iKurz = Kurz
        End Sub

        Public Function getKurz() As Double
            ' Returns the last value passed to setKurz. After deserialization it returns 0 again,
            ' because the field is excluded from serialization.
            Return iKurz
        End Function

        ''' <summary>
        ''' NonSerialized leaves this value out of the serialized form, so a deserialized copy has
        ''' the Double default of 0 until setKurz is called again.
        ''' </summary>
        <NonSerialized()>
        Private iKurz As Double = 0

        ''' <summary>
        ''' Builds CSV text in memory: a header line, then one line per item, in the SortedList key
        ''' order of Items. Each line holds the group key, mark, quantity and the unit price after
        ''' discount rounded to two decimals, separated by semicolons. Nothing is written to disk;
        ''' the caller gets the whole text as a string.
        ''' </summary>
        Public Function SaveToCSV() As String
            Try
                Dim sb As New System.Text.StringBuilder()
                ' The header names four columns, matching the four placeholders in the row format
                ' below.
                sb.AppendLine("Code;Mark;Quantity;UnitPriceWithoutVAT")
                ' Values come out sorted by the list's string keys, not in the order the items
                ' were added.
                For Each it As InterfaceDefinition.RALMETECInformation.InvoiceItem In Me.Items.Values
                    ' Items with ItemTypeID 999 produce no row at all, so an empty list or one
                    ' holding only such items yields just the header line.
                    If (it.ItemTypeID = 999) Then
                        ' end of the doc - doesn't matter.
                    Else
                        ' Math.Round with two digits uses round-half-to-even by default, so 2.125
                        ' becomes 2.12. String.Format uses the current culture, so under a culture
                        ' with a decimal comma the price is written as "2,12". Field values are
                        ' not quoted or escaped, so a semicolon inside GroupKey or Mark would add
                        ' an extra column.
                        sb.AppendLine(String.Format("{0};{1};{2};{3}", it.GroupKey, it.Mark, it.Quantity, Math.Round(it.UnitPriceAfterDiscount, 2)))
                    End If
                Next
                ' AppendLine also ends the last row with a line break, so the text always ends
                ' with a newline.
                Return sb.ToString()
            Catch ex As Exception
                ' Any exception from building the text goes on to the caller; no partial text is
                ' returned.
                Throw ex
            End Try
        End Function


        ''' <summary>
        ''' Same export as SaveToCSV, with an extra Name column holding the item text between Mark
        ''' and Quantity. Rounding, culture and key order behave exactly the same.
        ''' </summary>
        Public Function SaveToCSV2() As String
            Try
                Dim sb As New System.Text.StringBuilder()
                ' Five column names here must stay in step with the five placeholders in the row
                ' format below.
                sb.AppendLine("Code;Mark;Name;Quantity;UnitPriceWithoutVAT")
                For Each it As InterfaceDefinition.RALMETECInformation.InvoiceItem In Me.Items.Values
                    ' Items of type 999 are skipped here in the same way as in SaveToCSV.
                    If (it.ItemTypeID = 999) Then
                        ' end of the doc - doesn't matter.
                    Else
                        ' Shoda: Code = GroupKey; Name = Text.
                        sb.AppendLine(String.Format("{0};{1};{2};{3};{4}", it.GroupKey, it.Mark, Replace(it.Text, ";", ","), it.Quantity, Math.Round(it.UnitPriceAfterDiscount, 2)))
                    End If
                Next
                ' For a list with no exportable items, the result is only the header line plus a
                ' newline.
                Return sb.ToString()
            Catch ex As Exception
                ' As in SaveToCSV, any failure reaches the caller and no partial text is returned.
                Throw ex
            End Try
        End Function

    End Class
End Namespace
