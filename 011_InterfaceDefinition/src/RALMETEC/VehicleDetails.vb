' Describes a vehicle, with -1 and empty strings as defaults for unset values. Manufacturer,
' Model, Engine and Breaks are typed Object, so they can hold non-string values. The manufacturer
' and model IDs are Int64, while EngineID and Ccm are Integer.
Namespace RALMETEC
Public Class VehicleDetails

    Public Property EngineID As Integer = -1
    Public Property Manufacturer As Object = String.Empty
    Public Property Model As Object = String.Empty
    Public Property ManufacturerID As Int64 = -1
    Public Property ModelID As Int64 = -1
    Public Property Engine As Object = String.Empty
    Public Property Breaks As Object = String.Empty
    Public Property Fuel As String = String.Empty
    Public Property FuelProcess As String = String.Empty
    Public Property Power As String = String.Empty
    Public Property Years As String = String.Empty
    Public Property Construction As String = String.Empty
    Public Property Ccm As Integer = -1

End Class
End Namespace
