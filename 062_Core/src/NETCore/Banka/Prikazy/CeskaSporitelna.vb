Namespace NETCore.Banka.Prikazy
''' <summary>
''' Export prikazu k uhrade (BANKA_Prikazy) do souboru Ceske sporitelny (a CSOB, format 2): tuzemsky
''' prikaz ve formatu ABO (.kpc), ktery zapisuje KomercniBanka (varianta APO GPC).
''' </summary>
Public Class CeskaSporitelna
    Public Shared Sub ExportPrikazu(ByVal IDPrikaz As Integer, ByVal Soubor As String)
        KomercniBanka.ExportPrikazu(IDPrikaz, Soubor, True)
    End Sub
End Class
End Namespace
