Namespace NETCore.Exporting
''' <summary>
''' Export seznamu (gridu) do souboru.
''' </summary>
Public Class DataExporter

    ''' <summary>
    ''' Zepta se na soubor a zapise do nej viditelne sloupce a radky gridu tak, jak je grid
    ''' zobrazuje (CSV oddeleny strednikem, UTF-8). Zruseni vyberu souboru nic nezapise.
    ''' </summary>
    Public Shared Sub ExportGrid(ByVal Grid As Infragistics.Win.UltraWinGrid.UltraGrid)
        Using dlg As New SaveFileDialog
            dlg.Filter = "CSV (*.csv)|*.csv"
            dlg.FileName = "export.csv"
            If dlg.ShowDialog <> DialogResult.OK Then Exit Sub
            Dim Sloupce = DirectCast(Grid, DataGridView).Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList
            Using w As New System.IO.StreamWriter(dlg.FileName, False, System.Text.Encoding.UTF8)
                w.WriteLine(String.Join(";", Sloupce.Select(Function(c) Pole(c.HeaderText))))
                For Each r As DataGridViewRow In DirectCast(Grid, DataGridView).Rows
                    If r.IsNewRow OrElse Not r.Visible Then Continue For
                    w.WriteLine(String.Join(";", Sloupce.Select(Function(c) Pole(r.Cells(c.Index).FormattedValue & ""))))
                Next
            End Using
        End Using
    End Sub

    Private Shared Function Pole(ByVal Text As String) As String
        Text = Replace(Replace(Text, vbCr, " "), vbLf, " ")
        If Text.Contains(";") OrElse Text.Contains("""") Then Return """" & Replace(Text, """", """""") & """"
        Return Text
    End Function
End Class
End Namespace
