Namespace Setting
''' <summary>
''' Nastaveni statistik (041), radek Z_SYSTEM_GLOBAL_SETTING 300041001.
''' </summary>
Public Class SettingForStatistics
    ''' <summary>
    ''' Prehled (PREHLED_ZBOZI) nabizi specialni statistiky prodeju (PL); chybejici radek = ne.
    ''' </summary>
    Public Shared ReadOnly Property ShowSpecialStatisticSalesOfGoodsPL() As Boolean
        Get
            Return Globalni.Priznak(300041001)
        End Get
    End Property
End Class
End Namespace
