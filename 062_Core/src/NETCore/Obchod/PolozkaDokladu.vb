Namespace NETCore.Obchod
''' <summary>Polozka obchodniho dokladu (DOKLADY_Polozky): typy, podle nichz seznam polozek hlida marzi.</summary>
Public Class PolozkaDokladu
    ''' <summary>Typ polozky (DOKLADY_Polozky.ID_Typ): bezna polozka zbozi je typ 1.</summary>
    Public Enum enumTypPolozky
        BezPomoci = 1
    End Enum
End Class
End Namespace
