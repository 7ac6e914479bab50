Imports Core

''' <summary>
''' Overview of the unprocessed baskets (FrmPrehledNezpracov): per customer and centre, the basket
''' items that are neither closed into an order (state 2) nor deleted, with their count and the
''' dates of the oldest and newest. Written from FrmPrehledNezpracov's calls; no file held it.
''' </summary>
Public Class Synaptic_Kosik_Prehled
    Inherits UserControl

    Protected WithEvents Grd As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Name = "Grd", .Dock = DockStyle.Fill}
    Private DS As New DataSet

    Public Sub New()
        Controls.Add(Grd)
    End Sub

    Public Property p_GridLabelBackColor As System.Drawing.Color
        Get
            Return Grd.DisplayLayout.CaptionAppearance.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            Grd.DisplayLayout.CaptionAppearance.BackColor = value
        End Set
    End Property

    Public Property p_GridLabelForeColor As System.Drawing.Color
        Get
            Return Grd.DisplayLayout.CaptionAppearance.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            Grd.DisplayLayout.CaptionAppearance.ForeColor = value
        End Set
    End Property

    ''' <summary>True shows the grid's group-by box (OutlookGroupBy view).</summary>
    Public Property p_GroupByBox As Boolean
        Get
            Return Grd.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        End Get
        Set(ByVal value As Boolean)
            Grd.DisplayLayout.ViewStyleBand = If(value, Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy, Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical)
        End Set
    End Property

    Public Sub Nacist()
        Try
            Dim SQLCmd As String = "SELECT SKLAD_Kosik.ID_Zakaznik AS ID, SYSTEM_Kontakty.NazevFirmy AS Zakaznik, PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko, " &
                "count(SKLAD_Kosik.ID) AS Polozek, min(SKLAD_Kosik.Datum) AS Od, max(SKLAD_Kosik.Datum) AS Do " &
                "FROM SKLAD_Kosik LEFT JOIN SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=SKLAD_Kosik.ID_Zakaznik " &
                "LEFT JOIN PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID=SKLAD_Kosik.ID_Stredisko " &
                "WHERE isnull(SKLAD_Kosik.ID_Stav,0)<>2 AND isnull(SKLAD_Kosik.IS_Deleted,0)=0 " &
                "GROUP BY SKLAD_Kosik.ID_Zakaznik, SYSTEM_Kontakty.NazevFirmy, PROVOZOVNY_CIS_Strediska.Nazev ORDER BY min(SKLAD_Kosik.Datum)"
            Synaptic_Phone_Calls.Naplnit(Grd, DS, SQLCmd)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
