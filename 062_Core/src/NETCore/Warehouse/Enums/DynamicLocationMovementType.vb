Namespace NETCore.Warehouse.Enums
''' <summary>Druh pohybu na dynamicke pozici skupiny (SKLAD_Karty_Umisteni_Dynamicke_Pohyby.ID_Type).</summary>
Public Enum DynamicLocationMovementType
    ''' <summary>Rucni zmena mnozstvi na pozici (008 UmisteniSkupina).</summary>
    Change = 1
End Enum
End Namespace
