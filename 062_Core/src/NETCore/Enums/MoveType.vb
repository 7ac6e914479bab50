Namespace NETCore.Enums
''' <summary>Druh vydeje, jimz zdrojovy sklad prevod vyda (Warehouse.Enums.DruhVydeje).</summary>
Public Enum MoveType
    PovodneZbozi = Warehouse.Enums.DruhVydeje.InterniPrevod
End Enum
End Namespace
