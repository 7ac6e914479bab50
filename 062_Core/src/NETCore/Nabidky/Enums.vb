Namespace NETCore.Nabidky
''' <summary>Vyctove typy nabidek.</summary>
Public Class Enums

    ''' <summary>Druh nabidky (NABIDKY.ID_Typ): od dodavatele, nebo odberateli.</summary>
    Public Enum Typ
        Dodavatel = 1
        Odberatel = 2
    End Enum

End Class
End Namespace
