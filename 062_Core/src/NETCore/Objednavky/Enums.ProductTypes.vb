Namespace NETCore.Objednavky.Enums
''' <summary>Druh polozky kosiku (SKLAD_Kosik.ID_Typ): 0 zbozi (produkt), jinak nezbozova polozka (016 BasketFinisher).</summary>
Public Enum ProductTypes
    Product = 0
End Enum
End Namespace
