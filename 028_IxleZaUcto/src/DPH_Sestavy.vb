' Loads the report list from the UCTO_DPH_CIS_Sestavy table into the grid and lets the user open
' one of them. After every key or mouse action on the grid it raises StateChange with the number
' of selected rows, so the host can update its buttons. A double-click over a row, or an outside
' call to Run, opens the print form that matches the ID of the single selected row.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports Ixleza.Controls
Imports Core.NETCore
Imports System.Data.SqlClient

Public Class DPH_Sestavy


    ''' <summary>
    ''' Call this before the user can pick a report, since Run and the double-click read rows that
    ''' only exist after it has bound the grid.
    ''' </summary>
    Public Sub NacistSestavy()
        Try

            Dim SQL As String
            ' The empty Ikona column gives Grd_Resize a fixed-width column to lock.
            SQL = "SELECT      UCTO_DPH_CIS_Sestavy.ID,            UCTO_DPH_CIS_Sestavy.Nazev ,             UCTO_DPH_CIS_Sestavy.Popis,             '' as Ikona FROM       UCTO_DPH_CIS_Sestavy  "
            SQL = SQL & "  ORDER BY id "

            Dim odp As New SqlDataAdapter(SQL, Database.Connection)
            Dim ods As New DataSet
            odp.Fill(ods, "Tbl")
            Grd.SetDataBinding(ods, "Tbl")
            ' The adapter is closed once the DataSet is filled, because the bound grid reads from
            ' the DataSet and no longer needs the connection.
            Database.Close(odp)

            SetTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


    Private Sub SetTlacitka()

        ' Passes the current selected-row count, which is zero straight after loading, so
        ' listeners can enable or disable their actions.
        RaiseEvent StateChange(Grd.Selected.Rows.Count)

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            ' Clicking any cell selects its whole row, which keeps Grd.Selected.Rows in step with
            ' what Run reads.
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.White
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.White

            e.Layout.Bands(0).ColHeadersVisible = False
            ' The first column holds ID, which Run still reads even though the user never sees it.
            e.Layout.Bands(0).Columns(0).Hidden = True

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grd.KeyDown
        SetTlacitka()
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grd.KeyUp
        SetTlacitka()


    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Grd.MouseUp
        SetTlacitka()

    End Sub

    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Grd.MouseDown
        SetTlacitka()

    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, _
                                ByVal e As EventArgs) Handles Grd.DoubleClick
        Dim Grid As UltraGrid = DirectCast(sender, UltraGrid)

        ' Discover which UIElement is at the mouse position.
        Dim element As UIElement = Grid.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement = Nothing

        ' Check if we're over a Row element.
        If TypeOf element Is RowUIElement Then
            row = DirectCast(element, RowUIElement)
        Else
            ' It's not a row element so ask Infragistics for the row UIElement. 
            row = DirectCast(element.GetAncestor( _
              GetType(RowUIElement)), RowUIElement)
            ' A double-click outside any row does nothing; over a row, Run still acts on the
            ' selected row, not on the row under the cursor.
            If row Is Nothing Then Exit Sub
        End If
        Run()

    End Sub


    Public Sub Run()
        ' Nothing opens when no row or several rows are selected.
        If Grd.Selected.Rows.Count <> 1 Then Exit Sub

        ' Val turns the cell value into a number, so an ID of 3 opens Tisk_DPH_DanoveDoklady, and
        ' any ID other than 1 to 4 opens no form.
        Select Case Val(Grd.Selected.Rows(0).Cells("ID").Value)
            Case 1
                Dim Form As New Tisk_DPH_DanovePriznani()
                Core.NETCore.UserInterface.FormManager.Show(Form, Me)

            Case 2
                Dim Form As New Tisk_DPH_SouhrnneHlaseni()
                Core.NETCore.UserInterface.FormManager.Show(Form, Me)

            Case 3
                Dim Form As New Tisk_DPH_DanoveDoklady()
                Core.NETCore.UserInterface.FormManager.Show(Form, Me)

            Case 4
                Dim Form As New Tisk_DPH_SouhrnneHlaseni()
                Core.NETCore.UserInterface.FormManager.Show(Form, Me)


        End Select


    End Sub

    Private Sub Grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.Resize
        Try
            ' Every resize sets the icon column back to 100 pixels, and the empty Catch ignores
            ' the error if the layout has no such column yet.
            Grd.DisplayLayout.Bands(0).Columns("Ikona").Width = 100
            Grd.DisplayLayout.Bands(0).Columns("Ikona").LockedWidth = True

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' ItemsCount is the number of selected grid rows, not the number of loaded rows.
    ''' </summary>
    Public Event StateChange(ByVal ItemsCount As Integer)

End Class
