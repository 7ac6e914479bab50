Namespace Printing.Enums
''' <summary>Skupiny tiskopisu (ID_Skupina). Cislo je odhad: kod ho neukazuje.</summary>
Public Enum PrintDocTypes
    SimpleList = 1
End Enum
End Namespace
