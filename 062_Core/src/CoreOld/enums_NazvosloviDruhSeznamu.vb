Partial Public Class CoreOld
    ''' <summary>
    ''' Druh seznamu nazvoslovi (AX_DF_Nazvy): nazvy zbozi, nebo vyrobci.
    ''' </summary>
    Public Enum enums_NazvosloviDruhSeznamu
        Nazvoslovi = 1
        Vyrobce = 2
    End Enum
End Class
