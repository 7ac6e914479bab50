Namespace Poptavky
''' <summary>Vyctove typy poptavek.</summary>
Public Class Enums

    ''' <summary>Typ polozky poptavky (POPTAVKY_Polozky.ID_Typ).</summary>
    Public Enum TypPolozky
        Produkt = 1
        Text = 2
    End Enum

End Class
End Namespace
