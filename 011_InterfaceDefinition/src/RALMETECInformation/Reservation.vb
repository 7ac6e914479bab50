' Carries reservation records as plain serializable values, each filled in one step by a
' constructor that takes every field. ReservationList is an ordinary generic list of these records
' that is marked serializable so it can be serialized as a whole.
Namespace RALMETECInformation
<Serializable()>
Public Class Reservation
    Public Property ReservationNumber As String
    Public Property DateOfReservation As Date
    Public Property ProductID As Integer
    Public Property ProductCode As String
    Public Property ProductName As String
    Public Property ProductCount As Integer
    Public Property DeliveryTime As String

    ''' <summary>
    ''' Me is required because each parameter has the same name as its property; values are stored
    ''' unchanged, without checks.
    ''' </summary>
    Public Sub New(ReservationNumber As String, DateOfReservation As Date, ProductID As Integer, ProductCode As String, ProductName As String, ProductCount As Integer, DeliveryTime As String)
        Me.ReservationNumber = ReservationNumber
        Me.DateOfReservation = DateOfReservation
        Me.ProductID = ProductID
        Me.ProductCode = ProductCode
        Me.ProductName = ProductName
        Me.ProductCount = ProductCount
        Me.DeliveryTime = DeliveryTime
    End Sub
End Class
''' <summary>Represents a list of reservations</summary>
<Serializable()>
Public Class ReservationList
    Inherits List(Of Reservation)
End Class
End Namespace
