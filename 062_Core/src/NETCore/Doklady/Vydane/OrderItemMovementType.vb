Namespace NETCore.Doklady.Vydane.Enums
''' <summary>
''' Pohyb polozky (DOKLADY_Polozky.ID_DruhPohybu), jak ho zapisuje seznam polozek vydejky (052
''' ctlPolozkyVydejky) nove polozce; polozka soupisu vydejky je vydej (2).
''' </summary>
Public Enum OrderItemMovementType
    Enumeration_Item = 2
End Enum
End Namespace
