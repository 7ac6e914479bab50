''' <summary>
''' Okna, ktera maji vsechny dashboardy spolecna: okno nastaveni panelu (DashBoardPaneList.UI).
''' </summary>
Public Module StaticForms
    Public ConfigForm As DashboardPaneConfig
End Module
