Namespace Enums
    ''' <summary>
    ''' Smer polozky hlaseni Intrastat (INTRASTAT_Report_Items.Smer), cisla jako MovementTypes v Core: 1 dovoz, 2 vyvoz.
    ''' </summary>
    Public Enum IntrastatSmeryEnum
        Dovoz = 1
        Vyvoz = 2
    End Enum
End Namespace
