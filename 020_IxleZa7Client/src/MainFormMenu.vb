' Drives a side menu built on an Infragistics explorer bar. It filters groups and items by the
' current user's licence and blocked-module checks, narrows them by a text search, and raises
' events so the host opens an entry, opens it in a new window, adds it to favourites or closes the
' menu. ResetSearch and Search both set item visibility first, then derive group visibility from
' visible ordinary items, then hide labels left empty, and that order must be kept. A right mouse
' press records MPointer, which the context tools later read to find their item.
Imports Infragistics.Win.UltraWinExplorerBar
Imports Core.NETCore.Database
Imports Core.CurrentConnection
Imports Core.NETCore
Imports System.Data.SqlClient

Public Class MainFormMenu

    Private Sub ctlMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ebMenu.Dock = DockStyle.Fill

    End Sub

    ''' <summary>
    ''' Called by the host once the menu is built. It applies per-user visibility, then forces
    ''' SystemPanel visible and expanded even if the checks hid it, and starts the clock timer.
    ''' </summary>
    Public Sub InitControl()
        ResetSearch()
        ebMenu.Groups("SystemPanel").Visible = True
        ebMenu.Groups("SystemPanel").Expanded = True
        Timer1.Enabled = True
    End Sub

    Public Event OnSelect(ByVal Key As String, ByVal NewWin As Boolean)
    ''' <summary>
    ''' An item with an empty key raises nothing. Any other click asks the host to open the key in
    ''' the current window.
    ''' </summary>
    Private Sub ebMenu_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles ebMenu.ItemClick
        If e.Item.Key.Length > 0 Then
            RaiseEvent OnSelect(e.Item.Key, False)
        End If
    End Sub

    ''' <summary>
    ''' With an empty box, find restores the full unfiltered menu. Clear empties the box and does
    ''' the same.
    ''' </summary>
    Private Sub txtSearch_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSearch.EditorButtonClick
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
    ''' <summary>
    ''' Collapses every group but keeps SystemPanel open. BeginUpdate and EndUpdate batch the
    ''' changes into one repaint.
    ''' </summary>
    Private Sub CollapseAll()
        ebMenu.BeginUpdate()
        For Each g As UltraExplorerBarGroup In ebMenu.Groups
            g.Expanded = False
        Next
        ebMenu.Groups("SystemPanel").Expanded = True
        ebMenu.EndUpdate()
    End Sub

    Private Sub ExpandAll()
        ebMenu.BeginUpdate()
        For Each g As UltraExplorerBarGroup In ebMenu.Groups
            g.Expanded = True
        Next
        ebMenu.EndUpdate()
    End Sub

    ''' <summary>
    ''' Character 13 is Enter, so pressing Enter acts like the find button.
    ''' </summary>
    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        If Asc(e.KeyChar) = 13 Then
            If txtSearch.Text.Length > 0 Then
                Search()
            Else
                ResetSearch()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every item, headers and titles included, is shown only if its key is allowed. A group is
    ''' shown only if it then has a visible ordinary item and its own key is allowed. All groups
    ''' collapse, and SystemPanel reopens after label cleanup.
    ''' </summary>
    Private Sub ResetSearch()
        ebMenu.BeginUpdate()
        For Each g As UltraExplorerBarGroup In ebMenu.Groups
            For Each i As UltraExplorerBarItem In g.Items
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
        ebMenu.Groups("SystemPanel").Expanded = True
        ebMenu.EndUpdate()
    End Sub

    ''' <summary>
    ''' Matches a case-insensitive substring of item text, so 'ord' matches 'Orders'. Headers and
    ''' titles are skipped. A non-match is hidden, while a match the user may not see keeps its
    ''' previous visibility. Groups with a match expand, and none is collapsed here.
    ''' </summary>
    Private Sub Search()
        ebMenu.BeginUpdate()

        For Each g As UltraExplorerBarGroup In ebMenu.Groups
            For Each i As UltraExplorerBarItem In g.Items
                If i.Settings.Style <> ItemStyle.Header And i.Settings.Style <> ItemStyle.Title Then
                    If InStr(i.Text, txtSearch.Text, CompareMethod.Text) <> 0 Then
                        If GetKeyVisibilityForCurrentUser(i.Key) Then
                            i.Visible = True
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
    ''' Counts visible items other than headers and titles. A group with only a header and two
    ''' hidden items yields 0, so its callers hide it.
    ''' </summary>
    Private Function GetGroupVisibleItems(ByVal g As UltraExplorerBarGroup) As Integer
        GetGroupVisibleItems = 0
        For Each i As UltraExplorerBarItem In g.Items
            If i.Settings.Style <> ItemStyle.Header And i.Settings.Style <> ItemStyle.Title Then
                If i.Visible = True Then
                    GetGroupVisibleItems = GetGroupVisibleItems + 1
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Only ever hides, and only in visible groups. A header or title is hidden when it is last,
    ''' when no visible item follows it, or when the next visible item is another label. For [Header
    ''' A, X hidden, Header B, Y visible], Header A is hidden and Header B stays.
    ''' </summary>
    Private Sub RemoveEmptyLabels()
        For Each g As UltraExplorerBarGroup In ebMenu.Groups
            If g.Visible = True Then
                For i As Integer = 0 To g.Items.Count - 1
                    If i = g.Items.Count - 1 Then 'posledni item ve skupine
                        If g.Items(i).Settings.Style = ItemStyle.Title Or g.Items(i).Settings.Style = ItemStyle.Header Then
                            g.Items(i).Visible = False
                        End If
                    ElseIf i < g.Items.Count - 1 Then
                        If g.Items(i).Settings.Style = ItemStyle.Title Or g.Items(i).Settings.Style = ItemStyle.Header Then
                            Dim nextVisItem As UltraExplorerBarItem = GetNextVisibleItem(g, i)
                            If nextVisItem IsNot Nothing Then
                                If nextVisItem.Settings.Style = ItemStyle.Title Or nextVisItem.Settings.Style = ItemStyle.Header Then
                                    g.Items(i).Visible = False
                                End If
                            Else
                                g.Items(i).Visible = False
                            End If
                        End If
                    End If
                Next
            End If

        Next
    End Sub
    Private Function GetNextVisibleItem(ByVal g As UltraExplorerBarGroup, ByVal CurrentIndex As Integer) As UltraExplorerBarItem
        For i As Integer = 0 To g.Items.Count - 1
            If i > CurrentIndex And g.Items(i).Visible = True Then
                Return g.Items(i)
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Shows the clear button only when the trimmed text is not blank. The search itself uses the
    ''' untrimmed text.
    ''' </summary>
    Private Sub txtSearch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.ValueChanged
        If txtSearch.Text.Trim.Length > 0 Then
            txtSearch.ButtonsRight("clear").Visible = True
        Else
            txtSearch.ButtonsRight("clear").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Used for both item and group keys. A key is allowed only if the licensing check passes and
    ''' the key is not among the user's blocked modules.
    ''' </summary>
    Private Function GetKeyVisibilityForCurrentUser(ByVal Key As String) As Boolean
        'kontrola licencovani
        If Not Licencing.UI.GetMainMenuItemAvailability(Key) Then Return False
        'kontrola pristupoveho zabezpeceni
        If mdCurrent.User.BlockedModules.Contains(Key) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Returns early if the key is already this user's favourite. Otherwise it writes user, key,
    ''' name and group into the row whose ID NewID returns, then posts a Menu event. Appending an
    ''' empty string turns a Nothing argument into an empty value.
    ''' </summary>
    Private Sub AddFavorite(ByVal Key As String, ByVal Name As String, ByVal Group As String)
        If IsFavorite(Key) Then Exit Sub

        Dim cmd As New SqlCommand("UPDATE     GLOBAL_Nabidka_Favorites SET            ID_Uzivatel=" & mdCurrent.User.ID & ",                     Klic=@Klic ,                    Nazev=@Nazev,                    Skupina=@Skupina WHERE      ID=" & NewID("GLOBAL_Nabidka_Favorites"), Connection)
        cmd.Parameters.AddWithValue("@Klic", Key & "")
        cmd.Parameters.AddWithValue("@Nazev", Name & "")
        cmd.Parameters.AddWithValue("@Skupina", Group & "")
        cmd.ExecuteNonQuery()
        Close(cmd)
        Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Menu)
    End Sub
    ''' <summary>
    ''' Counts this user's rows with the key. The empty-string append lets Val read a Nothing result
    ''' as 0.
    ''' </summary>
    Private Function IsFavorite(ByVal Key As String) As Boolean
        Dim cmd As New SqlCommand("SELECT count(id) as cid from GLOBAL_Nabidka_Favorites WHERE Klic=@Klic AND ID_Uzivatel=" & mdCurrent.User.ID, Connection)
        cmd.Parameters.AddWithValue("@Klic", Key & "")
        Dim result As Boolean
        If Val(cmd.ExecuteScalar & "") > 0 Then
            result = True
        Else
            result = False
        End If
        Close(cmd)
        Return result
    End Function

    ''' <summary>
    ''' Each item tool looks up the item at MPointer, the point of the last right press, not the
    ''' current cursor position. If no item is there, the tool does nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Open"

                Dim itm As UltraExplorerBarItem = ebMenu.ItemFromPoint(MPointer)
                If itm IsNot Nothing Then
                    If TypeOf (itm) Is UltraExplorerBarItem Then
                        RaiseEvent OnSelect(itm.Key, False)
                    End If
                End If
            Case "OpenNew"

                Dim itm As UltraExplorerBarItem = ebMenu.ItemFromPoint(MPointer)
                If itm IsNot Nothing Then
                    If TypeOf (itm) Is UltraExplorerBarItem Then
                        RaiseEvent OnSelect(itm.Key, True)
                    End If
                End If

            ' OnFavoritesAdded is raised even when AddFavorite wrote nothing because the key was
            ' already a favourite.
            Case "AddFav"
                Dim itm As UltraExplorerBarItem = ebMenu.ItemFromPoint(MPointer)
                If itm IsNot Nothing Then
                    If TypeOf (itm) Is UltraExplorerBarItem Then
                        AddFavorite(itm.Key, itm.Text, itm.Group.Text)
                        RaiseEvent OnFavoritesAdded()
                        Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.Menu)
                    End If
                End If
            Case "Expand"
                ExpandAll()
            Case "Collapse"
                CollapseAll()
        End Select

    End Sub
    Public Event OnFavoritesAdded()


    ''' <summary>
    ''' Only a right press updates MPointer and the tools' enabled state.
    ''' </summary>
    Private Sub ebMenu_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ebMenu.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MPointer = e.Location
            SetLayout()
        End If
    End Sub
    Dim MPointer As Point
    ''' <summary>
    ''' Open, OpenNew and AddFav are enabled only over an ordinary item. A header, a title or empty
    ''' space disables all three.
    ''' </summary>
    Private Sub SetLayout()
        Dim itm As UltraExplorerBarItem = ebMenu.ItemFromPoint(MPointer)
        If itm IsNot Nothing Then
            If TypeOf (itm) Is UltraExplorerBarItem Then
                If itm.Settings.Style <> ItemStyle.Header And itm.Settings.Style <> ItemStyle.Title Then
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


    Public Event OnMenuClose()
    Private Sub btnCloseMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseMenu.Click
        RaiseEvent OnMenuClose()
    End Sub

    ''' <summary>
    ''' Writes hours and minutes, and the weekday name above a day.month.year line. The weekday name
    ''' follows the current culture.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblTime.Text = Format(Now, "HH:mm")
        lblDate.Text = Format(Now, "dddd") & vbCrLf & Format(Now, "dd.MM.yyyy")
    End Sub

    Private Sub btnExpand_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ExpandAll()
    End Sub

    Private Sub btnCollapse_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CollapseAll()
    End Sub

End Class
