' Builds a checkable list of the grid's first-band columns so the user can show or hide each one.
' Nacist needs i_Layout set first. It adds one item per column, using the header caption as the
' text, the column key as the Tag and the column's visibility as the check mark. It then sets
' loaded, and only after that do check changes write back to the grid.
Option Strict Off

Imports Infragistics.Win.UltraWinGrid
Imports Core

Public Class Synaptic_Sestavy_Sloupce

    Public i_Layout As IxleZaGrid
    ''' <summary>
    ''' Stays False while Nacist sets Checked, because each of those assignments raises ItemCheck
    ''' and must not write back to the grid.
    ''' </summary>
    Dim loaded As Boolean = False

#Region "Public Functions"

    Public Sub Nacist()
        LstPole.Items.Clear()

        Dim xy As ListViewItem

        For i As Integer = 0 To i_Layout.DisplayLayout.Bands(0).Columns.Count - 1

            xy = LstPole.Items.Add(i_Layout.DisplayLayout.Bands(0).Columns(i).Header.Caption)
            xy.Tag = i_Layout.DisplayLayout.Bands(0).Columns(i).Key

            If Not i_Layout.DisplayLayout.Bands(0).Columns(i).Hidden Then
                xy.Checked = True
            Else
                xy.Checked = False
            End If
        Next

        loaded = True
    End Sub

#End Region
#Region "Form Events"


    Private Sub LstPole_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LstPole.ItemCheck
        Try
            If loaded Then
                ' NewValue is a CheckState, so 1 is Checked (show the column) and 0 is Unchecked
                ' (hide it), while Indeterminate (2) changes nothing.
                Select Case e.NewValue
                    Case 1
                        i_Layout.DisplayLayout.Bands(0).Columns(Trim(LstPole.Items(e.Index).Tag)).Hidden = False
                    Case 0
                        i_Layout.DisplayLayout.Bands(0).Columns(Trim(LstPole.Items(e.Index).Tag)).Hidden = True
                End Select
            End If
        Catch
        End Try
    End Sub


    Private Sub LstPole_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstPole.Resize
        Try
            ' Keeps the list's first column 40 pixels narrower than the control, and the empty
            ' Catch skips the resize when that column does not exist.
            LstPole.Columns(0).Width = LstPole.Width - 40
        Catch : End Try
    End Sub
#End Region

End Class
