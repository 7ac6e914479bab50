Namespace NETCore.Manager
''' <summary>
''' Manazer zakazniku (016 IxleZa.Manager.PCL), jak ho volaji ostatni casti.
''' </summary>
Public Interface IxlezaInterface_Manager
    ''' <summary>Prida skupinu zbozi do kosiku aktualniho zakaznika.</summary>
    Sub AddItemByGroup(ByVal IDSkupina As Integer)
    ''' <summary>Prida produkt do kosiku aktualniho zakaznika.</summary>
    Sub AddItemByProduct(ByVal IDProdukt As Integer)
    ''' <summary>Ukaze vychozi okno manazera (menu MANAGER_1).</summary>
    Sub ShowDefaultInterface()
    ''' <summary>Otevre nove okno manazera.</summary>
    Sub ShowNewInterface()
    ''' <summary>Ukaze vychozi okno manazera na partnerovi (provozovne), jak ho vola 020 dpPhoneLines.</summary>
    Sub ShowDefaultInterface(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer)
    ''' <summary>Historie cen polozky pro partnera (052 Add_Polozka_Zbozi).</summary>
    Sub UIShowPriceInfo(ByVal IDSkupina As Integer, ByVal IDPartner As Integer, ByVal CurrentPrice As Double)
End Interface
End Namespace
