' Hosts a searchable Infragistics explorer-bar menu whose items and groups are shown or hidden
' according to licensing and the current user's blocked modules, and reports chosen item keys to
' the owner through OnSelect. ResetSearch and Search both set item visibility first, then derive
' each group's visibility from its remaining visible entries, then hide dangling labels and
' separators, so that order must be kept. A right mouse press stores the pointer position, which
' later drives the context toolbar's enabled tools and the target of Open, OpenNew and AddFav.
Imports Core.NETCore
Public Class ctlMenu
#Region "Event Methodes"

    Private Sub ctlMenu_Load(sender As Object, e As System.EventArgs)
        ebMenu.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub
    ''' <summary>
    ''' Raised with the item key; NewWin is True only from the OpenNew tool, while plain clicks and
    ''' the Open tool pass False.
    ''' </summary>
    Public Event OnSelect(ByVal Key As String, ByVal NewWin As Boolean)
    Public Event OnFavoritesAdded()
#End Region
#Region "Methods"
    ''' <summary>
    ''' Entry point for the owner; applies the rights filter to every item and group and collapses
    ''' all groups through ResetSearch.
    ''' </summary>
    Public Sub InitControl()
        ResetSearch()
    End Sub
#End Region
#Region "Events"
#Region "Explorer Bar Events"
    Private Sub ebMenu_ItemClick(sender As Object, e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles ebMenu.ItemClick
        ' Items with an empty key are not raised, so such entries act only as layout.
        If e.Item.Key.Length > 0 Then
            RaiseEvent OnSelect(e.Item.Key, False)
        End If
    End Sub
#End Region
#Region "Search Events"
    Private Sub txtSearch_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSearch.EditorButtonClick
        ' Find with empty text falls back to ResetSearch, so an empty search restores the
        ' rights-filtered full menu rather than hiding everything.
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
        ' BeginUpdate and EndUpdate bracket each bulk change so the bar is not repainted per
        ' group; the three loops here, in ExpandAll and in the search methods all follow this
        ' pairing.
        Me.ebMenu.BeginUpdate()
        For Each g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In ebMenu.Groups
            g.Expanded = False
        Next
        Me.ebMenu.EndUpdate()
    End Sub
    Private Sub ExpandAll()
        Me.ebMenu.BeginUpdate()
        For Each g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In ebMenu.Groups
            g.Expanded = True
        Next

        Me.ebMenu.EndUpdate()
    End Sub
    Private Sub txtSearch_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Character 13 is the Enter key, which runs the same find-or-reset choice as the find
        ' button.
        If Asc(e.KeyChar) = 13 Then
            If txtSearch.Text.Length > 0 Then
                Search()
            Else
                ResetSearch()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Restores the unfiltered state: each item's visibility comes only from rights, a group is
    ''' shown only when it keeps at least one visible regular item and its own key is allowed, and
    ''' every group ends collapsed.
    ''' </summary>
    Private Sub ResetSearch()
        Me.ebMenu.BeginUpdate()
        For Each g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In ebMenu.Groups
            For Each it As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In g.Items
                If GetKeyVisibilityForCurrentUser(it.Key) Then
                    it.Visible = True
                Else
                    it.Visible = False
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
        Me.ebMenu.EndUpdate()
    End Sub
    Private Sub Search()
        Me.ebMenu.BeginUpdate()
        For Each g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In ebMenu.Groups
            For Each it As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In g.Items
                ' Labels and separators are left untouched here; RemoveEmptyLabels decides them
                ' after the group visibility pass.
                If it.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator And it.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label Then
                    ' InStr returns the 1-based position or 0 and any non-zero result counts as a
                    ' match, ignoring case; searching "voice" in "Invoices" returns 3, so the item
                    ' matches. A match also expands its group so the hit is on screen.
                    If InStr(it.Text, txtSearch.Text, CompareMethod.Text) Then
                        If GetKeyVisibilityForCurrentUser(it.Key) Then
                            it.Visible = True
                            g.Expanded = True
                        End If
                    Else
                        it.Visible = False
                    End If
                End If
            Next
            ' Group visibility is derived after the item loop because it depends on how many
            ' regular items survived the filter.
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
        Me.ebMenu.EndUpdate()
    End Sub
    ''' <summary>
    ''' Counts only visible items that are neither separators nor labels, so a group holding nothing
    ''' but headings counts as empty.
    ''' </summary>
    Private Function GetGroupVisibleItems(ByVal g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup) As Integer
        Dim r As Integer = 0
        For Each it As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In g.Items
            If it.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator And it.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label Then
                If it.Visible Then
                    r += 1
                End If
            End If
        Next
        Return r
    End Function
    ''' <summary>
    ''' Runs only over visible groups and hides a label or separator that is last in the group, or
    ''' whose next visible item is another label or separator, or that has no visible item after it.
    ''' With items Label A, Label B and a hidden item X, A is hidden because B follows it, then B is
    ''' hidden because nothing visible follows. A group with no items runs the inner loop zero
    ''' times.
    ''' </summary>
    Private Sub RemoveEmptyLabels()
        Dim I As Integer
        Dim gi As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        For Each g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In ebMenu.Groups
            If g.Visible Then
                For I = 0 To g.Items.Count - 1
                    If I = g.Items.Count - 1 Then
                        If g.Items(I).Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label Or g.Items(I).Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator Then
                            g.Items(I).Visible = False
                        End If
                    ElseIf I < g.Items.Count - 1 Then
                        If g.Items(I).Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label Or g.Items(I).Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator Then
                            gi = GetNextVisibleItem(g, I)
                            If gi IsNot Nothing Then
                                If gi.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label Or gi.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator Then
                                    g.Items(I).Visible = False
                                End If
                            Else
                                g.Items(I).Visible = False
                            End If
                        End If
                    End If
                Next
            End If
        Next
    End Sub
    Private Function GetNextVisibleItem(ByVal g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup, ByVal CurrentIndex As Integer) As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ' Scans from the start but accepts only indices past CurrentIndex; returns Nothing when no
        ' later item is visible.
        For I As Integer = 0 To g.Items.Count - 1
            If I > CurrentIndex And g.Items(I).Visible Then
                Return g.Items(I)
            End If
        Next
        Return Nothing
    End Function
    Private Sub txtSearch_ValueChanged(sender As Object, e As System.EventArgs) Handles txtSearch.ValueChanged
        ' The find and clear buttons appear only for non-blank text, judged after trimming.
        If txtSearch.Text.Trim.Length > 0 Then
            txtSearch.ButtonsRight("find").Visible = True
            txtSearch.ButtonsRight("clear").Visible = True
        Else
            txtSearch.ButtonsRight("find").Visible = False
            txtSearch.ButtonsRight("clear").Visible = False
        End If
    End Sub
#End Region
#End Region
#Region "Rights Methods"
    ''' <summary>
    ''' An item or group key is allowed only when licensing makes it available and the key is not in
    ''' the current user's blocked modules; failing either check returns False.
    ''' </summary>
    Private Function GetKeyVisibilityForCurrentUser(ByVal Key As String) As Boolean
        If Licencing.UI.GetMainMenuItemAvailability(Key) = False Then
            Return False
        End If
        If Core.CurrentConnection.mdCurrent.User.BlockedModules.Contains(Key) = True Then
            Return False
        End If
        Return True
    End Function
#End Region
#Region "Favorites Methods"
    Private Sub AddFavorite(ByVal Key As String, ByVal Name As String, ByVal Group As String)
        ' A key already stored as a favourite for the current user causes no write.
        If IsFavorite(Key) Then Exit Sub
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("UPDATE     GLOBAL_Nabidka_Favorites SET            ID_Uzivatel=@ID_Uzivatel,                     Klic=@Klic ,                    Nazev=@Nazev,                    Skupina=@Skupina WHERE      ID=@ID", Database.Connection)
        cmd.Parameters.AddWithValue("@ID_Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
        ' Null key, name or group text is sent as an empty string, the same mapping IsFavorite
        ' uses for the key, so lookups and writes agree.
        cmd.Parameters.AddWithValue("@Klic", If(Key, ""))
        cmd.Parameters.AddWithValue("@Nazev", If(Name, ""))
        cmd.Parameters.AddWithValue("@Skupina", If(Group, ""))
        ' The row ID comes from Database.NewID for the favourites table rather than from the
        ' caller.
        cmd.Parameters.AddWithValue("@ID", Database.NewID("GLOBAL_Nabidka_Favorites"))
        cmd.ExecuteNonQuery()
        Database.Close(cmd)
        ' Raises the private MainMenuChange event once the statement has run.
        Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.MainMenuChange)
    End Sub
    Private Function IsFavorite(ByVal Key As String) As Boolean
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT count(id) as cid from GLOBAL_Nabidka_Favorites WHERE Klic=@Klic AND ID_Uzivatel=@ID_Uzivatel", Database.Connection)
        cmd.Parameters.AddWithValue("@Klic", If(Key, ""))
        cmd.Parameters.AddWithValue("@ID_Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
        ' Appending "" turns a null scalar into an empty string, which Val reads as 0, so a
        ' missing result means not a favourite.
        If Val(cmd.ExecuteScalar & "") > 0 Then
            IsFavorite = True
        Else
            IsFavorite = False
        End If
        Database.Close(cmd)
    End Function
#End Region
#Region "ToolBar Manager"
#Region "ToolBar Manager Events"
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Open"
                ' Uses the position stored by the last right mouse press, so these tools act on
                ' the item under the cursor when the context menu opened.
                Dim itm As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = ebMenu.ItemFromPoint(MPointer)
                If itm IsNot Nothing Then
                    If TypeOf itm Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem Then
                        RaiseEvent OnSelect(itm.Key, False)
                    End If
                End If
            Case "OpenNew"
                Dim itm As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = ebMenu.ItemFromPoint(MPointer)
                If itm IsNot Nothing Then
                    If TypeOf itm Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem Then
                        RaiseEvent OnSelect(itm.Key, True)
                    End If
                End If
            Case "AddFav"
                Dim itm As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = ebMenu.ItemFromPoint(MPointer)
                If itm IsNot Nothing Then
                    If TypeOf itm Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem Then
                        ' Passes the item's key, caption and its group's caption as the
                        ' favourite's key, name and group.
                        AddFavorite(itm.Key, itm.Text, itm.Group.Text)
                        RaiseEvent OnFavoritesAdded()
                        Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.MainMenuChange)
                    End If
                End If
            Case "Expand"
                ExpandAll()
            Case "Collapse"
                CollapseAll()
        End Select
    End Sub
    ''' <summary>
    ''' Set only on a right mouse press; read by SetLayout and by the toolbar tool handlers.
    ''' </summary>
    Private MPointer As Point
    Private Sub ebMenu_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ebMenu.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MPointer = e.Location
            ' Tool states are refreshed on every right press so the context menu matches the item
            ' just clicked.
            SetLayout()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Enables Open, OpenNew and AddFav only when the stored point lies over a regular item; over a
    ''' label, a separator or empty space all three are disabled.
    ''' </summary>
    Private Sub SetLayout()
        Dim itm As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = ebMenu.ItemFromPoint(MPointer)
        If itm IsNot Nothing Then
            If TypeOf itm Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem Then
                If itm.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator And itm.Settings.Style <> Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label Then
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
#End Region
End Class
