Namespace Doklady
''' <summary>
''' Druhy dokladu (DOKLADY.ID_TypDokladu), jak je jmenuji seznamy dokladu.
''' </summary>
Public Class Doklady
    Public Enum TypDokladu
        ''' <summary>Interni doklad (InterniDoklad.Create zaklada typ 8).</summary>
        InterniDoklad = 8
    End Enum
End Class
End Namespace
