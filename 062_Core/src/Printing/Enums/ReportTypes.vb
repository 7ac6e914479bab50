Namespace Printing.Enums
''' <summary>Skupiny tiskopisu podle druhu sestavy (ID_Skupina). Cislo je odhad: kod ho neukazuje.</summary>
Public Enum ReportTypes
    rptNeFaku = 2002
End Enum
End Namespace
