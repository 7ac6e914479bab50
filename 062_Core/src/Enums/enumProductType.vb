Namespace Enums
''' <summary>Typ karty v SKLAD_Produkty.ID_Typ, jak ho zapisuje karta skupiny (022).</summary>
Public Enum enumProductType
    Group = 1
End Enum
End Namespace
