' Serializable candidate order line holding IDProdukt and IDSklad (both -1 when unset), a
' Quantity, and Original and GlobalPricing flags.
Namespace RALMETEC
<Serializable()>
Public Class PotentialOrderItem
    Property Original As Boolean = False
    Property IDProdukt As Integer = -1
    Property IDSklad As Integer = -1
    Property Quantity As Double = 0
    Property GlobalPricing As Boolean = False

    ''' <summary>
    ''' quantity arrives as an Integer and is widened into the Double property, so this constructor
    ''' accepts only whole quantities.
    ''' </summary>
    Public Sub New(original As Boolean, idProdukt As Integer, idSklad As Integer, quantity As Integer, globalPricing As Boolean)
        MyBase.New()

        Me.Original = original
        Me.IDProdukt = idProdukt
        Me.IDSklad = idSklad
        Me.Quantity = quantity
        Me.GlobalPricing = globalPricing
    End Sub
End Class
End Namespace
