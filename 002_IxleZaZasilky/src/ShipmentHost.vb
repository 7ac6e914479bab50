''' <summary>
''' ShipmentHost is declared here with no members or behavior of its own.
''' </summary>
Public Class ShipmentHost


End Class
