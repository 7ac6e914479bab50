' Defines the serializable replies of the mobile basket, order, product and stock operations.
' mResponse carries an mReponseStatus and error text. Every other class pairs a Value with that
' mResponse in a field named Status, so callers check Status before using Value. Basket add,
' update, remove and clear, and order creation, return a Boolean Value instead of an object, so
' their outcome appears both in Value and in Status. Constructors copy their arguments unchecked
' and run only where the reply is built, because DataContractSerializer does not call them while
' reading a message.
Namespace ClassesM

''' <summary>
''' The initializers are replaced by the only constructor, so _NA and the empty text matter only for
''' constructors added later.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class mResponse
    <System.Runtime.Serialization.DataMember()> Public Status As mReponseStatus = mReponseStatus._NA
    <System.Runtime.Serialization.DataMember()> Public ErrText As String = ""

    Public Sub New(ByVal Status As mReponseStatus, ByVal ErrText As String)
        Me.Status = Status
        Me.ErrText = ErrText
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class mResponseServiceVersion
    <System.Runtime.Serialization.DataMember()> Public Value As String
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As String, ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class mResponseBasketInfo
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.Mobile.Basket.BasketInfo
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As InterfaceDefinition.Mobile.Basket.BasketInfo, ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class mResponseBasketContent
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.Mobile.Basket.BasketContent
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As InterfaceDefinition.Mobile.Basket.BasketContent, ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

''' <summary>
''' The four basket-modifying wrappers and mResponseOrderCreate share this exact shape, a Boolean
''' Value plus mResponse; each is a class of its own so every operation gets a distinct contract
''' type.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class mResponseBasketRemoveItem
    <System.Runtime.Serialization.DataMember()> Public Value As Boolean
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As Boolean, ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class mResponseBasketClear
    <System.Runtime.Serialization.DataMember()> Public Value As Boolean
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As Boolean, ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class mResponseBasketAddItem
    <System.Runtime.Serialization.DataMember()> Public Value As Boolean
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As Boolean, ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class mResponseBasketUpdateItem
    <System.Runtime.Serialization.DataMember()> Public Value As Boolean
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As Boolean, ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class mResponseOrderCreate
    <System.Runtime.Serialization.DataMember()> Public Value As Boolean
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As Boolean, ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class mResponseOrderUserInfo
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.Mobile.Order.ResponseOrderUserInfo
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As InterfaceDefinition.Mobile.Order.ResponseOrderUserInfo, ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

''' <summary>
''' ProductsList returns a ProductList and ProductDetail a single ProductItem, so a caller tells a
''' list reply from a single-item reply by its type.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class mResponseProductsList
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.Mobile.Products.ProductList
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As InterfaceDefinition.Mobile.Products.ProductList, ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class mResponseProductDetail
    <System.Runtime.Serialization.DataMember()> Public Value As InterfaceDefinition.Mobile.Products.ProductItem
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As InterfaceDefinition.Mobile.Products.ProductItem, ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

''' <summary>
''' Unlike the other wrappers, Value is a plain List(Of Stock) rather than a dedicated list type; it
''' is serialized as a collection of Stock items, and the list passed in is stored by reference, not
''' copied.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class mResponseStocksList
    <System.Runtime.Serialization.DataMember()> Public Value As List(Of Mobile.Products.Stock)
    <System.Runtime.Serialization.DataMember()> Public Status As mResponse

    Public Sub New(ByVal v As List(Of Mobile.Products.Stock), ByVal s As mResponse)
        Me.Value = v
        Me.Status = s
    End Sub

End Class

End Namespace
