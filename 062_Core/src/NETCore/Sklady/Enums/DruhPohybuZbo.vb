Namespace NETCore.Sklady.Enums
''' <summary>Druh pohybu polozky dokladu (DOKLADY_Polozky.ID_DruhPohybu), jak ho jmenuje editor priplatku AST (009).</summary>
Public Enum DruhPohybuZbo
    PRIJEM = Warehouse.Enums.DruhPohybu.Prijem
End Enum
End Namespace
