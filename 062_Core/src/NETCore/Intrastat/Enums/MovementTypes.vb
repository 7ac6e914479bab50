Namespace NETCore.Intrastat.Enums
''' <summary>
''' Smer hlaseni Intrastat (INTRASTAT_Report.IDTyp): 1 dovoz, 2 vyvoz.
''' </summary>
Public Enum MovementTypes
    Import = 1
    Export = 2
End Enum
End Namespace
