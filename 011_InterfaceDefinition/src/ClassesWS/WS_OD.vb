' Declares the order-verification contracts. A wsOrderRequest holds partner IDs, a decision value
' for unavailable items and a list of wsOrderItem entries, and wsResponseOrderVerify returns such
' a request together with a wsResponse status. Each item is created with just a product code and
' requested quantity; every other field stays at its default until other code fills it.
#Region " Imports "

Imports System.Collections.Generic
Imports System.Runtime.Serialization

#End Region

Namespace ClassesWS

#Region " Classes Generalized "

#End Region

#Region " Classes Private "

    ''' <summary>
    ''' Value is the request object as passed, so the verified request and its items come back in
    ''' the same shape the client sent.
    ''' </summary>
    <DataContract()> Public Class wsResponseOrderVerify

        <DataMember> Public Value As wsOrderRequest
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As wsOrderRequest, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub

    End Class

    ''' <summary>
    ''' The constructor sets only the two IDs and the decision. Items starts empty for callers to
    ''' Add to, and AssignedOrderNumber and AssignedSaveDate stay empty and at DateTime's default
    ''' until set. Deserialization skips these initializers, so an absent Items arrives as Nothing.
    ''' </summary>
    <DataContract()> Public Class wsOrderRequest

        <DataMember> Public IDPartner As Integer = -1
        <DataMember> Public IDPartnerDelivery As Integer = -1
        <DataMember> Public Items As New List(Of wsOrderItem)
        <DataMember> Public NotAvailableItemsDecision As wsOrderRequestNotAvailableItemsDecision = wsOrderRequestNotAvailableItemsDecision._NA
        <DataMember> Public AssignedOrderNumber As String = ""
        <DataMember> Public AssignedSaveDate As DateTime

        Public Sub New(ByVal IDPartner As Integer, ByVal IDPartnerDelivery As Integer, ByVal NADecision As wsOrderRequestNotAvailableItemsDecision)
            Me.IDPartner = IDPartner
            Me.IDPartnerDelivery = IDPartnerDelivery
            Me.NotAvailableItemsDecision = NADecision
        End Sub
    End Class

    ''' <summary>
    ''' The availability fields are separate Double counts, one per delivery horizon from immediate
    ''' to three months. Nothing here sums them or compares them with RequestedUnits. The statuses
    ''' start at _NA and the prices at 0 until other code fills them.
    ''' </summary>
    <DataContract()> Public Class wsOrderItem

        <DataMember> Public ProductCode As String = ""
        <DataMember> Public RequestedUnits As Double = 0

        <DataMember> Public ProductName As String = ""
        <DataMember> Public ProductBrand As String = ""

        <DataMember> Public AvailableUnits As Double = 0
        <DataMember> Public AvailableUnits_12_Hour As Double = 0
        <DataMember> Public AvailableUnits_24_Hour As Double = 0
        <DataMember> Public AvailableUnits_48_Hour As Double = 0
        <DataMember> Public AvailableUnits_3_Day As Double = 0
        <DataMember> Public AvailableUnits_4_Day As Double = 0
        <DataMember> Public AvailableUnits_5_Day As Double = 0
        <DataMember> Public AvailableUnits_6_Day As Double = 0
        <DataMember> Public AvailableUnits_1_Week As Double = 0
        <DataMember> Public AvailableUnits_2_Week As Double = 0
        <DataMember> Public AvailableUnits_3_Week As Double = 0
        <DataMember> Public AvailableUnits_1_Month As Double = 0
        <DataMember> Public AvailableUnits_2_Month As Double = 0
        <DataMember> Public AvailableUnits_3_Month As Double = 0

        <DataMember> Public CurrentVerificationStatus As wsOrderItemVerification = wsOrderItemVerification._NA
        <DataMember> Public CurrentAvailabilityStatus As wsOrderItemAvailability = wsOrderItemAvailability._NA

        <DataMember> Public PriceCustomer As Double = 0
        <DataMember> Public PriceEndUser As Double = 0

        Public Sub New(ByVal ProductCode As String, ByVal RequestedUnits As Double)
            Me.ProductCode = ProductCode
            Me.RequestedUnits = RequestedUnits
        End Sub
    End Class

#End Region ' Classes Private

End Namespace
