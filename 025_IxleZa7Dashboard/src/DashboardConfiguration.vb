' A dialog for choosing a user's active dashboard panes: a tree on one side holds the full pane
' catalogue and a list on the other holds the chosen panes. The constructor fills the list from
' ActivePanes, builds the tree from the catalogue, and then sets the toolbar state. Adding a pane
' copies a catalogue pane into the list under a new GUID, and Delete removes the selected list
' item. Closing with OK writes the list back into ActivePanes and saves it, and a save error keeps
' the form open. Any close that goes ahead clears the loaded catalogue.
Imports Core
Imports Ixleza

Public Class DashboardConfiguration
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Set only once the constructor has finished loading, so handlers can ignore events raised
    ''' while the controls are being filled.
    ''' </summary>
    Private Loaded As Boolean
    ''' <summary>
    ''' Owned by the caller and edited in place: OK replaces its ActivePanes and saves them, and
    ''' every completed close clears its catalogue.
    ''' </summary>
    Private ActiveConfig As DashBoardPaneList
    ' Pozice kliknutí na výběr panelu.
    Private MPointer As Point
    ''' <summary>
    ''' InitializeComponent must run before Nacist, because loading fills controls it creates;
    ''' Loaded is set last.
    ''' </summary>
    Public Sub New(ByVal Config As DashBoardPaneList)
        InitializeComponent()
        ActiveConfig = Config
        Nacist()
        Loaded = True
    End Sub

    ''' <summary>
    ''' SetTlacitka runs after both loads because it reads the selections in the tree and the list.
    ''' </summary>
    Private Sub Nacist()
        LoadActivePanes()
        LoadAllPanes()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' A Cancel result makes FormClosing skip saving, though the catalogue is still cleared.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub UltraTrackBar1_ValueChanged(sender As System.Object, e As System.EventArgs)
        If Not Loaded Then Return

    End Sub

    ''' <summary>
    ''' Builds a three-level tree: group, then user group, then pane. A pane with Group A, UserGroup
    ''' B and ID x gets root key "A", child key "A_B" and leaf key "x". Level 2 is therefore the
    ''' pane leaf that SetTlacitka and AddPaneToSelected check for.
    ''' </summary>
    Private Sub LoadAllPanes()
        Try
            ' Reloads the catalogue each time, so this method can be called again after
            ' permissions change.
            ActiveConfig.LoadAllPanes()
            Dim PermissionGroups As List(Of String) = ActiveConfig.PersmissionGroups(CurrentConnection.mdCurrent.User.IDGroup)
            Me.treeAll.BeginUpdate()
            Dim lstGroups = DashBoarPane.Groups
            'Naplníme strom panels
            treeAll.Nodes.Clear()

            For Each item As DashBoarPane In ActiveConfig.Panes
                If Not treeAll.Nodes.Exists(item.Group.ToString) Then
                    treeAll.Nodes.Add(item.Group.ToString, item.Group.ToString)
                End If
                If Not treeAll.Nodes(item.Group.ToString).Nodes.Exists(item.Group.ToString + "_" + item.UserGroup.ToString) Then
                    treeAll.Nodes(item.Group.ToString).Nodes.Add(item.Group.ToString + "_" + item.UserGroup.ToString, item.UserGroup.ToString)
                End If
                ' A pane ID already present under the same group and user group is skipped, so
                ' duplicates in Panes show once.
                If Not treeAll.Nodes(item.Group.ToString).Nodes(item.Group.ToString + "_" + item.UserGroup.ToString).Nodes.Exists(item.ID) Then
                    Dim newNode As New Infragistics.Win.UltraWinTree.UltraTreeNode(item.ID, item.Name)
                    newNode.Tag = item
                    treeAll.Nodes(item.Group.ToString).Nodes(item.Group.ToString + "_" + item.UserGroup.ToString).Nodes.Add(newNode)
                    ' Panes whose ID is not in the user group's permitted list are disabled, so
                    ' AddPaneToSelected ignores them, and they show a lock icon.
                    If Not PermissionGroups.Contains(item.ID) Then
                        newNode.Enabled = False
                        newNode.LeftImages.Add(My.Resources.lock_24)
                    Else
                        newNode.Enabled = True
                        newNode.LeftImages.Add(My.Resources.ok_16_2)
                    End If
                End If
            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' In Finally so the tree resumes painting even when loading throws.
            Me.treeAll.EndUpdate()
        End Try

    End Sub
    ''' <summary>
    ''' List items are keyed by DataID and tagged with the pane object, which Ulozit reads back.
    ''' </summary>
    Private Sub LoadActivePanes()

        Me.lstPanelsSelected.Items.Clear()
        Me.lstPanelsSelected.Groups.Clear()
        Me.lstPanelsSelected.ViewSettingsDetails.ImageSize = Size.Empty
        Try
            For Each ppanel As DashBoarPane In ActiveConfig.ActivePanes
                Dim itm As Infragistics.Win.UltraWinListView.UltraListViewItem = Me.lstPanelsSelected.Items.Add(ppanel.DataID, ppanel.Name)
                itm.Tag = ppanel
            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try

    End Sub


    ''' <summary>
    ''' Rebuilds ActivePanes in the list's current order from the item tags, then saves.
    ''' </summary>
    Private Sub Ulozit()
        Try
            ActiveConfig.ActivePanes.Clear()
            For Each itm As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstPanelsSelected.Items
                Dim ppanel As DashBoarPane = itm.Tag
                ActiveConfig.ActivePanes.Add(ppanel)
            Next

            ActiveConfig.SaveConfiguration()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            ' Resetting the result tells FormClosing that the save failed, so it cancels the
            ' close.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End Try


    End Sub

    Private Sub DashbordConfiguration_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Me.Ulozit()
                ' A failed save keeps the form open.
                If Me.DialogResult <> Windows.Forms.DialogResult.OK Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If
        ' This runs on every close that goes on, including Zavřít; a form kept open keeps its
        ' catalogue. Saving above uses only ActivePanes.
        If Not e.Cancel Then ActiveConfig.ClearAllPanes()

    End Sub
    Private Function ValidateForm() As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Only the "Add" tool key is handled here.
    ''' </summary>
    Private Sub UltraToolbarsManager2_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbAllPanes.ToolClick

        Try
            Select Case e.Tool.Key

                Case "Add"
                    Me.AddPaneToSelected()

            End Select
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try


    End Sub

    Private Sub lstPanelsSelected_ItemSelectionChanged(sender As System.Object, e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstPanelsSelected.ItemSelectionChanged
        Me.SetTlacitka()

    End Sub

    Private Sub lstPanels_ItemDoubleClick(sender As System.Object, e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs)
        Try
            If e.Item.Enabled Then
                Dim newID = Guid.NewGuid.ToString
                Dim newdaspnl As Infragistics.Win.UltraWinListView.UltraListViewItem = Me.lstPanelsSelected.Items.Add(newID, e.Item.Text)
                newdaspnl.Tag = DirectCast(e.Item.Tag, DashBoarPane).Clone
                DirectCast(newdaspnl.Tag, DashBoarPane).SortIndex = Me.lstPanelsSelected.Items.Count - 1
                DirectCast(newdaspnl.Tag, DashBoarPane).DataID = newID
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


    Private Sub lstPanels_ItemSelectionChanged(sender As System.Object, e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs)
        Me.SetTlacitka()
    End Sub
    ''' <summary>
    ''' Delete is enabled only for exactly one selected list item, which the Delete handler relies
    ''' on when it takes item 0. Add and the pane description need a selected level-2 node;
    ''' otherwise the translated hint text is shown.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.lstPanelsSelected.SelectedItems.Count = 1 Then
            Me.tbActivePanes.Tools("Delete").SharedProps.Enabled = True
        Else
            Me.tbActivePanes.Tools("Delete").SharedProps.Enabled = False
        End If

        If Me.treeAll.SelectedNodes.Count = 0 Then
            Me.tbAllPanes.Tools("Add").SharedProps.Enabled = False
            Me.lblDescription.Text = Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "NotSelectedDasboardPane", "Info: Popis zobrazíte kliknutím na požadovaný panel.")
        Else

            If Me.treeAll.SelectedNodes(0).Level <> 2 Then
                Me.tbAllPanes.Tools("Add").SharedProps.Enabled = False
                Me.lblDescription.Text = Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "NotSelectedDasboardPane", "Info: Popis zobrazíte kliknutím na požadovaný panel.")
            Else
                Me.tbAllPanes.Tools("Add").SharedProps.Enabled = True
                If Not Me.treeAll.SelectedNodes(0).Tag Is Nothing Then
                    Me.lblDescription.Text = DirectCast(Me.treeAll.SelectedNodes(0).Tag, DashBoarPane).Desc
                Else
                    Me.lblDescription.Text = Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "NotSelectedDasboardPane", "Info: Popis zobrazíte kliknutím na požadovaný panel.")
                End If
            End If
        End If

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbActivePanes.ToolClick
        Try
            Select Case e.Tool.Key

                Case "Delete"
                    ' Removes only the list item; ActivePanes changes only when OK saves.
                    Me.lstPanelsSelected.Items.Remove(Me.lstPanelsSelected.SelectedItems.Item(0))

            End Select
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Only supervisors may edit group permissions. The tree is rebuilt afterwards so the lock and
    ''' enabled states match the new permissions.
    ''' </summary>
    Private Sub UltraButton1_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton1.Click
        If CurrentConnection.mdCurrent.User.IsSupervisor Then
            NETCore.Dashboard.UI.GetInterface.ConfigureGroupPermission(CurrentConnection.mdCurrent.User.IDGroup)
            Me.LoadAllPanes()
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Povolené panely může nastavit pouze člen skupiny SUPERVISOR.", vbInformation, Nothing, "")
        End If
    End Sub

    Private Sub treeAll_AfterSelect(sender As System.Object, e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles treeAll.AfterSelect
        Me.SetTlacitka()
    End Sub
    Private Sub treeAll_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles treeAll.MouseDown
        ' AddPaneToSelected finds its node at this point rather than from the tree selection, so a
        ' double-click adds the pane under the pressed mouse button.
        MPointer = e.Location
    End Sub
    Private Sub treeAll_DoubleClick(sender As System.Object, e As System.EventArgs) Handles treeAll.DoubleClick
        Me.AddPaneToSelected()
    End Sub
    ''' <summary>
    ''' Ignores clicks on empty space, group nodes and disabled panes. Each addition gets a new GUID
    ''' as both list key and DataID, so one catalogue pane can be added several times. SortIndex is
    ''' the item's position: the third item added to an empty list gets 2. Position starts at 20,
    ''' 20.
    ''' </summary>
    Private Sub AddPaneToSelected()
        If Me.treeAll.GetNodeFromPoint(MPointer) Is Nothing Then Exit Sub
        Dim item As Infragistics.Win.UltraWinTree.UltraTreeNode = Me.treeAll.GetNodeFromPoint(MPointer)
        If Not item.Level = 2 Then Exit Sub
        Try
            If item.Enabled Then
                Dim newID = Guid.NewGuid.ToString
                Dim newdaspnl As Infragistics.Win.UltraWinListView.UltraListViewItem = Me.lstPanelsSelected.Items.Add(newID, item.Text)
                newdaspnl.Tag = DirectCast(item.Tag, DashBoarPane).Clone
                DirectCast(newdaspnl.Tag, DashBoarPane).SortIndex = Me.lstPanelsSelected.Items.Count - 1
                DirectCast(newdaspnl.Tag, DashBoarPane).DataID = newID
                DirectCast(newdaspnl.Tag, DashBoarPane).Position = New System.Drawing.Point(20, 20)
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

End Class
