Namespace NETCore.Exporting
''' <summary>
''' Export seznamu (mrizky) do souboru Excel: uzivatel zvoli soubor, zapisou se viditelne sloupce
''' a radky mrizky tak, jak je ukazuje.
''' </summary>
Public Class DataExporter

    ''' <summary>Format souboru exportu (nastaveni e-mailu s doklady).</summary>
    Public Enum ExportType
        Excel2003 = 1
        Excel2007 = 2
        CSV_delimiter_semicolon = 3
        CSV_delimiter_tab = 4
        CSV_delimiter_semicolon_with_header_rows = 5
        CSV_delimiter_semicolon_with_header_rows_withexternalnum = 6
        ''' <summary>Dalsi formaty, jak je nabizi tisk dokladu (priloha e-mailu).</summary>
        Xls = 1
        Excel = 2
        PDF = 7
        PriceListXLS = 8
        ''' <summary>Polozky dokladu jako XML (priloha e-mailu s PDF dokladu).</summary>
        XML_PDF1 = 9
        XML = 9
        ''' <summary>Nazvy formatu, jak je nabizi nastaveni exportu importu skupin (022).</summary>
        XLS2003 = Excel2003
        XLS2007 = Excel2007
        CSV_SC = CSV_delimiter_semicolon
        CSV_T = CSV_delimiter_tab
        ''' <summary>Dalsi formaty, jak je nabizi tisk paragonu a dobropisu (052).</summary>
        HTML = 120
        API_format_Sloupce = 121
        ExportToXLSContais = Excel2007
    End Enum

    ''' <summary>
    ''' Zepta se na soubor a zapise do nej mrizku (.xlsx). Zrusena volba nic nezapise.
    ''' </summary>
    Public Shared Sub ExportGrid(ByVal Grid As Infragistics.Win.UltraWinGrid.UltraGrid)
        Using Dlg As New SaveFileDialog
            Dlg.Filter = "Soubory Excel (*.xlsx)|*.xlsx"
            Dlg.DefaultExt = "xlsx"
            Dlg.FileName = "Export.xlsx"
            If Dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            Using Exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                Exporter.Export(Grid, Dlg.FileName).Dispose()
            End Using
        End Using
    End Sub

End Class
End Namespace
