Namespace Enums
''' <summary>Skupiny tiskopisu (PRINT_Report.ID_Skupina), ktere otevira Printing.UI.PrintDialog.</summary>
Public Enum IDTiskPrototyp
    ''' <summary>Expedicni prikaz objednavky odberatele (008 priprava expedice).</summary>
    Expedicni_prikaz = 108
End Enum
End Namespace
