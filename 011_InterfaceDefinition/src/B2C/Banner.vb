Namespace B2C
''' <summary>
''' Data reprezentující banner pro WebUI
''' </summary>
<Serializable()> _
Public Class Banner

    ''' <summary>
    ''' Název souboru
    ''' </summary>
    Public Property Soubor As String = String.Empty
    ''' <summary>
    ''' URL
    ''' </summary>
    Public Property Url As String = String.Empty

    ''' <summary>
    ''' Values are stored without checks; passing Nothing replaces the empty-string defaults.
    ''' </summary>
    Public Sub New(ByVal soubor As String, ByVal url As String)
        Me.Soubor = soubor
        Me.Url = url
    End Sub
End Class
End Namespace
