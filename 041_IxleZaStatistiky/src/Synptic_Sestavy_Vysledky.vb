''' <summary>
''' Lists each summary on the grid layout's first band as a row showing its column caption, tagged
''' with the column key, and keeps the two list columns split 60/40; i_Layout must be set before
''' Nacist runs.
''' </summary>
Public Class Synptic_Sestavy_Vysledky

    'Seznam míst v gridu
    Public i_Layout As Global.Core.IxleZaGrid
    Private loaded As Boolean = False


    Public Sub Nacist()

        For i As Integer = 0 To Me.i_Layout.DisplayLayout.Bands(0).Summaries.Count - 1
            Dim lst As ListViewItem = LstPole.Items.Add(Me.i_Layout.DisplayLayout.Bands(0).Summaries(i).SourceColumn.Header.Caption)
            lst.Tag = Me.i_Layout.DisplayLayout.Bands(0).Summaries(i).SourceColumn.Key
            ' Every row's second column starts at "1".
            lst.SubItems.Add("1")
        Next

        loaded = True
    End Sub

    Private Sub LstPole_Resize(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles LstPole.Resize
        Try
            ' After a 40-pixel margin, a width of 240 gives columns of 120 and 80; any error here,
            ' such as missing columns, is ignored.
            Me.LstPole.Columns(0).Width = CInt((Me.LstPole.Width - 40) / 100 * 60)
            Me.LstPole.Columns(1).Width = CInt((Me.LstPole.Width - 40) / 100 * 40)
        Catch

        End Try
    End Sub

End Class
