' Stand-in for Infragistics.Documents.Excel (Workbook) and
' Infragistics.Win.UltraWinGrid.ExcelExport (UltraGridExcelExporter), written from what the
' project's files call. The workbook is an .xlsx written by EPPlus.
Imports System.ComponentModel
Imports OfficeOpenXml

Namespace Infragistics.Documents.Excel
    ''' <summary>A workbook of worksheets, saved as an .xlsx file.</summary>
    Public Class Workbook
        Implements IDisposable
        Friend ReadOnly Package As New ExcelPackage
        Public ReadOnly Property Worksheets As ExcelWorksheets
            Get
                Return Package.Workbook.Worksheets
            End Get
        End Property
        Public Sub Save(fileName As String)
            Package.SaveAs(New IO.FileInfo(fileName))
        End Sub
        Public Sub Save(stream As IO.Stream)
            Package.SaveAs(stream)
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Package.Dispose()
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGrid.ExcelExport
    ''' <summary>Writes the rows a grid shows, with its visible columns' captions as the header row.</summary>
    Public Class UltraGridExcelExporter
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        ''' <summary>
        ''' Only band 0 and its visible rows are written, under one bold header row, and the grid's
        ''' appearances are not carried over. The real exporter also writes child bands and the
        ''' grid's formatting.
        ''' </summary>
        Public Function Export(grid As UltraGrid) As Documents.Excel.Workbook
            Dim wb As New Documents.Excel.Workbook
            Dim ws = wb.Package.Workbook.Worksheets.Add(If(String.IsNullOrEmpty(grid.Text), "Sheet1", grid.Text))
            Dim cols = grid.DisplayLayout.Bands(0).Columns.Where(Function(c) Not c.Hidden AndAlso c.Shown IsNot Nothing).
                OrderBy(Function(c) c.Header.VisiblePosition).ToList
            For i = 0 To cols.Count - 1
                ws.Cells(1, i + 1).Value = cols(i).Header.Caption
                ws.Cells(1, i + 1).Style.Font.Bold = True
                If Not String.IsNullOrEmpty(cols(i).Format) Then ws.Column(i + 1).Style.Numberformat.Format = cols(i).Format
            Next
            Dim r = 2
            For Each row In grid.Rows.VisibleRows
                For i = 0 To cols.Count - 1
                    Dim v = row.Cells(cols(i)).Value
                    ws.Cells(r, i + 1).Value = If(IsDBNull(v), Nothing, v)
                    If TypeOf v Is Date Then ws.Cells(r, i + 1).Style.Numberformat.Format = If(String.IsNullOrEmpty(cols(i).Format), "dd.mm.yyyy", cols(i).Format)
                Next
                r += 1
            Next
            If cols.Count > 0 Then ws.Cells(1, 1, Math.Max(1, r - 1), cols.Count).AutoFitColumns()
            Return wb
        End Function
        Public Function Export(grid As UltraGrid, fileName As String) As Documents.Excel.Workbook
            Dim wb = Export(grid)
            wb.Save(fileName)
            Return wb
        End Function
    End Class
End Namespace
