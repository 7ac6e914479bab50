''' <summary>
''' Druhy zaznamu skladovych dokladu: DOKLADY_Prijemky.ID_Typ (1 prijemka, 2 vydejka, 4 prevod)
''' a DOKLADY_Polozky.ID_Typ (1 polozka zbozi).
''' </summary>
Public Class DoklRec
    Public Enum EnumDoklType
        Prijemka = 1
        Vydejka = 2
        Prevod = 4
        Polozka = 1
    End Enum
End Class
