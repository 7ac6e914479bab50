Namespace NETCore.Warehouse
''' <summary>
''' Druh polozky skladoveho dokladu (DOKLADY_Polozky.ID_Typ): 1 bezna polozka zbozi.
''' </summary>
Public Enum enumDODLAD_POLOZKY_Types
    NormalItem = 1
End Enum
End Namespace
