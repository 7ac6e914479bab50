Namespace NETCore.Banka
''' <summary>Ulohy bankovnich vypisu.</summary>
Public Class Ulohy

    ''' <summary>Import vypisu ze slozky nastaveni, rozhranim bankovnich dokladu (MapClasses).</summary>
    Public Sub RunImport()
        BankovniDoklad.GetInterface.Import()
    End Sub
End Class
End Namespace
