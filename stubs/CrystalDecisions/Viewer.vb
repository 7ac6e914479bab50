' Stand-in for the Crystal Reports viewer (CrystalDecisions.Windows.Forms.CrystalReportViewer): it
' shows the report's title, texts and rows as a plain table, prints that table on the default
' printer and exports it to a file that the user picks. Nothing is laid out as the report would be.
Imports System.Drawing
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl
        Public ReadOnly Header As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Public ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private _Source As Object

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property DisplayStatusBar As Boolean
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ShowCloseButton As Boolean
        Public Property ShowExportButton As Boolean
        Public Property ShowPrintButton As Boolean

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(Header)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _Source
            End Get
            Set(ByVal value As Object)
                _Source = value
                Dim r = TryCast(value, ReportDocument)
                If r Is Nothing Then
                    Header.Text = ""
                    Grid.DataSource = Nothing
                    Return
                End If
                Header.Text = String.Join(vbCrLf, {r.Title}.Concat(r.ReportDefinition.ReportObjects.OfType(Of TextObject).Select(Function(o) o.Text)))
                Grid.DataSource = r.GetData()
            End Set
        End Property

        ''' <summary>Prints the title and the rows, one line each, on the default printer.</summary>
        Public Sub PrintReport()
            Dim r = TryCast(_Source, ReportDocument)
            If r Is Nothing Then Return
            Dim Lines As New List(Of String) From {Header.Text}
            For Each row As DataRow In r.GetData().Rows
                Lines.Add(String.Join("  ", row.ItemArray.Select(Function(v) v.ToString)))
            Next
            Using d As New PrintDocument
                Dim i = 0
                AddHandler d.PrintPage, Sub(s, e)
                                            Dim y As Single = e.MarginBounds.Top
                                            Using f As New Font(FontFamily.GenericMonospace, 9)
                                                While i < Lines.Count AndAlso y < e.MarginBounds.Bottom
                                                    e.Graphics.DrawString(Lines(i), f, Brushes.Black, e.MarginBounds.Left, y)
                                                    y += f.GetHeight(e.Graphics) : i += 1
                                                End While
                                            End Using
                                            e.HasMorePages = i < Lines.Count
                                        End Sub
                d.Print()
            End Using
        End Sub

        ''' <summary>Asks for a file and writes the report to it (ReportDocument.ExportToDisk).</summary>
        Public Sub ExportReport()
            Dim r = TryCast(_Source, ReportDocument)
            If r Is Nothing Then Return
            Using dlg As New SaveFileDialog With {.Filter = "Text (*.txt)|*.txt|*.*|*.*", .FileName = r.Title & ".txt"}
                If dlg.ShowDialog(Me) = DialogResult.OK Then r.ExportToDisk(dlg.FileName)
            End Using
        End Sub
    End Class

End Namespace
