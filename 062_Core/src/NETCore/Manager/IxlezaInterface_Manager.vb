Namespace NETCore.Manager
''' <summary>
''' Manazer zakazniku (016 IxleZa.Manager.PCL), jak ho volaji ostatni casti.
''' </summary>
Public Interface IxlezaInterface_Manager
    ''' <summary>Prida skupinu zbozi do kosiku aktualniho zakaznika.</summary>
    Sub AddItemByGroup(ByVal IDSkupina As Integer)
    ''' <summary>Prida produkt do kosiku aktualniho zakaznika.</summary>
    Sub AddItemByProduct(ByVal IDProdukt As Integer)
End Interface
End Namespace
