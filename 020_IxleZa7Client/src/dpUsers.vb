' Shows a dockable pane that lists active users and their online state, loaded by one SQL query
' into the grid Grd. On init it loads the list synchronously, sets Loaded and only then enables
' SystemEvents. After that, user sign-in, sign-out and refinement events reload the list
' asynchronously, but only while the system state is POUZE_NAHLED. Grid row initialisation turns
' the State column into an icon and greys out rows that are not online. The end of an asynchronous
' load writes the row count and refresh time into the header label, and a double-click raises
' UserSelect with the selected ID or -1.
Imports Core
Imports Core.NETCore.Events
Imports Ixleza.Controls
Imports Core.NETCore.UI

Public Class dpUsers
    Inherits IMDIDockableControl
    Private WithEvents SystemEvents As New FormPrivateEventsHandler(False)

    ''' <summary>
    ''' Guards the event handler so that no reload runs before the first load in Pane_OnInitControl
    ''' has finished.
    ''' </summary>
    Dim Loaded As Boolean = False

    Private Sub Pane_OnInitControl() Handles Me.OnInitControl

        If Me.IsDisposed Then Return

        ' In the designer the query is skipped, but Loaded is still set to true.
        If Not Me.DesignMode Then Nacist(False)
        Loaded = True

        ' Enabled only after the first load, so a global event cannot start a reload while the
        ' pane is still initialising.
        SystemEvents.EventsEnabled = True
    End Sub

    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Detaches the handler before disposing SystemEvents so that no event reaches a disposed
        ' pane.
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf eh_eEventHandled
        SystemEvents.Dispose()
    End Sub

    Public Event UserSelect(ByVal ID As Integer)

    Private Sub eh_eEventHandled(ByVal IDEvent As Core.NETCore.Events.Enums.Events, ByVal ReceiveType As Core.NETCore.Events.Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled

        If Me.IsDisposed Then Return
        ' In any other system state, events are ignored and the list keeps its last contents.
        If CoreProperties.CoreInfo.State <> Core.Enums.SystemState.POUZE_NAHLED Then Return

        ' All three user events do the same thing: an asynchronous reload.
        Select Case IDEvent
            Case Core.NETCore.Events.Enums.Events.Uzivatel_Prihlasen
                If Loaded Then
                    Nacist(True)
                End If
            Case Core.NETCore.Events.Enums.Events.Uzivatel_Odhlasen
                If Loaded Then
                    Nacist(True)
                End If
            Case Core.NETCore.Events.Enums.Events.Uzivatel_Upresnen
                If Loaded Then
                    Nacist(True)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Resets the header to "-" first. The header is filled again only in Grd_OnAsyncLoadEnd, after
    ''' LoadDataAsync finishes.
    ''' </summary>
    Sub Nacist(ByVal Async As Boolean)

        Me.IPaneLabel1.HeaderValue = "-"
        Me.IPaneLabel1.HeaderDescription = ""
        Dim iQry As String
        Try
            ' Left-joins session rows with AppType=1 to the user view. A user without a session
            ' row gets State -1 and Stanice 'OFF-LINE'. State 0 appends ' (je pryč)' to the name.
            ' Ikona is an empty placeholder column for the icon. Rows with State >= 0 sort before
            ' those with -1, so a user with no session row is listed after everyone with a
            ' session.
            iQry = "SELECT" _
                    & vbCrLf & "			v_UZIVATELE_Jmeno.ID as ID , " _
                    & vbCrLf & "						isnull(State,-1) as State, " _
                    & vbCrLf & "						'' as Ikona, " _
                    & vbCrLf & "						Datum, " _
                    & vbCrLf & "						isnull(Stanice,'OFF-LINE') as Stanice , " _
                    & vbCrLf & "						CASE WHEN State=0 THEN v_UZIVATELE_Jmeno.Uzivatel + ' (je pryč)' ELSE v_UZIVATELE_Jmeno.Uzivatel END as Uzivatel FROM" _
                    & vbCrLf & "				v_UZIVATELE_Jmeno with (nolock) " _
                    & vbCrLf & "						LEFT JOIN " _
                    & vbCrLf & "						(SELECT * FROM _Sysevents_Users with (nolock)  WHERE _Sysevents_Users.AppType=1 )  _Sysevents_Users " _
                    & vbCrLf & "						ON _Sysevents_Users.ID_Uzivatel=v_UZIVATELE_Jmeno.ID " _
                    & vbCrLf & "						LEFT JOIN " _
                    & vbCrLf & "						UZIVATELE with (nolock) ON UZIVATELE.ID=v_UZIVATELE_Jmeno.ID " _
                    & vbCrLf & "			WHERE" _
                    & vbCrLf & "			UZIVATELE.Je_Uzivatel_Aktivni = 1 and UZIVATELE.je_uzivatel=1 and UZIVATELE.ID > 0 " _
                    & vbCrLf & " ORDER BY" _
                    & vbCrLf & "		CASE WHEN isnull(State,-1) >= 0 THEN 0 ELSE 1 END  "


            If Async Then
                Grd.LoadDataAsync(iQry, True, ParentForm)
            Else
                Grd.LoadData(iQry, True)
            End If

        Catch ex As Exception
            ' Query or load failures are passed to ErrorHandler, and the grid keeps its previous
            ' data.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim eLastItem As Infragistics.Win.UIElement
        Dim _grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ' Uses the element last under the mouse so that double-clicks on headers or empty space do
        ' not select a user. If no RowUIElement is found, nothing is raised.
        eLastItem = _grid.DisplayLayout.UIElement.LastElementEntered
        Dim ThisRow As Infragistics.Win.UltraWinGrid.RowUIElement
        'if mouse is over a cell, get the cell's row
        If TypeOf (eLastItem) Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            ThisRow = CType(eLastItem, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' Find the RowUIElement ancestor.
            ThisRow = CType(eLastItem.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)

            ' If a RowUIElement ancestor could not be found 
            ' get out of here.
            If ThisRow Is Nothing Then Exit Sub
        End If

        Try
            ' Raises -1 when no row is selected or when reading SelectedID throws.
            If Grd.Selected.Rows.Count > 0 Then
                RaiseEvent UserSelect(Grd.SelectedID)
            Else
                RaiseEvent UserSelect(-1)
            End If
        Catch ex As Exception
            RaiseEvent UserSelect(-1)
        End Try

    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' A click selects the whole row. State and ID are hidden but stay in the data for
            ' InitializeRow and SelectedID. Any failure, such as a missing column, is swallowed.
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Bands(0).Columns("State").Hidden = True
            e.Layout.Bands(0).Columns("ID").Hidden = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            ' The four named appearances are created once, on the first initialised row, and are
            ' then shared by every row.
            If Not Grd.DisplayLayout.Appearances.Exists("UserOnline") Then
                Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("UserOnline")
                Appearance2.Image = My.Resources.User_OnLine_48
                Grd.DisplayLayout.Appearances.Add(Appearance2)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("UserOut") Then
                Dim AppearanceUserOut As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("UserOut")
                AppearanceUserOut.Image = My.Resources.User_Out_48
                Grd.DisplayLayout.Appearances.Add(AppearanceUserOut)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("UserOffline") Then
                Dim AppearanceUserOffline As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("UserOffline")
                AppearanceUserOffline.Image = My.Resources.User_Offline_48
                Grd.DisplayLayout.Appearances.Add(AppearanceUserOffline)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("UserOfflineRow") Then
                Dim AppearanceUserOfflineRow As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("UserOfflineRow")
                AppearanceUserOfflineRow.ForeColor = Color.Gray
                Grd.DisplayLayout.Appearances.Add(AppearanceUserOfflineRow)
            End If

            ' Concatenating with "" and calling Val turns the cell into a number. State 1 shows
            ' the online icon. State 0 shows the away icon and a grey row. Any other value, such
            ' as -1, shows the offline icon and a grey row.
            Select Case CInt(Val(e.Row.Cells("State").Value & ""))
                Case 1
                    e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("UserOnline")
                Case 0
                    e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("UserOut")
                    e.Row.Appearance = Grd.DisplayLayout.Appearances("UserOfflineRow")
                Case Else
                    e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("UserOffline")
                    e.Row.Appearance = Grd.DisplayLayout.Appearances("UserOfflineRow")
            End Select
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        ' The header shows the loaded row count and a translated "Aktualizováno" label followed by
        ' the current time and date.
        Me.IPaneLabel1.HeaderValue = Grd.Rows.Count
        Me.IPaneLabel1.HeaderDescription = TSaver.TranslateObject("Aktualizováno") & " " & Format(Now, "HH:mm:ss (dd.MM.yyyy)")
    End Sub

End Class
