Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Namespace NETCore.Exporting
''' <summary>
''' Export seznamu do souboru, jak ho nabizeji seznamy v castech (tlacitko Export).
''' </summary>
Public Class DataExporter

    ''' <summary>
    ''' Zepta se na nazev souboru a ulozi do nej zobrazene radky gridu jako sesit Excelu (.xlsx),
    ''' s popisky viditelnych sloupcu v prvnim radku. Zrusena volba neulozi nic.
    ''' </summary>
    Public Shared Sub ExportGrid(ByVal Grid As UltraGrid)
        Using Dlg As New SaveFileDialog
            Dlg.Filter = "Excel (*.xlsx)|*.xlsx"
            Dlg.DefaultExt = "xlsx"
            Dlg.FileName = "Export.xlsx"
            If Dlg.ShowDialog <> DialogResult.OK Then Return
            Using Exporter As New UltraGridExcelExporter
                Exporter.Export(Grid, Dlg.FileName)
            End Using
        End Using
    End Sub

End Class
End Namespace
