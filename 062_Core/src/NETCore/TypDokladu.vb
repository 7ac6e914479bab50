Namespace NETCore
''' <summary>Druhy dokladu (DOKLADY.ID_DruhDokladu), jak je cte rozpis castek dokladu (009 frmPriceInfo).</summary>
Public Class TypDokladu
    Public Enum DruhyDokladu
        Faktury = Doklady.Vydane.Enums.Druhy.Faktura
        DobropisFaktury = Doklady.Vydane.Enums.Druhy.DOB
        ''' <summary>Penalizacni faktura.</summary>
        Pokuta_ = 171
    End Enum
End Class
End Namespace
