''' <summary>
''' Shows the SHOP_Menu rows for one language and one menu category, chosen in two combo boxes, as
''' an editable tree, and reports the selected row ID to the host through OnSelect. A change in
''' either combo, or the Refresh tool, calls Init, which rebuilds the whole tree. The rebuild adds a
''' root node keyed -1, then the top-level rows (IDParent -1), each with its descendants loaded
''' recursively. Node keys are row IDs, so Add, Delete and RefreshMenuItem all work through node
''' keys. Add writes the new row under the selected node before selecting the new node, and Delete
''' removes rows deepest first and then drops the node.
''' </summary>
Public Class ctlMenuTree

    Event OnSelect(ByVal ID As Integer)

    Sub New()
        InitializeComponent()
        Core.NETCore.Localization.UI.LoadList_Languages(cboLanguage, Ixleza.Controls.TSaver.ActiveLanguage)
        FillMenuCategory()
    End Sub

    Private Sub FillMenuCategory()
        cboMenuCategory.Items.Clear()
        ' Each item carries the enum value as its data value, which the queries send as
        ' @IDMenuCategory. Its caption comes from TSaver.LoadObject under the enum name.
        cboMenuCategory.Items.Add(InterfaceDefinition.Enums.CmsMenuCategory.MainMenu, Ixleza.Controls.TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsMenuCategory.MainMenu.ToString, "Hlavní menu"))
        cboMenuCategory.Items.Add(InterfaceDefinition.Enums.CmsMenuCategory.LeftMenu, Ixleza.Controls.TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsMenuCategory.LeftMenu.ToString, "Menu vlevo"))
        cboMenuCategory.Items.Add(InterfaceDefinition.Enums.CmsMenuCategory.RightMenu, Ixleza.Controls.TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsMenuCategory.RightMenu.ToString, "Menu vpravo"))
        cboMenuCategory.Items.Add(InterfaceDefinition.Enums.CmsMenuCategory.TopMenu, Ixleza.Controls.TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsMenuCategory.TopMenu.ToString, "Horní menu"))
        cboMenuCategory.Items.Add(InterfaceDefinition.Enums.CmsMenuCategory.BottomMenu, Ixleza.Controls.TSaver.LoadObject(Me, InterfaceDefinition.Enums.CmsMenuCategory.BottomMenu.ToString, "Spodní menu"))
        ' Selecting the first category changes the combo's value, which runs
        ' cboMenuCategory_ValueChanged and so Init; this is the first load with both combos set.
        cboMenuCategory.SelectedIndex = 0

    End Sub

    Sub Init()
        LoadTopMenus()
    End Sub

    ''' <summary>
    ''' Re-reads the Title of row IDMenuSelected and writes it, trimmed, onto the node with that
    ''' key; a missing row gives an empty caption, because Nothing &amp; "" is "". The empty Catch
    ''' swallows every error, so callers never learn of a failure.
    ''' </summary>
    Public Sub RefreshMenuItem(ByVal IDMenuSelected As Integer)
        Dim myCmd As New SqlClient.SqlCommand
        Try
            myCmd.Connection = Core.NETCore.Database.Connection
            myCmd.CommandText = "SELECT Title FROM SHOP_Menu WITH (NOLOCK) WHERE ID=@ID"
            myCmd.Parameters.AddWithValue("@ID", IDMenuSelected)
            UltraTree1.GetNodeByKey(IDMenuSelected).Text = Trim(myCmd.ExecuteScalar & "")
        Catch
        Finally
            Core.NETCore.Database.Close(myCmd)
        End Try
    End Sub

    Private Sub LoadTopMenus()
        UltraTree1.Nodes.Clear()
        ' The root's key -1 matches the IDParent of top-level rows, so Add on the root creates a
        ' top-level item; SetTlacitka and ExpandNode treat -1 as the root.
        Dim ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode = UltraTree1.Nodes.Add(-1, "\")
        ParentNode.Expanded = True
        ParentNode.Selected = True
        Dim myCmd As New SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader = Nothing

        Try
            ' The constructor's first Init comes before the category combo has a selection: no
            ' load and no error then.
            If cboLanguage.SelectedItem Is Nothing OrElse cboMenuCategory.SelectedItem Is Nothing Then Exit Try
            myCmd.Connection = Core.NETCore.Database.Connection
            myCmd.CommandText = "SELECT ID,  Title FROM SHOP_Menu WITH (NOLOCK) WHERE  IDParent=-1 AND Lang=@Lang AND IDMenuCategory=@IDMenuCategory"
            myCmd.Parameters.AddWithValue("@Lang", cboLanguage.SelectedItem.DataValue)
            myCmd.Parameters.AddWithValue("@IDMenuCategory", cboMenuCategory.SelectedItem.DataValue)

            myReader = myCmd.ExecuteReader

            Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode

            While myReader.Read
                ' Val turns the ID into the node key, for example ID 12 gives key 12, and a null
                ' ID gives 0. Children load before the next top-level row is read.
                UltraTreeNode1 = ParentNode.Nodes.Add(Val(myReader("ID") & ""), Trim(myReader("Title") & ""))
                LoadSubMenu(UltraTreeNode1)
                UltraTreeNode1.Expanded = True
                UltraTreeNode1.Selected = True
                UltraTreeNode1.Override.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox
            End While
            ' The loop leaves the last added node selected, so the selection is reset to the root,
            ' which leaves Delete disabled and makes OnSelect report -1.
            ParentNode.Selected = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(myReader, myCmd)
        End Try

    End Sub

    ''' <summary>
    ''' Depth-first: each child row of ParentNode in the current language and category is added and
    ''' recursed into at once, so a branch is complete before its next sibling is read.
    ''' </summary>
    Private Sub LoadSubMenu(ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode)
        Dim myCmd As New SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader = Nothing

        Try
            myCmd.Connection = Core.NETCore.Database.Connection
            myCmd.CommandText = "SELECT ID, Title FROM SHOP_Menu WITH (NOLOCK) WHERE IDParent=@IDParent AND Lang=@Lang AND IDMenuCategory=@IDMenuCategory"
            myCmd.Parameters.AddWithValue("@IDParent", ParentNode.Key)
            myCmd.Parameters.AddWithValue("@Lang", cboLanguage.SelectedItem.DataValue)
            myCmd.Parameters.AddWithValue("@IDMenuCategory", cboMenuCategory.SelectedItem.DataValue)

            myReader = myCmd.ExecuteReader

            Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode

            While myReader.Read
                UltraTreeNode1 = ParentNode.Nodes.Add(myReader("ID"), myReader("Title"))
                UltraTreeNode1.Expanded = True
                UltraTreeNode1.Selected = True
                UltraTreeNode1.Override.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox
                LoadSubMenu(UltraTreeNode1)
            End While
            Core.NETCore.Database.Close(myReader, myCmd)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(myReader, myCmd)
        End Try

    End Sub

    ''' <summary>
    ''' With no selection, Add and Delete are both off; the root (key -1) allows Add only; any menu
    ''' node allows both.
    ''' </summary>
    Private Sub SetTlacitka()
        If UltraTree1.SelectedNodes.Count > 0 Then
            If UltraTree1.SelectedNodes.Item(0).Key <> -1 Then
                UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            End If
        Else
            UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Sub AddMenu()
        If UltraTree1.SelectedNodes.Count > 0 Then
            Dim NewNode As Infragistics.Win.UltraWinTree.UltraTreeNode
            ' AddNewMenuDB runs an UPDATE, which changes only a row that already has this ID, so
            ' it must run after NewID.
            Dim IDMenu As Integer = Core.NETCore.Database.NewID("SHOP_Menu")
            ' This must run while the parent is still selected, because AddNewMenuDB reads
            ' SelectedNodes(0) for @IDParent; selecting NewNode first would make the new item its
            ' own parent.
            AddNewMenuDB(IDMenu)
            NewNode = UltraTree1.SelectedNodes(0).Nodes.Add(IDMenu, "Nové menu")
            ExpandNode(NewNode)
            NewNode.Selected = True
            NewNode.Expanded = True
        End If
    End Sub

    ''' <summary>
    ''' Walks upward, expanding each ancestor, and stops at a parent keyed -1. For example, for a
    ''' node under 7, which is under 3, which is under the root, it expands 7 and 3 and then stops.
    ''' </summary>
    Sub ExpandNode(ByVal n As Infragistics.Win.UltraWinTree.UltraTreeNode)
        If n.Parent.Key > -1 Then
            n.Parent.Expanded = True
            ExpandNode(n.Parent)
        End If
    End Sub

    Sub AddNewMenuDB(ByVal IDMenu As Integer)
        Dim myCmd As New SqlClient.SqlCommand
        Try
            myCmd.Connection = Core.NETCore.Database.Connection
            ' The stored title equals the caption AddMenu gives the new node, so the tree and the
            ' database agree.
            myCmd.CommandText = "UPDATE SHOP_Menu SET " & _
            "IDParent=@IDParent, " & _
            "Title='Nové menu', " & _
            "Lang=@Lang, " & _
            "IDMenuCategory=@IDMenuCategory" & _
            " WHERE ID=@ID"
            myCmd.Parameters.AddWithValue("@IDParent", UltraTree1.SelectedNodes(0).Key)
            myCmd.Parameters.AddWithValue("@Lang", cboLanguage.SelectedItem.DataValue)
            myCmd.Parameters.AddWithValue("@IDMenuCategory", cboMenuCategory.SelectedItem.DataValue)
            myCmd.Parameters.AddWithValue("@ID", IDMenu)
            myCmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(myCmd)
        End Try
    End Sub

    Public Sub DeleteMenu()
        Try
            If UltraTree1.SelectedNodes.Count > 0 Then
                ' Confirmation is asked only for a branch with children; a leaf goes at once.
                ' Answering No changes neither the tree nor the database.
                If UltraTree1.SelectedNodes(0).HasNodes AndAlso Ixleza.Controls.UI.MsgboxTranslated("Vybraná větěv obsahuje podvětvě ? Přejete si skutečně smazat tuto větvi včetně podvětví ?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.No Then
                    Exit Sub
                End If
                ' Rows are deleted before the node is removed. If a delete throws, the Catch below
                ' runs and the node stays in the tree, while rows already deleted stay deleted.
                DeleteSubMenu(UltraTree1.SelectedNodes(0))
                UltraTree1.SelectedNodes(0).Remove()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub DeleteSubMenu(ByVal Node As Infragistics.Win.UltraWinTree.UltraTreeNode)
        If Node.Nodes.Count > 0 Then
            Dim n As Infragistics.Win.UltraWinTree.UltraTreeNode
            For Each n In Node.Nodes
                DeleteSubMenu(n)
            Next
        End If
        ' Post-order: descendants are deleted before their parent. The key passes through Val and
        ' CInt, so key "15" gives ID 15.
        DeleteMenuFromDB(CInt(Val(Node.Key & "")))
    End Sub

    Private Sub DeleteMenuFromDB(ByVal IDMenu As Integer)
        Dim myCmd As New SqlClient.SqlCommand
        ' There is no Catch here, so a database error propagates to DeleteMenu's handler after the
        ' command is closed.
        Try
            myCmd.Connection = Core.NETCore.Database.Connection
            myCmd.CommandText = "DELETE SHOP_Menu WHERE ID=@ID"
            myCmd.Parameters.AddWithValue("@ID", IDMenu)
            myCmd.ExecuteNonQuery()
        Finally
            Core.NETCore.Database.Close(myCmd)
        End Try
    End Sub

    Private Sub cboLanguage_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLanguage.ValueChanged
        ' Rebuilds the tree for the new language; this also runs during construction, when the
        ' language combo is first filled.
        Init()
    End Sub

    Private Sub cboMenuCategory_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenuCategory.ValueChanged
        Init()
    End Sub

    Private Sub UltraTree1_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles UltraTree1.AfterSelect
        SetTlacitka()
        ' Reports the first newly selected key, or -1 when nothing is selected. The root is also
        ' keyed -1, so the host cannot tell the root from an empty selection.
        If e.NewSelections.Count > 0 Then
            RaiseEvent OnSelect(e.NewSelections.Item(0).Key)
        Else
            RaiseEvent OnSelect(-1)
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                AddMenu()
            Case "Delete"
                DeleteMenu()
            Case "Refresh"
                ' Reloads everything from the database and leaves the root selected.
                Init()
            Case "Expand"
                UltraTree1.ExpandAll()
            Case "Collapse"
                UltraTree1.CollapseAll()
        End Select
    End Sub

End Class
