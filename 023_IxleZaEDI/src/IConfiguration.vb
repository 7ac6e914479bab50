''' <summary>
''' Contract for settings objects that load from and save to XML strings.
''' </summary>
Public Interface IConfiguration
    Function LoadFromXML(ByVal xml As String) As Boolean
    Function SaveToXML() As String
End Interface
