Namespace Periody
Public Class UI

    ''' <summary>
    ''' Months 1-3 give quarter 1, 4-6 quarter 2, and so on; for example 8 gives Q3. A
    ''' month outside 1-12 matches no branch and yields the enum's zero value.
    ''' </summary>
    Public Shared Function MesicToCtvrtleti(ByVal Mesic As Integer) As InterfaceDefinition.Periody.Enums.Ctvrtleti
        If Mesic >= 1 And Mesic <= 3 Then Return InterfaceDefinition.Periody.Enums.Ctvrtleti.Q1
        If Mesic >= 4 And Mesic <= 6 Then Return InterfaceDefinition.Periody.Enums.Ctvrtleti.Q2
        If Mesic >= 7 And Mesic <= 9 Then Return InterfaceDefinition.Periody.Enums.Ctvrtleti.Q3
        If Mesic >= 10 And Mesic <= 12 Then Return InterfaceDefinition.Periody.Enums.Ctvrtleti.Q4
    End Function

End Class
End Namespace
