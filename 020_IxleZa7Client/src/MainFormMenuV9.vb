''' <summary>
''' Shows an explorer-bar navigation menu whose items and groups are filtered by licence
''' availability and the user's blocked modules, and by a text search. Parents learn what happened
''' through events: OnSelect passes the clicked item's key and a new-window flag, OnFavoritesAdded
''' fires after a favourite is stored, and OnMenuClose fires from the close button. ResetSearch and
''' Search set item visibility first, then group visibility from the visible item count, then
''' RemoveEmptyLabels hides orphaned labels. A right mouse-down stores the pointer position in
''' MPointer, which SetLayout and the toolbar ToolClick handler both read to find the item under the
''' pointer.
''' </summary>
Public Class MainFormMenuV9
    Public Event OnSelect(ByVal Key As String, ByVal NewWin As Boolean)
    Public Event OnFavoritesAdded()

    ''' <summary>
    ''' Position of the last right mouse-down, in ebMenu coordinates. The context tools act on the
    ''' item at this point, not on the current mouse position.
    ''' </summary>
    Private MPointer As Point

    Private Sub ctlMenu_Load(sender As Object, e As System.EventArgs)
        ebMenu.Dock = DockStyle.Fill
    End Sub

    Public Sub InitControl()
        ResetSearch()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Items with an empty key raise nothing. A normal click always asks for the same window
    ''' (NewWin False).
    ''' </summary>
    Private Sub ebMenu_ItemClick(sender As Object, e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles ebMenu.ItemClick
        If e.Item.Key.Length > 0 Then
            RaiseEvent OnSelect(e.Item.Key, False)
        End If
    End Sub

    ''' <summary>
    ''' "find" with empty text restores the full permitted menu instead of searching. "clear"
    ''' empties the box and does the same reset.
    ''' </summary>
    Private Sub txtSearch_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Select Case e.Button.Key
            Case "find"
                If txtSearch.Text.Length > 0 Then
                    Search()
                Else
                    ResetSearch()
                End If

            Case "clear"
                txtSearch.Text = ""
                ResetSearch()

            Case "Collapse"
                CollapseAll()
            Case "Expand"
                ExpandAll()
        End Select
    End Sub

    Private Sub CollapseAll()
        ' BeginUpdate and EndUpdate wrap the loop so the bar redraws once instead of once per
        ' group.
        ebMenu.BeginUpdate()
        Dim g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup

        For Each g In ebMenu.Groups
            g.Expanded = False
        Next
        ebMenu.EndUpdate()
    End Sub

    Private Sub ExpandAll()
        ebMenu.BeginUpdate()
        Dim g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup

        For Each g In ebMenu.Groups
            g.Expanded = True
        Next
        ebMenu.EndUpdate()
    End Sub

    Private Sub txtSearch_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Asc of the Enter key character is 13, which equals Keys.Enter, so only Enter triggers
        ' the search or reset.
        If Asc(e.KeyChar) = Keys.Enter Then
            If txtSearch.Text.Length > 0 Then
                Search()
            Else
                ResetSearch()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the unfiltered menu. The group check must run after the item loop because
    ''' GetGroupVisibleItems reads the visibility just assigned. A permitted group with no visible
    ''' real items stays hidden, and every group ends up collapsed.
    ''' </summary>
    Private Sub ResetSearch()
        ebMenu.BeginUpdate()
        Dim g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim i As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem

        For Each g In ebMenu.Groups
            For Each i In g.Items
                If GetKeyVisibilityForCurrentUser(i.Key) Then
                    i.Visible = True
                Else
                    i.Visible = False
                End If
            Next
            If GetGroupVisibleItems(g) > 0 Then
                If GetKeyVisibilityForCurrentUser(g.Key) Then
                    g.Visible = True
                Else
                    g.Visible = False
                End If
            Else
                g.Visible = False
            End If

            g.Expanded = False
        Next
        RemoveEmptyLabels()
        ebMenu.EndUpdate()

    End Sub

    ''' <summary>
    ''' Text and separator items are skipped, so their visibility stays as the previous pass left
    ''' it. A matching item that the user may not see keeps its current visibility rather than being
    ''' hidden.
    ''' </summary>
    Private Sub Search()
        ebMenu.BeginUpdate()
        Dim g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim i As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem

        For Each g In ebMenu.Groups
            For Each i In g.Items
                If i.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator And i.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Text Then
                    ' InStr returns a 1-based position or 0, read here as True or False. For
                    ' example, "fak" in "Faktury" gives 1, because CompareMethod.Text ignores
                    ' case.
                    If InStr(i.Text, txtSearch.Text, CompareMethod.Text) Then
                        If GetKeyVisibilityForCurrentUser(i.Key) Then
                            i.Visible = True
                            ' Groups are only expanded here, never collapsed, so groups opened
                            ' before the search stay open.
                            g.Expanded = True
                        End If
                    Else
                        i.Visible = False
                    End If
                End If
            Next
            If GetGroupVisibleItems(g) > 0 Then
                If GetKeyVisibilityForCurrentUser(g.Key) Then
                    g.Visible = True
                Else
                    g.Visible = False
                End If
            Else
                g.Visible = False
            End If
        Next

        RemoveEmptyLabels()

        ebMenu.EndUpdate()
    End Sub

    ''' <summary>
    ''' Counts only visible real entries; labels and separators are excluded. A group holding only
    ''' labels therefore returns 0 and is hidden by its callers.
    ''' </summary>
    Private Function GetGroupVisibleItems(ByVal g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup) As Integer
        Dim c As Integer = 0
        Dim i As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        For Each i In g.Items
            If i.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator And i.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Text Then
                If i.Visible Then
                    c += 1
                End If
            End If

        Next
        Return c
    End Function

    ''' <summary>
    ''' Runs left to right over visible groups only. A trailing label or separator is hidden. An
    ''' earlier one is hidden when nothing visible follows it or when the next visible entry is
    ''' another label or separator. Example: with [Label A, Item1 hidden, Label B, Item2 visible],
    ''' Label A sees Label B next and is hidden, while Label B sees Item2 and stays visible.
    ''' </summary>
    Private Sub RemoveEmptyLabels()
        Dim g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim t As Integer
        Dim c As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        For Each g In ebMenu.Groups
            If g.Visible Then
                For t = 0 To g.Items.Count - 1
                    If t = g.Items.Count - 1 Then
                        If g.Items(t).Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Text Or g.Items(t).Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator Then
                            g.Items(t).Visible = False

                        End If
                    ElseIf t < g.Items.Count - 1 Then
                        If g.Items(t).Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Text Or g.Items(t).Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator Then
                            c = GetNextVisibleItem(g, t)
                            If Not c Is Nothing Then
                                If c.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Text Or c.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator Then
                                    g.Items(t).Visible = False

                                End If
                            Else
                                g.Items(t).Visible = False
                            End If
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the first visible item after CurrentIndex, or Nothing when none follows. The scan
    ''' starts at 0, but indexes at or before CurrentIndex are ignored.
    ''' </summary>
    Private Function GetNextVisibleItem(ByVal g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup, CurrentIndex As Integer) As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim c As Integer
        For c = 0 To g.Items.Count - 1
            If c > CurrentIndex And g.Items(c).Visible Then
                Return g.Items(c)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Whitespace-only text hides the clear button, although "find" still treats it as non-empty
    ''' text.
    ''' </summary>
    Private Sub txtSearch_ValueChanged(sender As Object, e As System.EventArgs) Handles txtSearch.ValueChanged
        If txtSearch.Text.Trim.Length > 0 Then
            txtSearch.ButtonsRight.Item("clear").Visible = True
        Else
            txtSearch.ButtonsRight.Item("clear").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A key is shown only when licensing allows it and the user's BlockedModules list does not
    ''' contain it. The same check is used for both item keys and group keys.
    ''' </summary>
    Private Function GetKeyVisibilityForCurrentUser(ByVal Key As String) As Boolean
        If Not Core.NETCore.Licencing.UI.GetMainMenuItemAvailability(Key) Then Return False
        If Core.CurrentConnection.mdCurrent.User.BlockedModules.Contains(Key) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Does nothing if the key is already a favourite for this user. Otherwise it writes the user,
    ''' key, name and group into the GLOBAL_Nabidka_Favorites row whose ID comes from
    ''' Database.NewID. Null strings are stored as empty strings.
    ''' </summary>
    Private Sub AddFavorite(ByVal Key As String, ByVal Name As String, ByVal Group As String)
        If IsFavorite(Key) Then Exit Sub
        Dim cUI As New SqlClient.SqlCommand("UPDATE	GLOBAL_Nabidka_Favorites " &
                                            "SET         ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", " &
                                            "                     Klic=@Klic, " &
                                            "                     Nazev=@Nazev, " &
                                            "                     Skupina=@Skupina " &
                                            "WHERE	ID=" & Core.NETCore.Database.NewID("GLOBAL_Nabidka_Favorites"), Core.NETCore.Database.Connection)
        cUI.Parameters.AddWithValue("@Klic", If(Key, ""))
        cUI.Parameters.AddWithValue("@Nazev", If(Name, ""))
        cUI.Parameters.AddWithValue("@Skupina", If(Group, ""))
        cUI.ExecuteNonQuery()
        Core.NETCore.Database.Close(cUI)

        Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.FavoritesAdded)
    End Sub

    ''' <summary>
    ''' Counts this user's rows with the given key. Concatenating "" turns a Nothing result into an
    ''' empty string, and Val of that is 0, so a missing result means "not a favourite".
    ''' </summary>
    Private Function IsFavorite(ByVal Key As String) As Boolean
        Dim c As New SqlClient.SqlCommand("SELECT count(id) as cid from GLOBAL_Nabidka_Favorites WHERE Klic=@Klic AND ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Database.Connection)
        c.Parameters.AddWithValue("@Klic", If(Key, ""))
        If Val(c.ExecuteScalar & "") > 0 Then
            IsFavorite = True
        Else
            IsFavorite = False
        End If
        Core.NETCore.Database.Close(c)
    End Function

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim i As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim ir As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim iad As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ' Every tool works on the item under MPointer, not under the current mouse position. If
        ' nothing is there, the click is ignored.
        Select Case e.Tool.Key
            Case "Open"
                i = ebMenu.ItemFromPoint(MPointer)
                If Not i Is Nothing Then
                    If TypeOf i Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem Then
                        RaiseEvent OnSelect(i.Key, False)
                    End If
                End If
            Case "OpenNew"
                ir = ebMenu.ItemFromPoint(MPointer)
                If Not ir Is Nothing Then
                    If TypeOf ir Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem Then
                        ' Same as "Open" except NewWin is True, asking the listener to open the
                        ' key in a new window.
                        RaiseEvent OnSelect(ir.Key, True)
                    End If
                End If
            Case "AddFav"
                iad = ebMenu.ItemFromPoint(MPointer)
                If Not iad Is Nothing Then
                    If TypeOf iad Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem Then
                        ' The group's text is stored as the favourite's group name.
                        AddFavorite(iad.Key, iad.Text, iad.Group.Text)
                        ' The event is raised and the private event is added even when AddFavorite
                        ' returned early for an existing favourite. For a new favourite, the
                        ' private FavoritesAdded event is added twice, once inside AddFavorite and
                        ' once here.
                        RaiseEvent OnFavoritesAdded()
                        Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.FavoritesAdded)
                    End If
                End If

            Case "Expand"
                ExpandAll()
            Case "Collapse"
                CollapseAll()
        End Select
    End Sub

    Private Sub ebMenu_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ebMenu.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            MPointer = e.Location
            SetLayout()
        End If
    End Sub

    ''' <summary>
    ''' Runs on each right mouse-down so the Open, OpenNew and AddFav tools match what is under the
    ''' pointer. They are enabled only over a real item; over a label, a separator or empty space
    ''' all three are disabled.
    ''' </summary>
    Private Sub SetLayout()
        Dim i As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        i = ebMenu.ItemFromPoint(MPointer)
        If Not i Is Nothing Then
            If TypeOf i Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem Then
                If i.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator And i.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Text Then
                    UltraToolbarsManager1.Tools("Open").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("OpenNew").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("AddFav").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("Open").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("OpenNew").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("AddFav").SharedProps.Enabled = False
                End If
            Else
                UltraToolbarsManager1.Tools("Open").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenNew").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("AddFav").SharedProps.Enabled = False
            End If
        Else
            UltraToolbarsManager1.Tools("Open").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("OpenNew").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("AddFav").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Raised by the close-button handler so the host can hide or remove the menu.
    ''' </summary>
    Public Event OnMenuClose()

    Private Sub btnCloseMenu_Click(sender As Object, e As EventArgs)
        RaiseEvent OnMenuClose()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub ITextEditor1_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ebMenu_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ebMenu.MouseWheel

    End Sub
End Class
