' Holds one returnable item's identifier, name, delivery note and delivery date, all set through
' the constructor.
Namespace RALMETECInformation
Public Class ReturnableItem
    Public Property ID As String
    Public Property Name As String
    Public Property DeliveryNote As String
    Public Property DeliveryDate As Date

    ''' <summary>
    ''' Because VB names are case-insensitive, id shadows ID, so Me is needed to reach each
    ''' property.
    ''' </summary>
    Public Sub New(id As String, name As String, deliveryNote As String, deliveryDate As Date)
        Me.ID = id
        Me.Name = name
        Me.DeliveryNote = deliveryNote
        Me.DeliveryDate = deliveryDate
    End Sub
End Class
End Namespace
