' Shows the current user's favourite menu entries in a grid inside a dockable pane. The grid is
' loaded from GLOBAL_Nabidka_Favorites when the pane initializes, and reloaded whenever a
' MngMod_Refresh private event arrives. Each row hides its Klic key and shows the same image
' beside a centred caption. Editing a row passes that Klic to the main form's RunModule, and a
' button opens the favourites manager as a modal dialog.
Imports Core
Imports Core.NETEnums
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls

Imports Core.NETCore.Events.Enums


Public Class dpFavorites
    Inherits IMDIDockableControl

#Region "Pane Events"
    Private Sub Pane_OnInitControl() Handles MyBase.OnInitControl
        Try

            ' The caption is VlastniNazev when it is non-empty, otherwise "Skupina : Nazev". Rows
            ' with a null or empty Klic are excluded, because Klic is the value handed to
            ' RunModule.
            Dim Q As String = "" & _
      "SELECT" & _
      "		Klic, " & _
      "			'' as Img, " & _
      "			case when LEN (isnull(VlastniNazev,'')) > 0 then VlastniNazev Else Skupina + ' : ' + Nazev end as Nazev " & _
      "     FROM" & _
      "		GLOBAL_Nabidka_Favorites" & _
      " WHERE" & _
      "		GLOBAL_Nabidka_Favorites.ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & " AND " & _
      "			Klic is not null and " & _
      "			klic != ''" & _
      " ORDER BY	SortIndex "

            Grd.LoadData(Q, True)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub


#End Region

#Region "Private Events"
    Private WithEvents SystemEvents As New NETCore.Events.FormPrivateEventsHandler(True)

    ''' <summary>
    ''' The handler is removed before the events helper is disposed, so no refresh reaches this pane
    ''' after teardown.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf EventsPrivate_NewPrivateEvent
        SystemEvents.Dispose()
    End Sub
    Private Sub EventsPrivate_NewPrivateEvent(ByVal IDEvent As EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        If IsDisposed Then Exit Sub
        Select Case IDEvent
            Case EventsPrivate.MngMod_Refresh
                ' Refresh simply reruns the initialization query, replacing the grid contents with
                ' the current table rows.
                Pane_OnInitControl()
        End Select
    End Sub
#End Region


#Region "Command Events"
    Private Sub IFormButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IFormButton1.Click
        ' The dialog is disposed when it closes. This method does not reload the grid; reloading
        ' happens only through MngMod_Refresh.
        Using frm As New frmFavoritesManager
            frm.ShowDialog()
        End Using
    End Sub
#End Region


    Private Sub DockingPanesGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            With .Bands(0)
                .HeaderVisible = False
                .ColHeadersVisible = False
                .Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed


                With .Columns("Klic")
                    .Hidden = True
                End With

                With .Columns("Img")
                    .CellAppearance.ImageHAlign = HAlign.Center
                    .CellAppearance.ImageVAlign = VAlign.Middle
                    .CellAppearance.Image = My.Resources.Favorite_32_C
                    .CellMultiLine = DefaultableBoolean.False
                End With



                With .Columns("Nazev")
                    .CellAppearance.TextHAlign = HAlign.Center
                    .CellAppearance.TextVAlign = VAlign.Middle
                    ' Multiline captions let longer names wrap within the fitted column width.
                    .CellMultiLine = DefaultableBoolean.True

                    .CellAppearance.FontData.SizeInPoints = 9
                End With

            End With

        End With

    End Sub

    Private Sub DockingPanesGrid1_OnEdit() Handles Grd.OnEdit

        ' The hidden Klic column still exists in the row, so the selected row's key can be read
        ' here.
        Call NETCore.UserInterface.MainForm.GetNew.RunModule(Grd.SelectedValue("Klic"))

    End Sub
End Class
