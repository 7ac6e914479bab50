''' <summary>
''' BI report: měsíční plány středisek (BI_MonthPlan, jak je zadává 056 FrmNastaveniPlanu) s
''' obratem, marží a službami a jejich součty. Hledání podle střediska a roku; jen ke čtení.
''' </summary>
Public Class frmBIReport
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("BI report", "Měsíční plány středisek")
        IxlezaCaption1.AddSearchColumn("Středisko", "Stredisko")
        IxlezaCaption1.AddSearchColumn("Rok", "Rok")
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "PlanValue", IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "PlanProfit", IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "PlanServices", IxleZaGrid.SummaryField.SummaryFormat.Currency)
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT BI_MonthPlan.ID, PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko, convert(nvarchar(4), BI_MonthPlan.[Year]) AS Rok, BI_MonthPlan.[Month] AS Mesic, " &
               "BI_MonthPlan.PlanValue, BI_MonthPlan.PlanProfit, BI_MonthPlan.PlanServices " &
               "FROM BI_MonthPlan LEFT JOIN PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID=BI_MonthPlan.ID_Stredisko"
    End Function

End Class
