' Carries order data for a mobile client: the invoice address as separate text parts, plus lists
' of delivery addresses and transports, each entry an id-and-name pair.
Namespace Mobile.Order
    <Serializable()> _
    Public Class ResponseOrderUserInfo
        ''' <summary>
        ''' Stores the given list references directly, so later changes to those lists show through
        ''' this object. There is no parameterless constructor, so every part must be supplied at
        ''' creation.
        ''' </summary>
        Public Sub New(invoiceAddressName As String, invoiceAddressStreet As String, invoiceAddressCity As String, invoiceAddressPotCode As String, invoiceAddressState As String, deliveryAdresses As List(Of BranchAdress), transports As List(Of Transport))
            Me.InvoiceAddressName = invoiceAddressName
            Me.InvoiceAddressStreet = invoiceAddressStreet
            Me.InvoiceAddressCity = invoiceAddressCity
            Me.InvoiceAddressPotCode = invoiceAddressPotCode
            Me.InvoiceAddressState = invoiceAddressState
            Me.DeliveryAdresses = deliveryAdresses
            Me.Transports = transports
        End Sub

        Property InvoiceAddressName As String
        Property InvoiceAddressStreet As String
        Property InvoiceAddressCity As String
        Property InvoiceAddressPotCode As String
        Property InvoiceAddressState As String

        Property DeliveryAdresses As List(Of BranchAdress)
        Property Transports As List(Of Transport)


    End Class

    <Serializable()> _
    Public Class BranchAdress
        ''' <summary>
        ''' BranchAdress and Transport share the same id-and-name shape but are separate types, so a
        ''' delivery address cannot be placed in the Transports list.
        ''' </summary>
        Public Sub New(id As Integer, name As String)
            Me.ID = id
            Me.Name = name
        End Sub

        Property ID As Integer
        Property Name As String

    End Class

    <Serializable()> _
    Public Class Transport
        Public Sub New(id As Integer, name As String)
            Me.ID = id
            Me.Name = name
        End Sub

        Property ID As Integer
        Property Name As String

    End Class

End Namespace
