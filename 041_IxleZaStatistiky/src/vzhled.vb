' Column chooser dialog, based on IForm, that lists the first-band columns of i_Layout as check
' items. Nacist copies each column's caption, key and visibility into LstPole and then sets
' loaded. After that, each check change immediately hides or shows the column in the grid whose
' Key matches the item's trimmed Tag. Closing does not undo any change.
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports Core

Public Class Vzhled
    Inherits Ixleza.Controls.IForm

    Public i_Layout As IxleZaGrid
    ''' <summary>
    ''' Set by Nacist once the items are filled, so the Checked assignments made during loading do
    ''' not reach the handler's grid update.
    ''' </summary>
    Dim loaded As Boolean = False
#Region "Public Functions"

    Public Sub Nacist()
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
                ' A check state of 1 (Checked) clears Hidden and 0 (Unchecked) sets it, and any
                ' error, such as a key with no matching column, is caught and ignored.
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

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Reports Cancel to a ShowDialog caller, but the column visibility already applied to the
        ' grid stays as it is.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region
End Class
