' Shows a nested store of folders (SMERNICE_Struktura) and documents (SMERNICE) as a tree, and
' lets the user add, rename, edit and delete them through a toolbar. Folder nodes are keyed by
' their ID, document nodes by their ID plus "_F", and the root by "-1", so every handler tells the
' two kinds apart with InStr(Key, "_F") and gets the number back with Val. Nacist clears the tree
' and rebuilds it from the root, and expanding a node reads one further level from the database.
' Selection changes refresh the toolbar buttons and raise ItemSelect with the node's ID, text and
' kind. Deleting a folder walks the stored hierarchy recursively.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Ixleza
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Core
Public Class SmerniceTree
    ''' <summary>
    ''' ID comes from Val of the node key, so a document keyed "12_F" is reported as 12 and the root
    ''' as -1.
    ''' </summary>
    Public Event ItemSelect(ByVal ID As Integer, ByVal Name As String, ByVal Typ As SelectType)
    Public Enum SelectType
        Folder = 1
        File = 2
    End Enum
    ''' <summary>
    ''' The getter gives the folder that holds the selection, so a selected document yields its
    ''' parent folder's ID. It returns -1 when nothing is selected, which is the same value the root
    ''' node gives.
    ''' </summary>
    Public Property SelectedFolder() As Integer
        Get
            If UltraTree1.SelectedNodes.Count > 0 Then
                Return CInt(Val(SelectedFolderNode().Key))
            End If
            Return -1
        End Get
        Set(ByVal value As Integer)
            ' The setter only matches folder keys, because document keys carry "_F". With no match
            ' it clears the current selection instead.
            If Not (UltraTree1.GetNodeByKey(value) Is Nothing) Then
                UltraTree1.GetNodeByKey(value).Selected = True
                UltraTree1.GetNodeByKey(value).BringIntoView()
            Else
                If Me.UltraTree1.SelectedNodes.Count > 0 Then UltraTree1.SelectedNodes(0).Selected = False
            End If
        End Set
    End Property
    Public Sub Nacist()
        LoadTopFolder()
    End Sub
    Public Sub SmerniceSelect(ByVal IDSmernice As Integer)
        Try
            ' If no document node has this key, GetNodeByKey gives Nothing and the exception from
            ' setting Selected is swallowed, so the selection stays as it was.
            Dim z As Infragistics.Win.UltraWinTree.UltraTreeNode = UltraTree1.GetNodeByKey(CStr(IDSmernice) & "_F")
            z.Selected = True
        Catch
        End Try
    End Sub
#Region "Load"

    Private Sub LoadTopFolder()
        UltraTree1.Nodes.Clear() ' Zrusime
        ' The root is keyed "-1", so top-level folders are rows with ID_Parent = -1 and top-level
        ' documents are rows with ID_Folder = -1.
        Dim uz As Infragistics.Win.UltraWinTree.UltraTreeNode = UltraTree1.Nodes.Add(CStr(-1), TSaver.TranslateObject("Směrnice"))
        'Načtení podřízených složek
        LoadSubFolders(uz)
        'Načtení podřízených souborů
        LoadFiles(uz)
        uz.Expanded = True
        uz.Selected = True

        ' The root key never contains "_F", so the Folder branch runs and reports ID -1 with the
        ' root caption.
        If InStr(uz.Key, "_F") <> 0 Then
            RaiseEvent ItemSelect(Val(uz.Key), uz.Text, SelectType.File)
        Else
            RaiseEvent ItemSelect(Val(uz.Key), uz.Text, SelectType.Folder)
        End If
    End Sub

    Private Sub LoadSubFolders(ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode)
        Dim cmdData As New SqlCommand
        Dim tr As SqlDataReader = Nothing
        cmdData.Connection = Core.NETCore.Database.Connection
        ' The HasFolderNodes guard stops a repeated expand from adding the same folder nodes
        ' twice. Only children whose ID_Parent equals this node's key are read, sorted by Nazev,
        ' and rows flagged Deleted are skipped; a NULL flag counts as not deleted.
        Try
            'Zjistí zda už má nody načtené, když ano končí
            If HasFolderNodes(ParentNode) Then Exit Sub
            ' Načítání uzlu z databáze
            cmdData.CommandText = "SELECT ID, ID_Parent ,Nazev FROM SMERNICE_Struktura WHERE isnull(Deleted,0)=0 AND ID_Parent=" & ParentNode.Key & "  ORDER BY Nazev "

            tr = cmdData.ExecuteReader
            While tr.Read
                ' Each folder gets its own documents straight away, so its contents are already in
                ' place when the folder is shown expanded.
                Dim uz As Infragistics.Win.UltraWinTree.UltraTreeNode = ParentNode.Nodes.Add(tr("ID"), tr("Nazev"))
                uz.LeftImages.Add(My.Resources.Resources.Folder_open_16)
                LoadFiles(uz)
                uz.Expanded = True
            End While
        Catch exp As Exception


        Finally
            NETCore.Database.Close(tr, cmdData)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True as soon as any child lacks "_F", meaning it is a folder. A node whose children
    ''' are all documents counts as not yet loaded.
    ''' </summary>
    Private Function HasFolderNodes(ByVal ParentNode As UltraTreeNode) As Boolean
        For Each n As UltraTreeNode In ParentNode.Nodes
            If InStr(n.Key, "_F") = 0 Then Return True
        Next
        Return False
    End Function
    Private Sub LoadFiles(ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode)
        Dim cmdData As New SqlCommand
        Dim tr As SqlDataReader = Nothing
        cmdData.Connection = Core.NETCore.Database.Connection
        Try
            cmdData.CommandText = "SELECT ID, ID_Folder ,Nazev FROM SMERNICE WHERE ID_Folder=" & ParentNode.Key & " ORDER BY Nazev "

            tr = cmdData.ExecuteReader
            While tr.Read
                ' The "_F" suffix keeps document keys distinct from folder keys that have the same
                ' number, for example folder 12 and document "12_F".
                Dim uz As Infragistics.Win.UltraWinTree.UltraTreeNode = ParentNode.Nodes.Add(tr("ID") & "_F", tr("Nazev"))
                uz.LeftImages.Add(My.Resources.Resources.File_16)
                ' A document assigned to the current user gets a user icon, plus a lock icon while
                ' it is not yet signed. An unassigned document is disabled unless the user is a
                ' supervisor.
                If ForUser(tr("ID")) Then
                    uz.LeftImages.Add(My.Resources.Resources.User_Man)
                    If Not Podepsano(tr("ID")) Then uz.LeftImages.Add(My.Resources.Resources.Lock_16)
                Else
                    If Not CurrentConnection.mdCurrent.User.IsSupervisor Then uz.Enabled = False
                End If
            End While
        Catch exp As Exception


        Finally
            NETCore.Database.Close(tr, cmdData)
        End Try

    End Sub

    Private Function Podepsano(ByVal IDSmernice As Integer) As Boolean
        Dim cmUser As New SqlCommand("SELECT Podepsano from  SMERNICE_Uzivatele WHERE          ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & " AND ID_Smernice=" & IDSmernice, NETCore.Database.Connection)
        Dim trUser As SqlDataReader = cmUser.ExecuteReader
        If trUser.Read Then
            ' Appending "" turns a DBNull into "", which Val reads as 0. So only a stored value of
            ' 1 counts as signed, and a missing row also gives False.
            If Val(trUser("Podepsano") & "") = 1 Then
                Podepsano = True
            Else
                Podepsano = False
            End If
        Else
            Podepsano = False
        End If
        NETCore.Database.Close(trUser, cmUser)
    End Function
    ''' <summary>
    ''' Returns True when any assignment row exists for the current user and this document; the
    ''' returned ID itself is not used.
    ''' </summary>
    Private Function ForUser(ByVal IDSmernice As Integer) As Boolean
        Dim cmUser As New SqlCommand("SELECT ID from  SMERNICE_Uzivatele WHERE          ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & " AND ID_Smernice=" & IDSmernice, NETCore.Database.Connection)
        Dim trUser As SqlDataReader = cmUser.ExecuteReader
        If trUser.Read Then
            ForUser = True
        Else
            ForUser = False
        End If
        NETCore.Database.Close(trUser, cmUser)
    End Function
#End Region
#Region "Akce ve stromu"
    Private Sub UltraTree1_BeforeExpand(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.CancelableNodeEventArgs) Handles UltraTree1.BeforeExpand
        Dim z As Infragistics.Win.UltraWinTree.UltraTreeNode
        ' Loads one level ahead by filling the grandchildren of the node being expanded, so the
        ' next level already exists before the user opens it.
        For Each z In e.TreeNode.Nodes
            LoadSubFolders(z)
            LoadFiles(z)
        Next

    End Sub

    Private Sub UltraTree1_AfterLabelEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles UltraTree1.AfterLabelEdit
        Dim cmd As SqlCommand
        ' The edited text is passed as the @Nazev parameter. The key decides which table is
        ' updated, and Val of the key picks the row.
        If InStr(e.TreeNode.Key, "_F") <> 0 Then
            cmd = New SqlCommand("UPDATE SMERNICE SET Nazev=@Nazev WHERE ID=" & Val(e.TreeNode.Key), Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@Nazev", e.TreeNode.Text)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        Else
            cmd = New SqlCommand("UPDATE SMERNICE_Struktura SET Nazev=@Nazev WHERE ID=" & Val(e.TreeNode.Key), Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@Nazev", e.TreeNode.Text)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        End If

    End Sub

    Private Sub UltraTree1_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles UltraTree1.AfterSelect
        Try
            ' Only the first new selection is reported. If the selection is empty, indexing it
            ' throws and the exception is ignored.
            SetTlacitka()

            If InStr(e.NewSelections(0).Key, "_F") <> 0 Then
                RaiseEvent ItemSelect(Val(e.NewSelections(0).Key), e.NewSelections(0).Text, SelectType.File)
            Else
                RaiseEvent ItemSelect(Val(e.NewSelections(0).Key), e.NewSelections(0).Text, SelectType.Folder)
            End If
        Catch
        End Try
    End Sub

#End Region

#Region "Akce v toolbaru"

    Private Sub UltraToolbarsManager1_BeforeToolActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.CancelableToolEventArgs) Handles UltraToolbarsManager1.BeforeToolActivate
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Add is always enabled, while Rename and Delete need a selected node. This runs both after
    ''' every selection and before any tool activates, so the buttons match the current state.
    ''' </summary>
    Private Sub SetTlacitka()
        UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
        If UltraTree1.SelectedNodes.Count = 0 Then
            UltraToolbarsManager1.Tools("Rename").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Rename").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Right 254 guards document creation and editing, and right 253 guards adding and renaming
        ' folders. Delete does its own right checks inside DeleteFolder, depending on the kind of
        ' node.
        Select Case e.Tool.Key
            Case "AddSmernice"
                If NETCore.Users.AccessRightManager.OveritOpravneni(254) Then
                    AddFile()
                End If
            Case "Add"
                If NETCore.Users.AccessRightManager.OveritOpravneni(253) Then
                    AddFolder()
                End If
            Case "Rename"
                If NETCore.Users.AccessRightManager.OveritOpravneni(253) Then
                    RenameFolder()
                End If
            Case "Delete"
                DeleteFolder()
            Case "Aktualizovat"
                Nacist()
            Case "EditSmernice"
                If NETCore.Users.AccessRightManager.OveritOpravneni(254) Then
                    EditSmernice()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Needs at least one selected node, since SelectedNodes(0) is read without a check. For a
    ''' document it returns the parent folder, so new items land beside the selected document rather
    ''' than under it.
    ''' </summary>
    Private Function SelectedFolderNode() As UltraTreeNode
        Dim z As UltraTreeNode = UltraTree1.SelectedNodes(0)
        If InStr(z.Key, "_F") <> 0 Then Return z.Parent
        Return z
    End Function
    Public Sub AddFile()
        If UltraTree1.SelectedNodes.Count > 0 Then
            Dim IDSmernice As Integer = NETCore.Database.NewID("SMERNICE")
            ' The new row is filed under the selected folder with a placeholder name before the
            ' dialog opens, and the dialog receives the same ID and folder.
            Dim cmd As SqlCommand = New SqlCommand("UPDATE SMERNICE SET ID_Folder=" & SelectedFolderNode().Key & " , Nazev='Nová směrnice' WHERE ID=" & IDSmernice, NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)
            Dim uz As Infragistics.Win.UltraWinTree.UltraTreeNode = SelectedFolderNode().Nodes.Add(CStr(IDSmernice) & "_F", "Nová směrnice")
            uz.LeftImages.Add(My.Resources.Resources.File_16)

            Dim AddSmernice As New AddSmernice(IDSmernice, Val(SelectedFolderNode().Key))
            ' OK selects the node and takes the name typed in the dialog. Any other result removes
            ' the node from the tree.
            If AddSmernice.ShowDialog = Windows.Forms.DialogResult.OK Then
                uz.Selected = True
                uz.Text = AddSmernice.TxtNazev.Text
            Else
                uz.Remove()
            End If

        End If
    End Sub
    Public Sub AddFolder()
        If UltraTree1.SelectedNodes.Count > 0 Then
            Dim IDsmernice As Integer = NETCore.Database.NewID("SMERNICE_Struktura")
            Dim cmd As SqlCommand = New SqlCommand("UPDATE SMERNICE_Struktura SET ID_Parent=" & SelectedFolderNode().Key & " , Nazev='Nová složka' WHERE ID=" & IDsmernice, Core.NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)
            Dim uz As Infragistics.Win.UltraWinTree.UltraTreeNode = SelectedFolderNode().Nodes.Add(CStr(IDsmernice), "Nová složka")
            uz.LeftImages.Add(My.Resources.Resources.Folder_open_16)
            uz.Selected = True
            ' Label editing starts at once, so the name the user types is saved by
            ' UltraTree1_AfterLabelEdit.
            uz.BeginEdit()
        End If
    End Sub
    Public Sub DeleteFolder()
        If UltraTree1.SelectedNodes.Count > 0 Then
            ' A document needs right 254 here, and DeleteFile additionally checks right 253. A
            ' folder needs right 253 and can never be the root "-1".
            If InStr(UltraTree1.SelectedNodes(0).Key, "_F") <> 0 Then
                If NETCore.Users.AccessRightManager.OveritOpravneni(254) Then
                    DeleteFile(Val(UltraTree1.SelectedNodes(0).Key))
                Else
                    Exit Sub

                End If
            Else
                If UltraTree1.SelectedNodes(0).Key <> CStr(-1) AndAlso NETCore.Users.AccessRightManager.OveritOpravneni(253) Then
                    ' The string key is converted to fit the shared Integer overload, which
                    ' deletes the folder's whole subtree from the database.
                    DeleteFolder(UltraTree1.SelectedNodes(0).Key)
                Else
                    Exit Sub

                End If
            End If
            ' Reached only when one of the delete branches ran, because every refusal exits first.
            UltraTree1.SelectedNodes(0).Remove()
        End If
    End Sub

    Public Sub RenameFolder()
        If UltraTree1.SelectedNodes.Count > 0 Then
            UltraTree1.SelectedNodes(0).BeginEdit()
        End If
    End Sub
    Public Sub EditSmernice()
        ' Needs a selected node. Folders are ignored, and only documents open the edit dialog.
        If InStr(UltraTree1.SelectedNodes(0).Key, "_F") <> 0 Then

            Dim AddSmernice As New AddSmernice(Val(UltraTree1.SelectedNodes(0).Key))
            If AddSmernice.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Reloads the whole tree so any name change made in the dialog appears, at the
                ' cost of losing the current expansion and selection.
                Me.Nacist()
            End If

        End If
    End Sub
    Public Shared Function DeleteFile(ByVal ID As Integer) As Boolean
        If Not (NETCore.Users.AccessRightManager.OveritOpravneni(253)) Then Exit Function
        Dim cmd As SqlCommand = New SqlCommand("DELETE SMERNICE WHERE ID=" & ID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Function
    Public Shared Function DeleteFiles(ByVal IDFolder As Integer) As Boolean
        Dim cmd As SqlCommand = New SqlCommand("DELETE SMERNICE WHERE ID_Folder=" & IDFolder, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Function
    ''' <summary>
    ''' Order for folder 5 containing 7, which contains 9: first the documents of 5 go. Then
    ''' DeleteSubFolders(5) reaches 7 and then 9, deleting their documents and their child folder
    ''' rows from the bottom up. Last, row 5 itself is deleted.
    ''' </summary>
    Public Shared Function DeleteFolder(ByVal ID As Integer) As Boolean
        DeleteFiles(ID)
        DeleteSubFolders(ID)
        Dim cmd As SqlCommand = New SqlCommand("DELETE SMERNICE_Struktura WHERE ID=" & ID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Function
    Private Shared Sub DeleteSubFolders(ByVal IDParent As Integer)
        Dim cmd As SqlCommand = New SqlCommand("SELECT ID FROM SMERNICE_Struktura WHERE ID_Parent=" & IDParent, Core.NETCore.Database.Connection)
        Dim ter As SqlDataReader = cmd.ExecuteReader

        While ter.Read
            ' Recursion happens while this reader is still open, going depth-first, so
            ' grandchildren are handled before their parent's documents.
            DeleteSubFolders(ter("ID"))
            DeleteFiles(ter("ID"))
        End While
        Core.NETCore.Database.Close(ter, cmd)
        ' The child folder rows are deleted only after their own subtrees and documents have been
        ' handled.
        cmd = New SqlCommand("DELETE SMERNICE_Struktura WHERE ID_Parent=" & IDParent, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub


#End Region
End Class
