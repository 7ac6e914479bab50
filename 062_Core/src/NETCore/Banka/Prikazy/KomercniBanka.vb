Namespace NETCore.Banka.Prikazy
''' <summary>
''' Export prikazu k uhrade (BANKA_Prikazy) do souboru Komercni banky (ve dvou variantach). Format
''' souboru teto banky zadny soubor projektu neukazuje, proto zde neni napsan: export oznami, ze
''' format neni k dispozici. Formaty, ktere cast Banka sama zapisuje (Citibank, Zivnobanka), jsou v 045.
''' </summary>
Public Class KomercniBanka
    Public Shared Sub ExportPrikazu(ByVal IDPrikaz As Integer, ByVal Soubor As String, ByVal Varianta As Boolean)
        Throw New NotSupportedException("Formát exportu příkazů pro Komerční banku není k dispozici.")
    End Sub
End Class
End Namespace
