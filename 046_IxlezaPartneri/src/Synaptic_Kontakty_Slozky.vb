' Shows a partner's contact folders as a tree and reads and writes which folders that partner is
' linked to. Nacist(IDPartner) must run first: it fixes the partner and the branch filter, then
' LoadTopFolder reads the partner's existing links and LoadSubFolders recursively builds the tree
' under a top node (key -1) and, optionally, an archive node (key -2), checking the linked
' folders. Checked nodes are read through CheckedIDs or written back by the SaveNodes overloads
' into SYSTEM_KONTAKTY_CRM_FolderConnection. Toolbar commands add, rename and delete folders, and
' renaming or deleting also rewrites the folder names and IDs kept on contact rows. Selection and
' check changes are reported through the FolderSelect and FolderCheck events.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports System.Data.SqlClient
Imports Core.NETCore.UI.ErrorHandler
Imports Core.NETCore
Imports Core
Imports Ixleza.Controls.TSaver
Imports Infragistics.Win
Imports Ixleza.Controls.UI
Public Class Synaptic_Kontakty_Slozky

#Region "Property and declaration"


    ''' <summary>
    ''' Raised with the key of the newly selected node, and once with -1 at the end of every tree
    ''' load.
    ''' </summary>
    Public Event FolderSelect(ByVal ID As Integer)
    ''' <summary>
    ''' Set only after Nacist(IDPartner) has loaded the tree; the parameterless SaveNodes refuses to
    ''' run before then.
    ''' </summary>
    Private iInitialized As Boolean = False
    Public ReadOnly Property Initialized() As Boolean
        Get
            Return iInitialized
        End Get
    End Property

    Public ReadOnly Property CheckedIDs() As List(Of Integer)
        Get
            Dim paths As New List(Of Integer)
            Dim node As UltraTreeNode
            ' Node keys are strings, so Val turns each key back into the folder ID stored in the
            ' database.
            For Each node In UltraTree1.ChceckedNodes
                paths.Add(Val(node.Key))
            Next
            Return paths

        End Get
    End Property

    ''' <summary>
    ''' Read only while nodes are created and when a check changes, so changing it after loading
    ''' does not restyle existing nodes.
    ''' </summary>
    Public Property View() As ViewMode = ViewMode.HideCheckboxes

    Public ReadOnly Property IsCheckedAll() As Boolean
        Get
            ' True when the top node is checked and either it is the only checked node or every
            ' node listed by Nodes.All is checked.
            If UltraTree1.Nodes("-1").CheckedState = System.Windows.Forms.CheckState.Checked Then
                If UltraTree1.ChceckedNodes.Count = 1 Or UltraTree1.ChceckedNodes.Count = UltraTree1.Nodes.All.Length Then Return True
                Return False
            Else
                Return False
            End If
        End Get
    End Property

    Public Property SelectedFolder() As Integer
        Set(ByVal value As Integer)
            ' A key missing from the tree clears the current selection instead, so the getter then
            ' returns -1.
            If UltraTree1.GetNodeByKey(value) IsNot Nothing Then
                UltraTree1.GetNodeByKey(value).Selected = True
                UltraTree1.GetNodeByKey(value).BringIntoView()
            ElseIf UltraTree1.SelectedNodes.Count > 0 Then
                UltraTree1.SelectedNodes(0).Selected = False
            End If
        End Set
        Get
            If UltraTree1.SelectedNodes.Count > 0 Then
                Return UltraTree1.SelectedNodes(0).Key
            End If
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' When True, each folder label gets its link count appended, e.g. "Klienti (3)"; it is read
    ''' only during loading.
    ''' </summary>
    Public Property ViewCount() As Boolean = False

    ''' <summary>
    ''' Read only in LoadTopFolder, so a change takes effect on the next load.
    ''' </summary>
    Private iViewArchivedNodes As Boolean = True
    Public Property ViewArchivedNodes() As Boolean
        Get
            Return iViewArchivedNodes
        End Get
        Set(ByVal value As Boolean)
            iViewArchivedNodes = value
        End Set
    End Property

    Public Property ViewTools() As Boolean
        Get
            Return UltraToolbarsManager1.Visible
        End Get
        Set(ByVal value As Boolean)
            UltraToolbarsManager1.Visible = value
        End Set
    End Property


    ''' <summary>
    ''' -1 until Nacist(IDPartner) sets it; the save and load queries embed it directly.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' -1 means folders whose ID_Stredisko is null, because LoadSubFolders compares
    ''' isnull(ID_Stredisko,-1) with this value.
    ''' </summary>
    Private iIDStredisko As Integer = -1
    Dim ImgFolder As Bitmap = Nothing
    Dim ImgTop As Bitmap = Nothing
    Public Enum ViewMode
        HideCheckboxes = 0
        ShowCheckboxesToClassify = 1
        ''' <summary>
        ''' The two aliases below share this value, so Select Case and the AfterCheck test treat
        ''' them exactly like ShowCheckboxesToSelect.
        ''' </summary>
        ShowCheckboxesToSelect = 2
        ' The statistics (041) pick folders to filter by.
        MiniView = ShowCheckboxesToSelect
        CRM_foldersOnly = ShowCheckboxesToSelect
    End Enum
#End Region
#Region "Nacteni"
    Public Sub Nacist(ByVal IDPartner As Integer)
        ' Folders are filtered to the session's branch only when that branch is a separate
        ' company; otherwise the branch-less folders are shown.
        If Core.NETCore.Strediska.Stredisko.SamostatnaFirma(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko) Then
            iIDStredisko = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
        Else
            iIDStredisko = -1
        End If
        iIDPartner = IDPartner
        ' The images must be set before the tree loads, because LoadTopFolder and LoadSubFolders
        ' attach them to every node they create.
        ImgTop = My.Resources.gridview_16
        ImgFolder = My.Resources.folder_16_b
        Nacist()
        iInitialized = True
    End Sub
    ''' <summary>
    ''' Reloads with the partner and branch already stored; the toolbar's refresh command uses this
    ''' path.
    ''' </summary>
    Private Sub Nacist()
        LoadTopFolder()
    End Sub
    Public Sub SaveNodes()
        If Not Initialized Then Exit Sub
        Dim command As New SqlCommand()
        command.Connection = Database.Connection
        Try
            ' Replaces the partner's links wholesale: every existing link is deleted, then one row
            ' is inserted per checked node.
            command.CommandText = "DELETE SYSTEM_KONTAKTY_CRM_FolderConnection WHERE IDPartner=" & iIDPartner
            command.ExecuteNonQuery()
            Dim node As UltraTreeNode
            For Each node In UltraTree1.ChceckedNodes
                command.CommandText = "INSERT	SYSTEM_KONTAKTY_CRM_FolderConnection (IDPartner, IDCRMFolder) SELECT " & iIDPartner & ", " & Val(node.Key)
                command.ExecuteNonQuery()
            Next

        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(command)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the current checks to many partners; without DeleteOld, folders already linked are
    ''' kept and the checked ones are added.
    ''' </summary>
    Public Sub SaveNodes(ByVal Partners As List(Of Integer), ByVal DeleteOld As Boolean)
        Dim command As New SqlCommand()
        command.Connection = Database.Connection
        Try
            For Each ipr As Integer In Partners
                If DeleteOld Then
                    command.CommandText = "DELETE SYSTEM_KONTAKTY_CRM_FolderConnection WHERE IDPartner=" & ipr
                    command.ExecuteNonQuery()
                End If
                For Each node As UltraTreeNode In UltraTree1.ChceckedNodes
                    ' IF NOT EXISTS prevents duplicate rows, e.g. partner 5 already linked to
                    ' folder 12 keeps a single row for 12 when this runs again.
                    command.CommandText = "IF NOT EXISTS (SELECT * from SYSTEM_KONTAKTY_CRM_FolderConnection with (nolock) WHERE IDPartner=" & ipr & " AND IDCRMFolder=" & Val(node.Key) & ")	BEGIN	INSERT	SYSTEM_KONTAKTY_CRM_FolderConnection (IDPartner, IDCRMFolder) SELECT " & ipr & ", " & Val(node.Key) & " END "
                    command.ExecuteNonQuery()
                Next
            Next
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(command)
        End Try
    End Sub

    Private Sub LoadTopFolder()
        Dim Selections As New List(Of Integer)
        Dim command As New SqlCommand()
        Dim _dataReader As SqlDataReader = Nothing
        command.Connection = Database.Connection
        Try
            ' Collects the partner's distinct linked folder IDs so LoadSubFolders can check the
            ' matching nodes.
            command.CommandText = "SELECT * FROM SYSTEM_KONTAKTY_CRM_FolderConnection with (nolock) WHERE IDCRMFolder is not null and IDPartner=" & iIDPartner
            _dataReader = command.ExecuteReader
            While _dataReader.Read()
                If Not Selections.Contains(CInt(_dataReader("IDCRMFolder"))) Then
                    Selections.Add(CInt(_dataReader("IDCRMFolder")))
                End If
            End While
            _dataReader.Close()
            ' The tree is rebuilt from scratch on every load, which also resets selection and
            ' checks to the database state.
            UltraTree1.Nodes.Clear()

            ' Key -1 is what top-level folders carry as ID_Parent, since a null ID_Parent is
            ' mapped to -1 in the subfolder query.
            Dim TopNode As UltraTreeNode = UltraTree1.Nodes.Add(-1, TranslateObject("Aktivní karty"))
            TopNode.LeftImages.Add(ImgTop)
            LoadSubFolders(Selections, TopNode)
            TopNode.Expanded = True
            TopNode.Selected = True
            TopNode.Override.NodeStyle = NodeStyle.Standard
            Dim ArchiveNode As New UltraTreeNode
            ' The archive node, key -2, holds folders whose ID_Parent is -2; without
            ' ViewArchivedNodes the New node is never added to the tree.
            If iViewArchivedNodes Then ArchiveNode = UltraTree1.Nodes.Add(-2, TranslateObject("Archiv"))
            If iViewArchivedNodes Then ArchiveNode.LeftImages.Add(My.Resources.clock_16_gray)
            If iViewArchivedNodes Then LoadSubFolders(Selections, ArchiveNode)
            RaiseEvent FolderSelect(TopNode.Key)
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(command)
        End Try
    End Sub
    Private Sub LoadSubFolders(ByVal Selections As List(Of Integer), ByVal ParentNode As UltraTreeNode)
        Try
            ' An already-filled node is left alone, so calling this twice for the same parent does
            ' not duplicate children.
            If ParentNode.Nodes.Count > 0 Then Exit Sub
            ' Deleted folders are given parent -3, so they match neither the -1 nor the -2 root;
            ' Pocet counts partners linked to each folder.
            Dim command As New SqlCommand("SELECT		Slozky.ID, 			CASE WHEN isnull(Slozky.Deleted,0)=1 THEN -3 ELSE Slozky.ID_Parent END as ID_Parent, 			isnull(Slozky.Nazev,'') as Nazev , 			isnull(Pocty.Pocet,0) as Pocet FROM		SYSTEM_KONTAKTY_Slozky Slozky with (nolock) 			LEFT JOIN 			(SELECT Count(IDPartner) as Pocet,IDCRMFolder  FROM SYSTEM_KONTAKTY_CRM_FolderConnection GROUP BY IDCRMFolder) Pocty 			ON Pocty.IDCRMFolder=Slozky.ID WHERE		isnull(CASE WHEN isnull(Slozky.Deleted,0)=1 THEN -3 ELSE Slozky.ID_Parent END,-1)=" & ParentNode.Key & " AND 			isnull(Slozky.ID_Stredisko,-1)=" & iIDStredisko & " " _
                                        , Database.Connection)
            Dim _dataReader As SqlDataReader = command.ExecuteReader
            Dim _newNode As UltraTreeNode
            While _dataReader.Read()
                ' Children load depth-first: each new node is filled recursively while the
                ' parent's reader is still open.
                _newNode = ParentNode.Nodes.Add(_dataReader("ID"), _dataReader("Nazev") & IIf(ViewCount And _dataReader("Pocet") > 0, " (" & _dataReader("Pocet") & ")", ""))
                _newNode.LeftImages.Add(ImgFolder)
                Select Case View
                    Case ViewMode.HideCheckboxes : _newNode.Override.NodeStyle = NodeStyle.Standard
                    Case ViewMode.ShowCheckboxesToClassify : _newNode.Override.NodeStyle = NodeStyle.CheckBox
                    Case ViewMode.ShowCheckboxesToSelect : _newNode.Override.NodeStyle = NodeStyle.CheckBox
                End Select
                ' Checks are restored from the partner's saved links, e.g. Selections {12, 14}
                ' checks exactly those two folders wherever they sit.
                If Selections.Contains(CInt(_dataReader("ID"))) Then _newNode.CheckedState = System.Windows.Forms.CheckState.Checked
                LoadSubFolders(Selections, _newNode)
            End While
            Database.Close(_dataReader, command)
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

#Region "Click"
    Public Event FolderCheck()

    Private Sub UltraTree1_AfterCheck(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles UltraTree1.AfterCheck
        ' Only classify mode cascades: checking a node checks all its ancestors, and unchecking it
        ' unchecks all its descendants.
        If View = ViewMode.ShowCheckboxesToClassify Then
            If e.TreeNode.CheckedState = System.Windows.Forms.CheckState.Checked Then CheckParentNode(e.TreeNode) Else If e.TreeNode.CheckedState = System.Windows.Forms.CheckState.Unchecked Then UncheckChildNodes(e.TreeNode)
            RaiseEvent FolderCheck()
        End If
    End Sub
    Private Sub CheckParentNode(ByVal Node As UltraTreeNode)

        Try
            ' The recursion ends at a root node, where Parent is Nothing; the resulting exception
            ' is swallowed.
            Node.Parent.CheckedState = System.Windows.Forms.CheckState.Checked
            CheckParentNode(Node.Parent)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub UncheckChildNodes(ByVal Node As UltraTreeNode)
        Dim ii As Integer
        Try
            ' Walks every descendant depth-first; a leaf has no children and the loop does
            ' nothing.
            For ii = 0 To Node.Nodes.Count - 1
                Node.Nodes(ii).CheckedState = System.Windows.Forms.CheckState.Unchecked
                UncheckChildNodes(Node.Nodes(ii))
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub UltraTree1_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles UltraTree1.AfterSelect
        Try
            SetTlacitka()
            ' Clearing the selection leaves NewSelections empty; the indexing then throws and is
            ' swallowed, so no FolderSelect is raised.
            RaiseEvent FolderSelect(e.NewSelections(0).Key)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The toolbar state is refreshed before any tool activates, so the enabled flags match the
    ''' current selection.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeToolActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.CancelableToolEventArgs) Handles UltraToolbarsManager1.BeforeToolActivate
        SetTlacitka()
    End Sub

    Private Sub UltraTree1_AfterLabelEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles UltraTree1.AfterLabelEdit
        Dim OriginNazev As String = "", _command As SqlCommand
        ' The old name must be read before the UPDATE below, because it is needed to find the
        ' entries on contact rows.
        _command = New SqlCommand("SELECT Nazev from  SYSTEM_KONTAKTY_Slozky WHERE ID=" & e.TreeNode.Key, Database.Connection)
        Dim _dataReader As SqlDataReader = _command.ExecuteReader
        If _dataReader.Read() Then
            OriginNazev = Trim(_dataReader("Nazev") & "")
        End If
        Database.Close(_dataReader, _command)

        ' The new label is passed as a parameter; a Nothing text is stored as an empty string.
        _command = New SqlCommand("UPDATE SYSTEM_KONTAKTY_Slozky SET Nazev=@Nazev WHERE ID=" & e.TreeNode.Key, Database.Connection)
        _command.Parameters.AddWithValue("@Nazev", If(e.TreeNode.Text, ""))
        _command.ExecuteNonQuery()
        Database.Close(_command)
        ' Contacts store folder names as '#Name;', so the old entry is replaced with the new name.
        If OriginNazev <> "" Then
            _command = New SqlCommand("UPDATE SYSTEM_KONTAKTY SET Folders_Names=replace(Folders_Names,'#' + @Old + ';','#' + @Nazev + ';') WHERE Folders_Names like '%#' + @Old + ';%' ", Database.Connection)
            _command.Parameters.AddWithValue("@Old", OriginNazev)
            _command.Parameters.AddWithValue("@Nazev", If(e.TreeNode.Text, ""))
            _command.ExecuteNonQuery()
            Database.Close(_command)
        End If
    End Sub
    Private Sub SetTlacitka()
        ' With nothing selected, Nova keeps its previous enabled state while the other three tools
        ' are disabled.
        If UltraTree1.SelectedNodes.Count = 0 Then
            UltraToolbarsManager1.Tools("Prejmenovat").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = False
        ElseIf UltraTree1.SelectedNodes(0).Key() < -1 Then
            UltraToolbarsManager1.Tools("Nova").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Prejmenovat").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Nova").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Prejmenovat").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = UltraTree1.SelectedNodes(0).Key() > -1
            UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim smode As String = e.Tool.Key
        Select Case smode
            Case "Nova"
                AddFolder()
            Case "Prejmenovat"
                RenameFolder()
            Case "Odstranit"
                DeleteFolder()
            Case "Aktualizovat"
                ' Refresh reloads the tree with the current partner and branch, discarding unsaved
                ' checks; Vlastnosti has no action.
                Nacist()
            Case "Vlastnosti"
        End Select
    End Sub
    Sub AddFolder()
        If UltraTree1.SelectedNodes.Count > 0 Then
            ' The row with the new ID is filled in by an UPDATE with the selected node as its
            ' parent and the current branch.
            Dim _id As Integer = Core.NETCore.Database.NewID("SYSTEM_KONTAKTY_Slozky")
            Dim _command As New SqlCommand("UPDATE SYSTEM_KONTAKTY_Slozky SET ID_Parent=" & UltraTree1.SelectedNodes(0).Key & " , Nazev='Nová složka', ID_Stredisko=" & iIDStredisko & " WHERE ID=" & _id, Database.Connection)
            _command.ExecuteNonQuery()
            Database.Close(_command)
            Dim _newTreeNode As UltraTreeNode = UltraTree1.SelectedNodes(0).Nodes.Add(_id, "Nová složka")
            _newTreeNode.Selected = True
            ' The node is placed in label-edit mode, so the user's typed name is stored by
            ' AfterLabelEdit.
            _newTreeNode.BeginEdit()
        End If
    End Sub
    Sub DeleteFolder()
        ' The confirmation is asked before the selection is checked, so it appears even when no
        ' folder is selected.
        If MsgBoxTranslated("Opravdu odstranit vybranou složku?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        If UltraTree1.SelectedNodes.Count > 0 Then


            Dim _command As SqlCommand
            Ixleza.Partneri.IO.Folders.DeleteFolder(UltraTree1.SelectedNodes(0).Key)
            ' Removes every "#key#" entry for this folder from contacts' Folders_IDs, e.g. "#12#"
            ' when deleting folder 12.
            _command = New SqlCommand("UPDATE SYSTEM_KONTAKTY SET Folders_IDs=replace(Folders_IDs,'#" & UltraTree1.SelectedNodes(0).Key & "#','') WHERE Folders_IDs like '%#" & UltraTree1.SelectedNodes(0).Key & "#%' ", Database.Connection)
            _command.ExecuteNonQuery()
            Database.Close(_command)
            _command = New SqlCommand("UPDATE SYSTEM_KONTAKTY SET Folders_Names=replace(Folders_Names,'#' + @Nazev + ';','') WHERE Folders_Names like '%#' + @Nazev + ';%' ", Database.Connection)
            ' The name is read from the node's Text before the node is removed below.
            _command.Parameters.AddWithValue("@Nazev", If(UltraTree1.SelectedNodes(0).Text, ""))
            _command.ExecuteNonQuery()
            Database.Close(_command)
            UltraTree1.SelectedNodes(0).Remove()

        End If
    End Sub
    Sub RenameFolder()
        If UltraTree1.SelectedNodes.Count > 0 Then
            ' Only starts editing; the new name is written to the database in AfterLabelEdit.
            UltraTree1.SelectedNodes(0).BeginEdit()
        End If
    End Sub
#End Region

#End Region

End Class
