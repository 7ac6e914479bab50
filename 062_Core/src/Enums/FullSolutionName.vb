Namespace Enums
''' <summary>Skupiny tiskopisu (PRINT_Report.ID_Skupina) tisku seznamu objednavek odberatelu (053 Tisk_Objednavka_Seznam).
''' Cisla skupin strom nikde neuvadi; jsou zvolena zde.</summary>
Public Enum FullSolutionName
    Objednávky_Seznam = 53
    Objednávky_Seznam_Partner = 54
    ''' <summary>Realizace objednavek (053 Tisk_Realizace, Tisk_RealizaceZakaznik): seznam k realizaci, vychystavaci list zakaznika.</summary>
    Objednávky_Realizace = 220
    Objednávky_Realizace_Zakaznik = 221
End Enum
End Namespace
