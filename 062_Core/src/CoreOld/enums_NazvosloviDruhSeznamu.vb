Partial Public Class CoreOld
    ''' <summary>
    ''' Druh seznamu nazvoslovi (AX_DF_Nazvy): nazvy zbozi, nebo vyrobci.
    ''' </summary>
    Public Enum enums_NazvosloviDruhSeznamu
        Nazvoslovi = 1
        Vyrobce = 2
        ' Nazvy produktu vyrobce (022 dr_Nazev): seznam nazvoslovi.
        Vyrobce_Produkty = 3
    End Enum
End Class
