Namespace NETCore.Banka.Prikazy
''' <summary>
''' Export prikazu k uhrade (BANKA_Prikazy) do souboru banky VUBBanka. Format souboru teto banky
''' zadny soubor projektu neukazuje, proto zde neni napsan: export oznami, ze format neni k
''' dispozici. Formaty, ktere cast Banka sama zapisuje (Citibank, Zivnobanka), jsou v 045.
''' </summary>
Public Class VUBBanka
    Public Shared Sub ExportPrikazu(ByVal IDPrikaz As Integer, ByVal Soubor As String)
        Throw New NotSupportedException("Formát exportu příkazů pro banku VUBBanka není k dispozici.")
    End Sub
End Class
End Namespace
