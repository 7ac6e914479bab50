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
            Return Val(NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", 300041001) & "") = 1
        End Get
    End Property
End Class
End Namespace
