Namespace Printing
''' <summary>Tiskove skupiny (PRINT_Report.ID_Skupina) tisku, ktere casti otviraji primo.</summary>
Public Class Print_Enums
    Public Enum DefaultType
        ''' <summary>Karta produktu (022).</summary>
        KartaProduktu = 80
        ''' <summary>Cenovka produktu (022).</summary>
        CenovkaProduktu = 82
    End Enum
End Class
End Namespace
