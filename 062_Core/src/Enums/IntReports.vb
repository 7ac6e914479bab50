Namespace Enums
''' <summary>Vnitrni tiskopisy podle cisla sestavy (PRINT_Report.ID): faktura se slozenkou, jeji posledni a prvni strany.</summary>
Public Enum IntReports
    _97_Faktura_Posledni_stana2 = 97
    _98_Faktura_Prvni_stana2 = 98
End Enum
End Namespace
