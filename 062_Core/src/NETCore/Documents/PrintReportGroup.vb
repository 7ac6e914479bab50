Namespace NETCore.Documents
''' <summary>
''' Skupiny tiskopisu (PRINT_Report.ID_Skupina), jak je jmenuje tisk paragonu (052 Tisk_Paragon):
''' dodaci list k prodeji ma skupinu 10 jako dodaci list tisku faktury.
''' </summary>
Public Enum PrintReportGroup
    Doklady_Prodej_Doklad = 10
End Enum
End Namespace
