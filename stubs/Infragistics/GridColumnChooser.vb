' Stand-in for Infragistics.Win.UltraWinGrid's column chooser (UltraGrid.ShowColumnChooser): a dialog
' listing the columns of the grid's first band; a checked column is shown, an unchecked one hidden.
Namespace Infragistics.Win.UltraWinGrid

    Partial Public Class UltraGrid
        ''' <summary>Shows the columns of band 0 with the caption as title; OK applies their Hidden.</summary>
        Public Sub ShowColumnChooser(caption As String)
            Dim cols = DisplayLayout.Bands(0).Columns.Cast(Of UltraGridColumn).ToList
            Using f As New Form With {.Text = caption, .Size = New Size(300, 420), .StartPosition = FormStartPosition.CenterParent,
                                      .FormBorderStyle = FormBorderStyle.SizableToolWindow}
                Dim lst As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
                For Each c In cols
                    lst.Items.Add(c.Header.Caption.Replace(vbCrLf, " "), Not c.Hidden)
                Next
                Dim ok As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
                f.Controls.Add(lst) : f.Controls.Add(ok)
                f.AcceptButton = ok
                If f.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                For i = 0 To cols.Count - 1
                    cols(i).Hidden = Not lst.GetItemChecked(i)
                Next
            End Using
        End Sub
    End Class

End Namespace
