' Lets the user link one e-shop structure folder to a set of related folders and stores those
' links in SKLAD_Produkty_EshopStructure_Related. Both trees are built from the same folder table.
' Tree 1 acts as a single choice of the main folder, and tree 2 as a multi-choice of related
' folders. Checking a folder in tree 1 records it as the main folder and reloads its stored links
' into tree 2. Check changes in tree 2 keep iIDSelectedChildNodes in step, and saving replaces
' every stored row for the main folder with that list.
Imports Core.NETCore
Imports Ixleza.Controls
Imports Core.NETCore.Localization
Imports ADODB
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports System.Reflection
Imports SDO = System.Data.SqlClient

Public Class EditRelated
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set to True by Init once both trees are filled and expanded.
    ''' </summary>
    Public isInitialized As Boolean = False
    ''' <summary>
    ''' Group whose folder connections the tree query joins against; it stays -1 until Init runs.
    ''' </summary>
    Dim iIDSkupina As Integer = -1
    ''' <summary>
    ''' Folder ID that tree 1 starts with checked, taken from the constructor.
    ''' </summary>
    Dim iIDInitNode As Integer = -1
    ''' <summary>
    ''' Key of the main folder checked in tree 1. It is the ParentID for both loading and saving
    ''' links, and it stays -1 until a folder in tree 1 gets checked.
    ''' </summary>
    Dim iIDSelectMainNode As Integer = -1
    ''' <summary>
    ''' IDs of the folders checked in tree 2, kept free of duplicates; Uloz writes exactly these
    ''' IDs.
    ''' </summary>
    Dim iIDSelectedChildNodes As New List(Of Integer)

    Public Sub New(ByVal InitNode As Integer)
        InitializeComponent()
        iIDInitNode = InitNode
    End Sub

    Public Sub Init(ByVal IDSkupina As Integer)
        iIDSkupina = IDSkupina
        LoadTopFolder()
        isInitialized = True
        UltraTree1.ExpandAll()
        UltraTree2.ExpandAll()
        ' Loads the links of whatever main folder tree 1 holds after loading, or of ParentID -1 if
        ' no folder was checked.
        LoadVazby(iIDSelectMainNode)
    End Sub

    ''' <summary>
    ''' Shared appearances that LoadSubFolders assigns per node; their images and bold fonts are set
    ''' in LoadTopFolder.
    ''' </summary>
    Private ap As New Appearance("APNode")
    Private aproot As New Appearance("APRootNode")
    Private apTop As New Appearance("APTop")
    Private apTopARoot As New Appearance("APTopARoot")

    ''' <summary>
    ''' Rebuilds both trees from scratch under a top node with key -1, which the folder query takes
    ''' as the parent of the first level. Tree 1 is filled before tree 2. The top nodes keep the
    ''' standard style, so unlike the folders below them they have no checkbox.
    ''' </summary>
    Private Sub LoadTopFolder()
        ap.Image = My.Resources.Folder
        aproot.Image = My.Resources.Monitor_Configuration
        apTop.FontData.Bold = DefaultableBoolean.True
        apTop.Image = My.Resources.Folder
        apTopARoot.Image = My.Resources.Monitor_Configuration
        apTopARoot.FontData.Bold = DefaultableBoolean.True
        UltraTree1.Nodes.Clear()
        UltraTree2.Nodes.Clear()
        Dim newNode1 As UltraTreeNode = UltraTree1.Nodes.Add(-1, "Univerzální díly")
        Dim newNode2 As UltraTreeNode = UltraTree2.Nodes.Add(-1, "Univerzální díly")
        newNode1.LeftImages.Add(My.Resources.Monitor_Configuration)
        newNode2.LeftImages.Add(My.Resources.Monitor_Configuration)
        LoadSubFolders(newNode1, True)
        LoadSubFolders(newNode2, False)
        newNode1.Expanded = True
        newNode1.Selected = True
        newNode1.Override.NodeStyle = NodeStyle.Standard
        newNode2.Expanded = True
        newNode2.Selected = True
        newNode2.Override.NodeStyle = NodeStyle.Standard
    End Sub

    Private Sub LoadSubFolders(ByVal ParentNode As UltraTreeNode, ByVal IsMain As Boolean)
        Try
            If ParentNode.Nodes.Count > 0 Then Exit Sub
            Dim SubFolders As New SDO.SqlCommand("SELECT     SKLAD_Produkty_EshopStructure.ID,            SKLAD_Produkty_EshopStructure.ID_Parent ,            SKLAD_Produkty_EshopStructure.Nazev,            CASE WHEN isnull(SKLAD_Produkty_EshopStructure_Connection.ID,0)=0 THEN 0 ELSE 1 END as Selected,            isnull(SKLAD_Produkty_EshopStructure.IsRoot,0) as IsRoot,            isnull(SKLAD_Produkty_EshopStructure.IsTop,0) as IsTop FROM       SKLAD_Produkty_EshopStructure            LEFT JOIN            (SELECT ID, ID_Skupina, ID_Slozka FROM SKLAD_Produkty_EshopStructure_Connection WHERE ID_Skupina=@IDSkupina) SKLAD_Produkty_EshopStructure_Connection            ON SKLAD_Produkty_EshopStructure.ID=SKLAD_Produkty_EshopStructure_Connection.ID_Slozka WHERE      ID_Parent=@IDParent ORDER BY isnull(SortIndex,0),Nazev ", Core.NETCore.Database.Connection)
            SubFolders.Parameters.AddWithValue("@IDSkupina", iIDSkupina)
            SubFolders.Parameters.AddWithValue("@IDParent", ParentNode.Key)
            Dim Reader As SDO.SqlDataReader = SubFolders.ExecuteReader
            Dim newNode As UltraTreeNode
            While Reader.Read
                newNode = ParentNode.Nodes.Add(Reader("ID"), Reader("Nazev"))
                ' Example: a row with IsRoot=1 and IsTop=1 takes the aproot branch first, then the
                ' check below replaces that with apTopARoot; a row with only IsTop=1 gets apTop.
                If CBool(Reader("IsRoot")) = True Then
                    newNode.Override.NodeAppearance = aproot
                ElseIf CBool(Reader("IsTop")) = True Then
                    newNode.Override.NodeAppearance = apTop
                Else
                    newNode.Override.NodeAppearance = ap
                End If
                If Reader("IsTop") And Reader("IsRoot") Then
                    newNode.Override.NodeAppearance = apTopARoot
                End If
                newNode.Override.NodeStyle = NodeStyle.CheckBox
                ' Only tree 1 (IsMain True) starts with the constructor's folder checked; every
                ' node of tree 2 starts unchecked.
                If CDbl(Val(Reader("ID"))) = iIDInitNode And IsMain = True Then
                    newNode.CheckedState = CheckState.Checked
                Else
                    newNode.CheckedState = CheckState.Unchecked
                End If
                LoadSubFolders(newNode, IsMain)
            End While
            Core.NETCore.Database.Close(Reader, SubFolders)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub UltraTree1_AfterCheck(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles UltraTree1.AfterCheck
        If e.TreeNode.CheckedState = CheckState.Checked Then
            e.TreeNode.CheckedState = CheckState.Checked
            ' Makes tree 1 a single choice: the checked node becomes the main folder, every other
            ' node is unchecked, and tree 2 is reloaded with this folder's links. Unchecking a
            ' node leaves iIDSelectMainNode unchanged.
            iIDSelectMainNode = CInt(e.TreeNode.Key)
            UncheckAllNodes(UltraTree1.Nodes(0), CInt(e.TreeNode.Key))
            LoadVazby(iIDSelectMainNode)
        ElseIf e.TreeNode.CheckedState = CheckState.Unchecked Then
            e.TreeNode.CheckedState = CheckState.Unchecked
        End If
    End Sub

    Private Sub UltraTree2_AfterCheck(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles UltraTree2.AfterCheck
        ' Keeps tree 2 consistent: checking a node also checks all its ancestors, unchecking a
        ' node also unchecks all its descendants, and the ID list follows each change.
        If e.TreeNode.CheckedState = CheckState.Checked Then
            CheckParentNode(e.TreeNode)
            AddToSelectedNodes(CInt(e.TreeNode.Key))
        ElseIf e.TreeNode.CheckedState = CheckState.Unchecked Then
            UncheckChildNodes(e.TreeNode)
            RemoveFromSelectedNodes(CInt(e.TreeNode.Key))
        End If
    End Sub

    ''' <summary>
    ''' Recursively unchecks every node below Node except those whose key equals vynechat, and still
    ''' descends into a skipped node. Node itself is not touched, and the empty Catch swallows any
    ''' error.
    ''' </summary>
    Private Sub UncheckAllNodes(ByVal Node As UltraTreeNode, ByVal vynechat As Integer)
        Try
            For i As Integer = 0 To Node.Nodes.Count - 1
                If CDbl(Node.Nodes(i).Key) <> vynechat Then Node.Nodes(i).CheckedState = CheckState.Unchecked
                UncheckAllNodes(Node.Nodes(i), vynechat)
            Next
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Walks upward and checks each ancestor; at the top node Parent is Nothing, and the empty
    ''' Catch ends the walk.
    ''' </summary>
    Private Sub CheckParentNode(ByVal Node As UltraTreeNode)
        Try
            Node.Parent.CheckedState = CheckState.Checked
            CheckParentNode(Node.Parent)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Despite its name, it checks the nodes below Node whose key equals key, searching the whole
    ''' subtree rather than walking up.
    ''' </summary>
    Private Sub CheckParentNodeByKey(ByVal Node As UltraTreeNode, ByVal key As Integer)
        Try
            For i As Integer = 0 To Node.Nodes.Count - 1
                If CDbl(Node.Nodes(i).Key) = key Then Node.Nodes(i).CheckedState = CheckState.Checked
                CheckParentNodeByKey(Node.Nodes(i), key)
            Next
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Recursively unchecks all descendants of Node and leaves Node itself as it is.
    ''' </summary>
    Private Sub UncheckChildNodes(ByVal Node As UltraTreeNode)
        Try
            For i As Integer = 0 To Node.Nodes.Count - 1
                Node.Nodes(i).CheckedState = CheckState.Unchecked
                UncheckChildNodes(Node.Nodes(i))
            Next
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Clears tree 2 and its ID list, then checks each stored ChildID of the given main folder.
    ''' This method does not fill the list itself; it is refilled only through
    ''' UltraTree2_AfterCheck.
    ''' </summary>
    Private Sub LoadVazby(ByVal iIDSelectMainNode As Integer)
        UncheckAllNodes(UltraTree2.Nodes(0), 0)
        iIDSelectedChildNodes.Clear()
        Dim Command As New SDO.SqlCommand
        Command.Connection = Core.NETCore.Database.Connection
        Try
            Command.CommandText = "select * from SKLAD_Produkty_EshopStructure_Related where ParentID = @ParentID"
            Command.Parameters.AddWithValue("@ParentID", iIDSelectMainNode)
            Dim reader As SDO.SqlDataReader = Command.ExecuteReader
            While reader.Read
                CheckParentNodeByKey(UltraTree2.Nodes(0), CInt(reader("ChildID")))
            End While
            Core.NETCore.Database.Close(reader, Command)
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the stored links of the main folder. It first deletes all of the folder's rows,
    ''' then inserts one row per ID in iIDSelectedChildNodes in a single batched command. An empty
    ''' list leaves the folder with no links.
    ''' </summary>
    Private Sub Uloz()
        Dim Command As New SDO.SqlCommand
        Command.Connection = Core.NETCore.Database.Connection
        Dim sql As New System.Text.StringBuilder
        Try
            Command.CommandText = "delete from SKLAD_Produkty_EshopStructure_Related where ParentID = @ParentID"
            ' The @ParentID parameter stays on the command, and every insert in the batch reuses
            ' it.
            Command.Parameters.AddWithValue("@ParentID", iIDSelectMainNode)
            Command.ExecuteNonQuery()
            Dim index As Integer = 0
            For Each uid As Integer In iIDSelectedChildNodes
                ' Negative IDs, such as the -1 of the top node, are skipped. Index advances only
                ' for appended rows, so the list {5, -1, 8} yields @ChildID0=5 and @ChildID1=8.
                If uid >= 0 Then
                    sql.Append("insert into SKLAD_Produkty_EshopStructure_Related (ParentID,ChildID) values ( @ParentID,@ChildID" & index & " ) ")
                    Command.Parameters.AddWithValue("@ChildID" & index, uid)
                    index += 1
                End If
            Next
            If sql.Length > 0 Then
                Command.CommandText = sql.ToString
                Command.ExecuteNonQuery()
            End If
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub

    Private Sub AddToSelectedNodes(ByVal node As Integer)
        ' List.Remove drops only the first match, so keeping the list free of duplicates here lets
        ' one removal clear an ID completely.
        If iIDSelectedChildNodes.Contains(node) = False Then iIDSelectedChildNodes.Add(node)
    End Sub

    Private Sub RemoveFromSelectedNodes(ByVal node As Integer)
        If iIDSelectedChildNodes.Contains(node) = True Then iIDSelectedChildNodes.Remove(node)
    End Sub

    ''' <summary>
    ''' Save button; writes the current links of the main folder.
    ''' </summary>
    Private Sub IButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IButton2.Click
        Uloz()
    End Sub
End Class
