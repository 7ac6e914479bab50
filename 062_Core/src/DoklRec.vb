''' <summary>
''' Druhy zaznamu skladovych dokladu: DOKLADY_Prijemky.ID_Typ (1 prijemka, 2 vydejka, 4 prevod)
''' a DOKLADY_Polozky.ID_Typ (1 polozka zbozi).
''' </summary>
Public Class DoklRec
    Public Enum EnumDoklType
        Vydejka = 2
        Prevod = 4
        ''' <summary>
        ''' Zaznam DOKLADY_Prijemky, ktery statistiky obratu zakazniku (frmAC_Partners) scitaji:
        ''' vydejka (2), jako v ostatnich srovnanich obratu (frmAC_BrandsToPartners, frmAC_PartnerBrands).
        ''' </summary>
        Prijemka = Vydejka
        Polozka = 1
    End Enum
End Class
