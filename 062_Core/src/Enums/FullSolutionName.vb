Namespace Enums
''' <summary>Skupiny tiskopisu (PRINT_Report.ID_Skupina) tisku seznamu objednavek odberatelu (053 Tisk_Objednavka_Seznam).
''' Cisla skupin strom nikde neuvadi; jsou zvolena zde.</summary>
Public Enum FullSolutionName
    Objednávky_Seznam = 53
    Objednávky_Seznam_Partner = 54
End Enum
End Namespace
