Namespace NETCore.Manager.Enums
''' <summary>Stav polozky kosiku (SKLAD_Kosik.OzveSe): bezna polozka, odlozena (ozve se), odmitnuta.</summary>
Public Enum BasketOperation
    Normal = 0
    Modified = 1
    Rejected = 2
End Enum
End Namespace
