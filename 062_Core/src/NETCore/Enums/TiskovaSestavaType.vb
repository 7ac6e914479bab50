Namespace NETCore.Enums
''' <summary>Skupina tiskopisu (PRINT_Report.ID_Skupina) dokladu, ktere tiskne Printing.UI.PrintDialog.</summary>
Public Enum TiskovaSestavaType
    VyrobniPrikaz = 34
End Enum
End Namespace
