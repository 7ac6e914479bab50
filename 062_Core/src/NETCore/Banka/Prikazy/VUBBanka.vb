Namespace NETCore.Banka.Prikazy
''' <summary>
''' Export prikazu k uhrade (BANKA_Prikazy) do souboru banky VUBBanka: SEPA prevod (pain.001.001.03),
''' ktery zapisuje SEPA.
''' </summary>
Public Class VUBBanka
    Public Shared Sub ExportPrikazu(ByVal IDPrikaz As Integer, ByVal Soubor As String)
        SEPA.ExportPrikazu(IDPrikaz, Soubor)
    End Sub
End Class
End Namespace
