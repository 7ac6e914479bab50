' Shows the e-shop folder hierarchy from SKLAD_Produkty_EshopStructure as a checkbox tree and
' records which folders are linked to one group, or to several groups, in
' SKLAD_Produkty_EshopStructure_Connection. A public Init overload fixes the target (one group ID
' or a list of IDs) and calls LoadTopFolder, which rebuilds the tree under a fixed node keyed -1.
' Save then turns the checked nodes into link rows. Checking a node also checks its ancestors and
' unchecking clears its descendants, so Save can stop descending at an unchecked node. Toolbar
' clicks edit the folder records themselves, while SetTlacitka keeps tool availability in step
' with the selection and with the copy/cut IDs held in fields.
Imports IDs = IxleZa.Produkty.ProductEditor.Indexer.IDsSearchEngine.TypKodovani
Imports Translator = Core.Translation.Translator
Imports Core
Imports Core.Ciselniky
Imports Ixleza.Controls.ITreeView
Imports Infragistics.Win.UltraWinTree

Public Class ctlEshopStructure

    ''' <summary>
    ''' Only LoadTopFolder reads this, so it must be set before Init to control whether loaded nodes
    ''' get checkboxes; LoadSubFolders and AddFolder give nodes checkboxes regardless.
    ''' </summary>
    Public Property ViewCheckboxes As Boolean = True


    ''' <summary>
    ''' In single-group mode the group's links are deleted and rebuilt from the checked nodes, so
    ''' the database ends up matching the tree. In list mode each listed ID gets a link for every
    ''' checked folder, and existing links are kept unless RewriteAll is True, which clears each
    ''' ID's links first. The tree must already be loaded by Init, because both paths start from
    ''' UltraTree1.Nodes(0), the fixed top node. If there is no group ID above zero and the list is
    ''' empty, nothing is written.
    ''' </summary>
    Public Sub Save(Optional ByVal RewriteAll As Boolean = False)

        If iIDSkupina > 0 Then
            ' Clearing first is what makes unchecked folders lose their link, because SaveNodes
            ' only ever inserts rows.
            Dim cmd As New SqlClient.SqlCommand("DELETE   SKLAD_Produkty_EshopStructure_Connection WHERE ID_Skupina=" & iIDSkupina, Core.NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)

            ' Starts from the top node's children, so the top node itself is never stored as a
            ' folder.
            SaveNodes(UltraTree1.Nodes(0), iIDSkupina)
        ElseIf iIDs.Count > 0 Then
            For Each ID As Integer In iIDs
                ' Without RewriteAll, a link the user unchecked stays in the database, since
                ' SaveNodes only adds rows.
                If RewriteAll Then
                    Dim cmd As New SqlClient.SqlCommand("DELETE   SKLAD_Produkty_EshopStructure_Connection WHERE ID_Skupina=" & ID, Core.NETCore.Database.Connection)
                    cmd.ExecuteNonQuery()
                    NETCore.Database.Close(cmd)
                End If

                SaveNodes(UltraTree1.Nodes(0), ID)
            Next
        End If


    End Sub
    ''' <summary>
    ''' Walks the children of ParentNode depth-first and inserts a link for each checked node,
    ''' descending only into checked nodes. Example: with A checked, its child B unchecked and its
    ''' child C checked, rows are written for A and C; B's subtree is not visited.
    ''' </summary>
    Private Sub SaveNodes(ByVal ParentNode As UltraTreeNode, ByVal IDSkupina As Integer)
        For Each Node As UltraTreeNode In ParentNode.Nodes
            If Node.CheckedState = CheckState.Checked Then
                ' The IF NOT EXISTS guard keeps a pair from being inserted twice, which matters in
                ' list mode without RewriteAll, where links may already exist. Val turns the
                ' string key into a number, and a non-numeric key gives 0.
                Dim cmd As New SqlClient.SqlCommand("IF NOT EXISTS (SELECT * FROM SKLAD_Produkty_EshopStructure_Connection WHERE ID_Skupina=" & IDSkupina & " AND ID_Slozka=" & Val(Node.Key & "") & ") BEGIN " &
                                                    "INSERT     SKLAD_Produkty_EshopStructure_Connection  (ID_Skupina, ID_Slozka) " &
                                                    "SELECT " & IDSkupina & ", " & Val(Node.Key & "") &
                                                    " END ", Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                NETCore.Database.Close(cmd)

                If Node.Nodes.Count > 0 Then
                    SaveNodes(Node, IDSkupina)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stays -1 in list mode. Save uses single-group mode only when this is above zero. Both load
    ''' queries embed it unconditionally, so in list mode the checkboxes show the links stored for
    ''' ID_Skupina -1.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    ''' <summary>
    ''' Groups targeted in list mode. Save loops over this list only when iIDSkupina is not above
    ''' zero.
    ''' </summary>
    Dim iIDs As New List(Of Integer)
    ''' <summary>
    ''' Set only by the public Init overloads; the private Init used for reloads leaves it
    ''' unchanged.
    ''' </summary>
    Public isInitialized As Boolean = False
    Public Sub Init(ByVal IDs As List(Of Integer))
        iIDs = IDs
        LoadTopFolder()
        isInitialized = True
    End Sub
    ''' <summary>
    ''' Calling both overloads on one instance leaves iIDSkupina and iIDs both set, and Save then
    ''' prefers the group ID when it is above zero.
    ''' </summary>
    Public Sub Init(ByVal IDSkupina As Integer)
        iIDSkupina = IDSkupina
        LoadTopFolder()
        isInitialized = True
    End Sub

    ''' <summary>
    ''' Reloads the tree in whatever mode the public Init set up; the refresh tool and the root-flag
    ''' methods use it.
    ''' </summary>
    Private Sub Init()
        LoadTopFolder()
    End Sub

    ''' <summary>
    ''' Shared appearances: ap for plain folders, aproot for IsRoot, apTop for IsTop and apTopARoot
    ''' for both. Every node of one kind references the same object, so changing an appearance's
    ''' properties affects all those nodes.
    ''' </summary>
    Dim ap As New Infragistics.Win.Appearance("APNode")
    Dim aproot As New Infragistics.Win.Appearance("APRootNode")
    Dim apTop As New Infragistics.Win.Appearance("APTop")
    Dim apTopARoot As New Infragistics.Win.Appearance("APTopARoot")
    ''' <summary>
    ''' Builds the whole tree from one query. Each row is attached under the node whose key equals
    ''' its ID_Parent, so a parent must be inserted before its children, and the ORDER BY on
    ''' computed depth ensures this. A row whose parent node is not yet in the tree is skipped
    ''' silently.
    ''' </summary>
    Private Sub LoadTopFolder()
        ap.Image = My.Resources.Folder
        aproot.Image = My.Resources.Monitor_Configuration
        apTop.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        apTop.Image = My.Resources.Folder
        apTopARoot.Image = My.Resources.Monitor_Configuration
        apTopARoot.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' Clearing first drops all nodes, check states and the selection, so every reload starts
        ' from the database state.
        UltraTree1.Nodes.Clear()


        Dim Node As UltraTreeNode
        ' Key -1 is the fixed top node. Folders whose ID_Parent is -1 attach here, and SetTlacitka
        ' treats key -1 as the top node, leaving it without rename, delete or settings.
        Node = UltraTree1.Nodes.Add(-1, "Univerzální díly")
        Node.LeftImages.Add(My.Resources.Monitor_Configuration)
        Node.Expanded = True
        Node.Selected = True
        ' Standard style gives the top node no checkbox for the user to click.
        Node.Override.NodeStyle = NodeStyle.Standard

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection
        Dim reader As SqlClient.SqlDataReader = Nothing
        Try
            ' The derived LevelSort table counts each folder's ancestors by joining the table to
            ' itself up to ten times along ID_Parent; IDLevel is the deepest join that found a
            ' row. Example: folder 3 with ID_Parent -1 (no such row) gets 0, and its child 5 gets
            ' 1, so 3 is read and inserted first. Folders with ten or more ancestors all get 10.
            ' Selected is 1 when the LEFT JOIN, filtered by iIDSkupina, finds a link row.
            cmd.CommandText = "SELECT     SKLAD_Produkty_EshopStructure.ID, " &
       "           SKLAD_Produkty_EshopStructure.ID_Parent , " &
       "           SKLAD_Produkty_EshopStructure.Nazev, " &
       "           CASE WHEN isnull(SKLAD_Produkty_EshopStructure_Connection.ID,0)=0 THEN 0 ELSE 1 END as Selected, " &
       "           isnull(SKLAD_Produkty_EshopStructure.IsRoot,0) as IsRoot, " &
       "           isnull(SKLAD_Produkty_EshopStructure.IsTop,0) as IsTop" &
       " FROM       SKLAD_Produkty_EshopStructure " &
       "           LEFT JOIN " &
       "           (SELECT ID, ID_Skupina, ID_Slozka FROM SKLAD_Produkty_EshopStructure_Connection WHERE ID_Skupina=" & iIDSkupina & ") SKLAD_Produkty_EshopStructure_Connection " &
       "           ON SKLAD_Produkty_EshopStructure.ID=SKLAD_Produkty_EshopStructure_Connection.ID_Slozka " &
