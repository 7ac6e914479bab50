' Holds one invoice line as a plain serializable record. It carries identifiers, catalogue keys,
' quantity, prices before and after VAT, stock document references and order numbers. Each value
' sits in a private field behind a read-write property, and no property checks or changes what it
' is given. An object is filled either through the parameterless constructor and then the setters,
' or in one step through the full constructor. No member computes one value from another, so
' whoever fills the object must keep its prices consistent.
Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports System.Web.Services


Namespace RALMETECInformation


#Region "Invoice items"


    ''' <summary>
    ''' The Serializable attribute marks the type for binary serialization, which writes the private
    ''' fields directly. Any field added here is therefore included in that serialized form.
    ''' </summary>
    <Serializable()> _
Public Class InvoiceItem

#Region "Fields & properties"

    ''' <summary>
    ''' The integer identifiers start at -1 in both constructors, so -1 means no identifier was
    ''' assigned, as distinct from a real value of 0.
    ''' </summary>
    Private iItemID As Integer
    Private iItemTypeID As Integer
    Private iGroupID As Integer
    Private iProductID As Integer
    ''' <summary>
    ''' String fields start as empty strings, so after the parameterless constructor callers can use
    ''' them without a null check. The setters and the full constructor store whatever they are
    ''' given, Nothing included.
    ''' </summary>
    Private iGroupKey As String
    Private iProductKey As String
    Private iMark As String
    ''' <summary>
    ''' Quantity and the price fields are Double, so sums and products of them can pick up binary
    ''' rounding error. Compare or round them with care rather than testing exact equality.
    ''' </summary>
    Private iQuantity As Double
    Private iDiscountPercent As Double
    ''' <summary>
    ''' The unit and total prices are stored separately and never recalculated. For example,
    ''' changing Quantity from 2 to 3 leaves TotalPriceAfterDiscount at whatever value it was last
    ''' given.
    ''' </summary>
    Private iUnitPriceAfterDiscount As Double
    Private iUnitPriceAfterDiscountWithVAT As Double
    Private iTotalPriceAfterDiscount As Double
    Private iTotalPriceAfterDiscountWithVAT As Double
    ''' <summary>
    ''' Stored alongside the other totals and, like them, assigned only by the caller.
    ''' </summary>
    Private iTotalPriceMC As Double
    Private iUnit As String
    Private iText As String
    Private iItemType As String
    Private iStockDocumentNumber As String
    ''' <summary>
    ''' Starts at -1 like the other IDs, while its companion StockDocumentNumber starts as an empty
    ''' string.
    ''' </summary>
    Private iStockDocumentID As Integer
    ''' <summary>
    ''' Kept as a bare Double with no range check. Nothing in this class applies it to the price
    ''' fields.
    ''' </summary>
    Private iVAT As Double
    Private iOrderNumber_Internal As String
    Private iOrderNumber_Customer As String
    Private iStatus As String

    ''' <summary>
    ''' Every property is a direct pass-through to its backing field, with no validation or change
    ''' notification.
    ''' </summary>
    Public Property ItemID() As Integer
        Get
            Return iItemID
        End Get
        Set(ByVal value As Integer)
            iItemID = value
        End Set
    End Property

    Public Property ItemTypeID() As Integer
        Get
            Return iItemTypeID
        End Get
        Set(ByVal value As Integer)
            iItemTypeID = value
        End Set
    End Property


    Public Property GroupID() As Integer
        Get
            Return iGroupID
        End Get
        Set(ByVal value As Integer)
            iGroupID = value
        End Set
    End Property

    Public Property ProductID() As Integer
        Get
            Return iProductID
        End Get
        Set(ByVal value As Integer)
            iProductID = value
        End Set
    End Property

    Public Property GroupKey() As String
        Get
            Return iGroupKey
        End Get
        Set(ByVal value As String)
            iGroupKey = value
        End Set
    End Property

    Public Property ProductKey() As String
        Get
            Return iProductKey
        End Get
        Set(ByVal value As String)
            iProductKey = value
        End Set
    End Property


    Public Property Mark() As String
        Get
            Return iMark
        End Get
        Set(ByVal value As String)
            iMark = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any Double, including zero and negative values, since the setter does no check.
    ''' </summary>
    Public Property Quantity() As Double
        Get
            Return iQuantity
        End Get
        Set(ByVal value As Double)
            iQuantity = value
        End Set
    End Property

    ''' <summary>
    ''' Stored only. UnitPriceAfterDiscount is not derived from it, so the two can disagree if the
    ''' caller sets one and not the other.
    ''' </summary>
    Public Property DiscountPercent() As Double
        Get
            Return iDiscountPercent
        End Get
        Set(ByVal value As Double)
            iDiscountPercent = value
        End Set
    End Property


    Public Property UnitPriceAfterDiscount() As Double
        Get
            Return iUnitPriceAfterDiscount
        End Get
        Set(ByVal value As Double)
            iUnitPriceAfterDiscount = value
        End Set
    End Property

    Public Property UnitPriceAfterDiscountWithVAT() As Double
        Get
            Return iUnitPriceAfterDiscountWithVAT
        End Get
        Set(ByVal value As Double)
            iUnitPriceAfterDiscountWithVAT = value
        End Set
    End Property


    ''' <summary>
    ''' Not derived from Quantity times UnitPriceAfterDiscount. The caller must supply a matching
    ''' value.
    ''' </summary>
    Public Property TotalPriceAfterDiscount() As Double
        Get
            Return iTotalPriceAfterDiscount
        End Get
        Set(ByVal value As Double)
            iTotalPriceAfterDiscount = value
        End Set
    End Property


    Public Property TotalPriceAfterDiscountWithVAT() As Double
        Get
            Return iTotalPriceAfterDiscountWithVAT
        End Get
        Set(ByVal value As Double)
            iTotalPriceAfterDiscountWithVAT = value
        End Set
    End Property

    Public Property TotalPriceMC() As Double
        Get
            Return iTotalPriceMC
        End Get
        Set(ByVal value As Double)
            iTotalPriceMC = value
        End Set
    End Property

    Public Property Unit() As String
        Get
            Return iUnit
        End Get
        Set(ByVal value As String)
            iUnit = value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return iText
        End Get
        Set(ByVal value As String)
            iText = value
        End Set
    End Property

    ''' <summary>
    ''' Free-form text with no fixed set of values enforced here, and an empty string by default.
    ''' </summary>
    Public Property Status() As String
        Get
            Return iStatus
        End Get
        Set(ByVal value As String)
            iStatus = value
        End Set
    End Property

    Public Property ItemType() As String
        Get
            Return iItemType
        End Get
        Set(ByVal value As String)
            iItemType = value
        End Set
    End Property

    Public Property StockDocumentNumber() As String
        Get
            Return iStockDocumentNumber
        End Get
        Set(ByVal value As String)
            iStockDocumentNumber = value
        End Set
    End Property


    Public Property StockDocumentID() As Integer
        Get
            Return iStockDocumentID
        End Get
        Set(ByVal value As Integer)
            iStockDocumentID = value
        End Set
    End Property


    Public Property VAT() As Double
        Get
            Return iVAT
        End Get
        Set(ByVal value As Double)
            iVAT = value
        End Set
    End Property


    Public Property OrderNumber_Internal() As String
        Get
            Return iOrderNumber_Internal
        End Get
        Set(ByVal value As String)
            iOrderNumber_Internal = value
        End Set
    End Property

    Public Property OrderNumber_Customer() As String
        Get
            Return iOrderNumber_Customer
        End Get
        Set(ByVal value As String)
            iOrderNumber_Customer = value
        End Set
    End Property

#End Region


#Region "Constructors"

    ''' <summary>
    ''' Builds an empty line with every ID at -1, every number at 0 and every string empty.
    ''' Serializers that need a public parameterless constructor, such as XmlSerializer, can create
    ''' the object this way and then fill it through the public setters.
    ''' </summary>
    Public Sub New()

        ' Set default values
        iItemID = -1
        iItemTypeID = -1
        iGroupID = -1
        iProductID = -1
        iGroupKey = ""
        iProductKey = ""
        iMark = ""
        iQuantity = 0
        iDiscountPercent = 0
        iUnitPriceAfterDiscount = 0
        iUnitPriceAfterDiscountWithVAT = 0
        iTotalPriceAfterDiscount = 0
        iTotalPriceAfterDiscountWithVAT = 0
        iTotalPriceMC = 0
        iUnit = ""
        iText = ""
        iItemType = ""
        iStockDocumentNumber = ""
        iStockDocumentID = -1
        iVAT = 0
        iOrderNumber_Internal = ""
        iOrderNumber_Customer = ""
        iStatus = ""

    End Sub


    ''' <summary>
    ''' Takes one argument for each field, in the same order as the field declarations, and stores
    ''' it unchanged. Several neighbouring parameters share a type, so callers passing values by
    ''' position can swap two prices or two keys without any compiler error.
    ''' </summary>
    Public Sub New(ByVal _ItemID As Integer, _
                   ByVal _ItemTypeID As Integer, _
                   ByVal _GroupID As Integer, _
                   ByVal _ProductID As Integer, _
                   ByVal _GroupKey As String, _
                   ByVal _ProductKey As String, _
                   ByVal _Mark As String, _
                   ByVal _Quantity As Double, _
                   ByVal _DiscountPercent As Double, _
                   ByVal _UnitPriceAfterDiscount As Double, _
                   ByVal _UnitPriceAfterDiscountWithVAT As Double, _
                   ByVal _TotalPriceAfterDiscount As Double, _
                   ByVal _TotalPriceAfterDiscountWithVAT As Double, _
                   ByVal _TotalPriceMC As Double, _
                   ByVal _Unit As String, _
                   ByVal _Text As String, _
                   ByVal _ItemType As String, _
                   ByVal _StockDocumentNumber As String, _
                   ByVal _StockDocumentID As Integer, _
                   ByVal _VAT As Double, _
                   ByVal _OrderNumber_Internal As String, _
                   ByVal _OrderNumber_Customer As String, _
                   ByVal _Status As String)

        ' Set default values
        iItemID = -1
        ' Applies the same defaults as the parameterless constructor before the arguments are
        ' copied in.
        iItemTypeID = -1
        iGroupID = -1
        iProductID = -1
        iGroupKey = ""
        iProductKey = ""
        iMark = ""
        iQuantity = 0
        iDiscountPercent = 0
        iUnitPriceAfterDiscount = 0
        iUnitPriceAfterDiscountWithVAT = 0
        iTotalPriceAfterDiscount = 0
        iTotalPriceAfterDiscountWithVAT = 0
        iTotalPriceMC = 0
        iUnit = ""
        iText = ""
        iItemType = ""
        iStockDocumentNumber = ""
        iStockDocumentID = -1
        iVAT = 0
        iOrderNumber_Internal = ""
        iOrderNumber_Customer = ""
        iStatus = ""

        ' Set values
        iItemID = _ItemID
        ' Every field is overwritten from its argument, so the finished object holds exactly the
        ' values passed in. Passing Nothing for a string argument leaves that field Nothing, not
        ' empty.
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
        iStockDocumentNumber = _StockDocumentNumber
        iStockDocumentID = _StockDocumentID
        iVAT = _VAT
        iOrderNumber_Internal = _OrderNumber_Internal
        iOrderNumber_Customer = _OrderNumber_Customer
        ' Status is the last parameter even though its field is declared before ItemType, so the
        ' parameter order differs from the property order at this point.
        iStatus = _Status

    End Sub

#End Region

End Class

#End Region


End Namespace
