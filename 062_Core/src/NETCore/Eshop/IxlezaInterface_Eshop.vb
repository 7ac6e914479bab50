Namespace NETCore.Eshop
''' <summary>
''' Co e-shop (024) nabizi ostatnim castem; program ho preda pri startu (MapClasses:
''' EshopInterface.SetNew).
''' </summary>
Public Interface IxlezaInterface_Eshop
    ''' <summary>Nastaveni vyrobcu, ktere e-shop partnerovi ukazuje, preferuje nebo skryva.</summary>
    Sub BrandConfiguration(ByVal IDPartner As Integer)
End Interface
End Namespace