"			JOIN  " &
"			(SELECT EST.ID ,CASE WHEN L10.ID IS NOT NULL THEN 10 ELSE CASE WHEN L9.ID IS NOT NULL THEN 9 ELSE CASE WHEN L8.ID IS NOT NULL THEN 8 ELSE CASE WHEN L7.ID IS NOT NULL THEN 7 ELSE CASE WHEN L6.ID IS NOT NULL THEN 6 ELSE CASE WHEN L5.ID IS NOT NULL THEN 5 ELSE CASE WHEN L4.ID IS NOT NULL THEN 4 ELSE CASE WHEN L3.ID IS NOT NULL THEN 3 ELSE CASE WHEN L2.ID IS NOT NULL THEN 2 ELSE CASE WHEN L1.ID IS NOT NULL THEN 1 ELSE 0 END END END END END END END END END END  as IDLevel " &
"			FROM SKLAD_Produkty_EshopStructure EST " &
"			LEFT JOIN " &
"			SKLAD_Produkty_EshopStructure L1 ON L1.ID = EST.ID_Parent  " &
"			LEFT JOIN " &
"			SKLAD_Produkty_EshopStructure L2 ON L2.ID = L1.ID_Parent  " &
"			LEFT JOIN " &
"			SKLAD_Produkty_EshopStructure L3 ON L3.ID = L2.ID_Parent  " &
"			LEFT JOIN " &
"			SKLAD_Produkty_EshopStructure L4 ON L4.ID = L3.ID_Parent  " &
"			LEFT JOIN " &
"			SKLAD_Produkty_EshopStructure L5 ON L5.ID = L4.ID_Parent  " &
"			LEFT JOIN " &
"			SKLAD_Produkty_EshopStructure L6 ON L6.ID = L5.ID_Parent  " &
"			LEFT JOIN " &
"			SKLAD_Produkty_EshopStructure L7 ON L7.ID = L6.ID_Parent  " &
"			LEFT JOIN " &
"			SKLAD_Produkty_EshopStructure L8 ON L8.ID = L7.ID_Parent  " &
"			LEFT JOIN " &
"			SKLAD_Produkty_EshopStructure L9 ON L9.ID = L8.ID_Parent  " &
"			LEFT JOIN " &
"			SKLAD_Produkty_EshopStructure L10 ON L10.ID = L9.ID_Parent ) LevelSort " &
"			ON LevelSort.ID=SKLAD_Produkty_EshopStructure.id" &
            " ORDER BY	LevelSort.IDLevel , " &
            "isnull(SortIndex,0), Nazev "

            reader = cmd.ExecuteReader
            Do While reader.Read
                ' Trim turns the ID_Parent value into a string for the key lookup; Nothing means
                ' the parent has not been added, and the row is dropped.
                Dim n As UltraTreeNode = UltraTree1.GetNodeByKey(Trim(reader("ID_Parent")))
                If n IsNot Nothing Then
                    ' The database ID becomes the node key, which Save, rename, delete and the
                    ' toolbar later read back as the folder ID.
                    Dim Node2 As UltraTreeNode = n.Nodes.Add(reader("ID"), reader("Nazev"))
                    ' The 0/1 flags convert to Boolean. IsRoot wins over IsTop here, and the check
                    ' below replaces the appearance when both flags are set.
                    If reader("IsRoot") Then
                        Node2.Override.NodeAppearance = aproot
                    ElseIf reader("IsTop") Then
                        Node2.Override.NodeAppearance = apTop
                    Else
                        Node2.Override.NodeAppearance = ap
                    End If

                    ' And on the two 0/1 values gives 1 only when both are 1; for example IsRoot=1
                    ' and IsTop=1 selects apTopARoot.
                    If reader("IsTop") And reader("IsRoot") Then
                        Node2.Override.NodeAppearance = apTopARoot
                    End If

                    If ViewCheckboxes Then
                        Node2.Override.NodeStyle = NodeStyle.CheckBox
                        ' Val of the Selected text maps 1 to checked and anything else to
                        ' unchecked.
                        If Val(reader("Selected") & "") = 1 Then
                            Node2.CheckedState = CheckState.Checked
                        Else
                            Node2.CheckedState = CheckState.Unchecked
                        End If
                    Else
                        Node2.Override.NodeStyle = NodeStyle.Standard
                    End If

                End If

            Loop

        Catch ex As Exception
            ' Reports the error; the nodes added before the failure stay in the tree.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Closes the reader and command on both the success path and the error path.
            NETCore.Database.Close(reader, cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the children of ParentNode and, through recursion, their whole subtrees, issuing one
    ''' query per node. A node that already has children is left alone, so calling this on a
    ''' populated branch adds nothing. Unlike LoadTopFolder, it always uses checkbox style.
    ''' </summary>
    Private Sub LoadSubFolders(ByVal ParentNode As UltraTreeNode)
        Try
            If ParentNode.Nodes.Count > 0 Then Exit Sub

            Dim cmd As New SqlClient.SqlCommand("SELECT     SKLAD_Produkty_EshopStructure.ID, " &
               "           SKLAD_Produkty_EshopStructure.ID_Parent , " &
               "           SKLAD_Produkty_EshopStructure.Nazev, " &
               "           CASE WHEN isnull(SKLAD_Produkty_EshopStructure_Connection.ID,0)=0 THEN 0 ELSE 1 END as Selected, " &
               "           isnull(SKLAD_Produkty_EshopStructure.IsRoot,0) as IsRoot, " &
               "           isnull(SKLAD_Produkty_EshopStructure.IsTop,0) as IsTop" &
               " FROM       SKLAD_Produkty_EshopStructure " &
               "           LEFT JOIN " &
               "           (SELECT ID, ID_Skupina, ID_Slozka FROM SKLAD_Produkty_EshopStructure_Connection WHERE ID_Skupina=" & iIDSkupina & ") SKLAD_Produkty_EshopStructure_Connection " &
               "           ON SKLAD_Produkty_EshopStructure.ID=SKLAD_Produkty_EshopStructure_Connection.ID_Slozka" &
               " WHERE      ID_Parent=" & ParentNode.Key & " ORDER BY isnull(SortIndex,0),Nazev ", NETCore.Database.Connection)

            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            Do While reader.Read
                Dim Node2 As UltraTreeNode = ParentNode.Nodes.Add(reader("ID"), reader("Nazev"))
                If reader("IsRoot") Then
                    Node2.Override.NodeAppearance = aproot
                ElseIf reader("IsTop") Then
                    Node2.Override.NodeAppearance = apTop
                Else
                    Node2.Override.NodeAppearance = ap
                End If

                If reader("IsTop") And reader("IsRoot") Then
                    Node2.Override.NodeAppearance = apTopARoot
                End If

                Node2.Override.NodeStyle = NodeStyle.CheckBox
                If Val(reader("Selected") & "") = 1 Then
                    Node2.CheckedState = CheckState.Checked
                Else
                    Node2.CheckedState = CheckState.Unchecked
                End If

                ' Recursing here fills the full subtree under each child before the loop moves on
                ' to the next sibling.
                LoadSubFolders(Node2)
            Loop
            NETCore.Database.Close(reader, cmd)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    Dim iInitialized As Boolean = False
    ''' <summary>
    ''' Read-only view of isInitialized, which becomes True once either public Init has run.
    ''' </summary>
    Public ReadOnly Property Initialized As Boolean
        Get
            Return isInitialized
        End Get
    End Property

    ''' <summary>
    ''' Keeps the checked set closed toward the root: checking a node checks its ancestors, and
    ''' unchecking clears its whole subtree. An indeterminate state triggers neither.
    ''' </summary>
    Private Sub UltraTree1_AfterCheck(sender As Object, e As NodeEventArgs) Handles UltraTree1.AfterCheck
        If e.TreeNode.CheckedState = CheckState.Checked Then
            CheckParentNode(e.TreeNode)
        ElseIf e.TreeNode.CheckedState = CheckState.Unchecked Then
            UncheckChildNodes(e.TreeNode)
        End If
    End Sub
    ''' <summary>
    ''' Recursion ends when Node.Parent is Nothing: the member access then throws and the empty
    ''' Catch stops it, so the top node is the last node changed.
    ''' </summary>
    Private Sub CheckParentNode(ByVal Node As UltraTreeNode)
        Try
            Node.Parent.CheckedState = CheckState.Checked
            CheckParentNode(Node.Parent)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Clears every descendant depth-first, each child before its own children.
    ''' </summary>
    Private Sub UncheckChildNodes(ByVal Node As UltraTreeNode)
        Try
            For i As Integer = 0 To Node.Nodes.Count - 1
                Node.Nodes(i).CheckedState = CheckState.Unchecked
                UncheckChildNodes(Node.Nodes(i))
            Next
        Catch
        End Try
    End Sub

    Private Sub UltraTree1_BeforeExpand(ByVal sender As Object, ByVal e As CancelableNodeEventArgs) Handles UltraTree1.BeforeExpand
    End Sub
    ''' <summary>
    ''' Carries the selected folder's ID, or -1 when the selection is empty or holds several nodes.
    ''' The top node's key is also -1, so listeners see the same value in both cases.
    ''' </summary>
    Public Event OnSelect(ByVal ID As Integer)

    Private Sub UltraTree1_AfterSelect(sender As Object, e As SelectEventArgs) Handles UltraTree1.AfterSelect
        Try
            If UltraTree1.SelectedNodes.Count = 1 Then
                ' Val converts the string key; exceptions from listeners or from SetTlacitka are
                ' swallowed by the empty Catch.
                RaiseEvent OnSelect(Val(e.NewSelections(0).Key))
            Else
                RaiseEvent OnSelect(-1)
            End If
            SetTlacitka()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes tool states right before a tool activates, so they match the current selection
    ''' and copy/cut IDs even if no AfterSelect has fired since those changed.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeToolActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.CancelableToolEventArgs) Handles UltraToolbarsManager1.BeforeToolActivate
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Saves the edited label, using the node key as the folder ID. The name is passed as a
    ''' parameter and cut to 50 characters for the database, while the tree keeps the full text
    ''' until the next reload. AddFolder relies on this handler to store the name typed for a new
    ''' folder.
    ''' </summary>
    Private Sub UltraTree1_AfterLabelEdit(sender As Object, e As NodeEventArgs) Handles UltraTree1.AfterLabelEdit
        Try
            Dim cmd As New SqlClient.SqlCommand("UPDATE SKLAD_Produkty_EshopStructure " &
                                                " SET Nazev=@Nazev " &
                                                "WHERE ID=" & e.TreeNode.Key, NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@Nazev", Strings.Left(e.TreeNode.Text & "", 50))

            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Node keys are strings compared with numbers, so VB converts them. Key -1 is the top node,
    ''' keys below -1 have most tools disabled, and real folder IDs are above -1. Example: selecting
    ''' the key "-1" leaves copy, cut and properties enabled but disables settings, delete and
    ''' rename. Paste is enabled only while a copied or cut ID is held.
    ''' </summary>
    Private Sub SetTlacitka()
        If UltraTree1.SelectedNodes.Count = 0 Then
            UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Kopírovat").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Vyjmout").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Setting").SharedProps.Enabled = False
        ElseIf UltraTree1.SelectedNodes(0).Key < -1 Then
            UltraToolbarsManager1.Tools("Nová").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Kopírovat").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Vyjmout").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Setting").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Kopírovat").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Vyjmout").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = True
            If UltraTree1.SelectedNodes(0).Key > -1 Then
                UltraToolbarsManager1.Tools("Setting").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Setting").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = False
            End If

            If CopiedID <> -1 Or CuttedID <> -1 Then
                UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = False
            End If
        End If


        ' Root and top tools are unavailable with no selection or on the top node. Otherwise two
        ' database reads, through RootFolder and TopCategory, make exactly one tool of each
        ' add/remove pair available.
        If UltraTree1.SelectedNodes.Count = 0 OrElse UltraTree1.SelectedNodes(0).Key = -1 Then
            UltraToolbarsManager1.Tools("RootFolderAdd").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("RootFolderRemove").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("AddTop").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("RemoveTop").SharedProps.Enabled = False
        Else
            If RootFolder(UltraTree1.SelectedNodes(0).Key) Then
                UltraToolbarsManager1.Tools("RootFolderAdd").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("RootFolderRemove").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("RootFolderAdd").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("RootFolderRemove").SharedProps.Enabled = False
            End If

            If TopCategory(UltraTree1.SelectedNodes(0).Key) Then
                UltraToolbarsManager1.Tools("AddTop").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("RemoveTop").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("AddTop").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("RemoveTop").SharedProps.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Dispatches on the tool key. Every action except refresh and Setting first checks access
    ''' right 482 and returns silently when the right is missing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim Key As String = e.Tool.Key
        Select Case Key
            Case "Nová"
                If Not NETCore.Users.AccessRightManager.OveritOpravneni(482) Then Exit Sub
                AddFolder()
            Case "Vložit"
                If Not NETCore.Users.AccessRightManager.OveritOpravneni(482) Then Exit Sub
                StartPasteFolder()
            Case "Kopírovat"
                If Not NETCore.Users.AccessRightManager.OveritOpravneni(482) Then Exit Sub
                StartCopyFolder()
            Case "Vyjmout"
                If Not NETCore.Users.AccessRightManager.OveritOpravneni(482) Then Exit Sub
                StartCutFolder()
            Case "Přejmenovat"
                If Not NETCore.Users.AccessRightManager.OveritOpravneni(482) Then Exit Sub
                RenameFolder()
            Case "Odstranit"
                If Not NETCore.Users.AccessRightManager.OveritOpravneni(482) Then Exit Sub
                ' Delete asks for confirmation using localized text 839 and stops on any answer
                ' other than Yes.
                If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(839), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                DeleteFolder()
            Case "Aktualizovat"
                ' Reloads from the database in the current mode, which discards check changes that
                ' have not been saved.
                Init()
            Case "Setting"
                ' The dialog receives the folder key; on OK only the node's text is refreshed from
                ' FolderName.
                Dim frm As New SetEshopStructure(UltraTree1.SelectedNodes(0).Key)
                If frm.ShowDialog = DialogResult.OK Then
                    UltraTree1.SelectedNodes(0).Text = frm.FolderName
                End If
            Case "RootFolderAdd"
                If Not NETCore.Users.AccessRightManager.OveritOpravneni(482) Then Exit Sub
                RootFolderAdd(UltraTree1.SelectedNodes(0).Key)
            Case "RootFolderRemove"
                If Not NETCore.Users.AccessRightManager.OveritOpravneni(482) Then Exit Sub
                RootFolderRemove(UltraTree1.SelectedNodes(0).Key)
            Case "AddTop"
                If Not NETCore.Users.AccessRightManager.OveritOpravneni(482) Then Exit Sub
                TopCategoryAdd(UltraTree1.SelectedNodes(0).Key)
            Case "RemoveTop"
                If Not NETCore.Users.AccessRightManager.OveritOpravneni(482) Then Exit Sub
                TopCategoryRemove(UltraTree1.SelectedNodes(0).Key)
            Case "AddRelated"
                If Not NETCore.Users.AccessRightManager.OveritOpravneni(482) Then Exit Sub
                ' The related-items editor gets the folder key and the current group ID, which is
                ' -1 in list mode.
                Dim frm As New EditRelated(UltraTree1.SelectedNodes(0).Key)
                frm.Init(iIDSkupina)
                frm.ShowDialog()
        End Select
    End Sub


    ''' <summary>
    ''' Needs a selection; the new folder becomes a child of the selected node. The UPDATE only sets
    ''' the parent and a default name, so it expects NewID to return the ID of a row that already
    ''' exists. The node is created with the same key, selected, and put into label edit, so
    ''' AfterLabelEdit saves the name the user types.
    ''' </summary>
    Public Sub AddFolder()
        If UltraTree1.SelectedNodes.Count > 0 Then
            Dim newID As Integer = NETCore.Database.NewID("SKLAD_Produkty_EshopStructure")
            Dim cmd As New SqlClient.SqlCommand("UPDATE SKLAD_Produkty_EshopStructure SET ID_Parent=" & UltraTree1.SelectedNodes(0).Key & " , Nazev='Nová složka' WHERE ID=" & newID, NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)

            Dim Node As UltraTreeNode = UltraTree1.SelectedNodes(0).Nodes.Add(newID, "Nová složka")
            Node.Selected = True
            Node.LeftImages.Add(My.Resources.Folder)
            Node.Override.NodeStyle = NodeStyle.CheckBox
            Node.BeginEdit()


        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected folder and every descendant in the tree from the database, then removes
    ''' the node. The node is removed only if every delete succeeded; otherwise HandleErr reports
    ''' the error.
    ''' </summary>
    Public Sub DeleteFolder()
        Try
            If UltraTree1.SelectedNodes.Count > 0 Then
                'Odstranění z db!!!
                DeleteSubFolder(UltraTree1.SelectedNodes(0))

                UltraTree1.SelectedNodes(0).Remove()
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Post-order: children are deleted before their parent, and for each folder the link rows are
    ''' deleted before the folder row.
    ''' </summary>
    Private Sub DeleteSubFolder(ByVal Node As UltraTreeNode)
        If Node.Nodes.Count > 0 Then
            For Each lNode As UltraTreeNode In Node.Nodes
                DeleteSubFolder(lNode)
            Next
        End If
        Dim cmd As New SqlClient.SqlCommand("DELETE SKLAD_Produkty_EshopStructure_Connection WHERE ID_Slozka=" & Val(Node.Key & ""), NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        NETCore.Database.Close(cmd)

        cmd = New SqlClient.SqlCommand("DELETE SKLAD_Produkty_EshopStructure WHERE ID=" & Val(Node.Key & ""), NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        NETCore.Database.Close(cmd)
    End Sub

    Public Sub RenameFolder()
        If UltraTree1.SelectedNodes.Count > 0 Then
            UltraTree1.SelectedNodes(0).BeginEdit()
        End If
    End Sub
    Public Sub ShowProperties()
        If UltraTree1.SelectedNodes.Count > 0 Then
            Select Case UltraTree1.SelectedNodes(0).Key
                Case -1
                Case -2
                Case -3

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Stores IsRoot and then reloads the whole tree through Init, so the image set here is
    ''' replaced by the reloaded appearance and the selection returns to the top node.
    ''' </summary>
    Public Sub RootFolderAdd(ByVal ID As Integer)
        UltraTree1.SelectedNodes(0).LeftImages.Clear()
        UltraTree1.SelectedNodes(0).LeftImages.Add(My.Resources.Monitor_Configuration)

        RootFolder(ID) = True
        Init()
    End Sub
    ''' <summary>
    ''' Mirror of RootFolderAdd: clears the flag and reloads, with the same effect on appearance and
    ''' selection.
    ''' </summary>
    Public Sub RootFolderRemove(ByVal ID As Integer)
        UltraTree1.SelectedNodes(0).LeftImages.Clear()
        UltraTree1.SelectedNodes(0).LeftImages.Add(My.Resources.Folder)

        RootFolder(ID) = False
        Init()
    End Sub
    ''' <summary>
    ''' Unlike the root-flag methods, this only changes the selected node's appearance and writes
    ''' IsTop, with no reload. The root flag is read from the database to choose between the
    ''' combined and the plain top appearance.
    ''' </summary>
    Public Sub TopCategoryAdd(ByVal ID As Integer)
        If RootFolder(ID) Then
            UltraTree1.SelectedNodes(0).Override.NodeAppearance = apTopARoot
        Else
            UltraTree1.SelectedNodes(0).Override.NodeAppearance = apTop
        End If
        TopCategory(ID) = True
    End Sub
    ''' <summary>
    ''' Mirror of TopCategoryAdd, restoring the root or the plain appearance.
    ''' </summary>
    Public Sub TopCategoryRemove(ByVal ID As Integer)
        If RootFolder(ID) Then
            UltraTree1.SelectedNodes(0).Override.NodeAppearance = aproot
        Else
            UltraTree1.SelectedNodes(0).Override.NodeAppearance = ap
        End If
        TopCategory(ID) = False
    End Sub


    ''' <summary>
    ''' hodnota True -- označuje root folder
    ''' </summary>
    ''' <param name="ID">ID z tabulky SKLAD_Produkty_EshopStructure</param>
    Default Public Property RootFolder(ByVal ID As Integer) As Boolean
        Get
            ' Reads IsRoot for ID and converts the 0/1 result to Boolean. A missing row (Nothing)
            ' gives False, and so does an error, which is shown in a message box. As the class's
            ' Default property it can also be written as ctl(ID).
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Core.NETCore.Database.Connection
            Try

                cmd.CommandText = "select isnull(IsRoot,0) as IsRoot from SKLAD_Produkty_EshopStructure where ID = " & ID

                Return cmd.ExecuteScalar()
            Catch ex As Exception
                Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodInfo.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation)
            Finally
                NETCore.Database.Close(cmd)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Core.NETCore.Database.Connection
            Try

                ' IIf turns the Boolean into 1 or 0. Errors are shown, not rethrown, so callers
                ' such as RootFolderAdd continue and reload anyway.
                cmd.CommandText = "update SKLAD_Produkty_EshopStructure set IsRoot = " & IIf(value, 1, 0) & " where ID = " & ID
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodInfo.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation)
            Finally
                NETCore.Database.Close(cmd)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' hodnota True -- označuje top kategorii
    ''' </summary>
    ''' <param name="ID">ID z tabulky SKLAD_Produkty_EshopStructure</param>
    Public Property TopCategory(ByVal ID As Integer) As Boolean
        Get
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Core.NETCore.Database.Connection
            Try

                ' Same pattern as RootFolder, for the IsTop column: a missing row or an error
                ' gives False.
                cmd.CommandText = "select isnull(IsTop,0) as IsTop from SKLAD_Produkty_EshopStructure where ID = " & ID

                Return cmd.ExecuteScalar()
            Catch ex As Exception
                Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodInfo.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation)
            Finally
                NETCore.Database.Close(cmd)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Core.NETCore.Database.Connection
            Try

                ' A failure only shows a message, and by then TopCategoryAdd or TopCategoryRemove
                ' has already changed the node's appearance.
                cmd.CommandText = "update SKLAD_Produkty_EshopStructure set IsTop = " & IIf(value, 1, 0) & " where ID = " & ID
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodInfo.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation)
            Finally
                NETCore.Database.Close(cmd)
            End Try
        End Set
    End Property


    Private Sub StartPasteFolder()

    End Sub
    ''' <summary>
    ''' Copy ID, where -1 means empty. StartCopyFolder and StartCutFolder each set one of CopiedID
    ''' and CuttedID and reset the other, so at most one is held.
    ''' </summary>
    Private CopiedID As Integer = -1

    Private Sub StartCopyFolder()
        CopiedID = UltraTree1.SelectedNodes(0).Key
        CuttedID = -1
    End Sub

    ''' <summary>
    ''' Cut ID, with the same -1 convention; SetTlacitka enables paste while either ID is set.
    ''' </summary>
    Private CuttedID As Integer = -1

    Private Sub StartCutFolder()
        CopiedID = -1
        CuttedID = UltraTree1.SelectedNodes(0).Key
    End Sub
    ''' <summary>
    ''' Pastes under the selected node. Because only one of the two IDs is set at a time, at most
    ''' one branch runs. Neither ID is reset afterwards, so the same folder can be pasted again.
    ''' </summary>
    Public Sub PasteFolder()


        If CopiedID <> -1 Then
            CopyFolder(CopiedID, UltraTree1.SelectedNodes(0).Key)
        End If
        If CuttedID <> -1 Then
            MoveFolder(CuttedID, UltraTree1.SelectedNodes(0).Key)
        End If


    End Sub
    ''' <summary>
    ''' Allocates a new folder ID, passes it with the target parent to CopyFolderRecord, and adds a
    ''' node keyed NewID under the parent's node, named after the copied node. Both IDs must have
    ''' nodes in the tree, because GetNodeByKey returns Nothing for a missing key and the call on it
    ''' then throws.
    ''' </summary>
    Public Sub CopyFolder(ByVal IDCopied As Integer, ByVal IDNewParent As Integer)
        Dim NewID As Integer = NETCore.Database.NewID("SKLAD_Produkty_EshopStructure")
        CopyFolderRecord(IDCopied, NewID, IDNewParent)

        UltraTree1.GetNodeByKey(IDNewParent).Nodes.Add(NewID, UltraTree1.GetNodeByKey(IDCopied).Text)

    End Sub
    Public Sub MoveFolder(ByVal IDMoved As Integer, ByVal IDNewParent As Integer)

    End Sub

    Private Sub CopyFolderRecord(ByVal SrcID As Integer, ByVal DestID As Integer, ByVal NewParentID As Integer)

    End Sub

    Private Sub CopySubFoldesrRecord(ByVal SrcID As Integer, ByVal DestID As Integer, ByVal NewParentID As Integer)

    End Sub

    ''' <summary>
    ''' Clears iIDs, which is the same list object passed to Init, so the caller's list is emptied
    ''' as well when the control is disposed.
    ''' </summary>
    Private Sub ctlEshopStructure_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        iIDs.Clear()
    End Sub
End Class
