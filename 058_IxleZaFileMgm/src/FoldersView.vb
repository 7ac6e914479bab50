' Shows the folders of table FILES_Slozky as a tree under three fixed root nodes keyed "-1", "-2"
' and "-3", keeps the toolbar in step with the selection, and writes folder changes back over the
' shared ADO connection. Nacist rebuilds the roots through LoadTopFolder, which loads one level of
' children and raises FolderSelect for the first root. BeforeExpand then loads one level ahead, so
' each visible node already knows whether it has children. Toolbar clicks go through ToolClick to
' the public actions, which change the database and then reload only the root branch they affect.
' The shared iImageSize field picks the icons at the moment a node is added.
Imports ADODB
Imports Infragistics.Win.UltraWinTree

Public Class FoldersView

  ''' <summary>
  ''' Clears and rebuilds the whole tree, so any expansion state is lost and the selection goes back
  ''' to the first root.
  ''' </summary>
  Public Sub Nacist()
    LoadTopFolder()
  End Sub

  ''' <summary>
  ''' Carries the node key as an Integer, so a root selection reports -1, -2 or -3 rather than a row
  ''' ID.
  ''' </summary>
  Public Event FolderSelect(ByVal ID As Integer)

  ''' <summary>
  ''' Gives the key of the first selected node, or -1 when nothing is selected; -1 is also the key
  ''' of the first root.
  ''' </summary>
  Public Property SelectedFolder() As Integer
    Get
      If UltraTree1.SelectedNodes.Count > 0 Then
        Return UltraTree1.SelectedNodes(0).Key
      End If
      Return -1
    End Get
    Set(ByVal value As Integer)
      ' Only nodes already loaded can be found, because children load lazily; an unknown value
      ' clears the current selection instead.
      If Not UltraTree1.GetNodeByKey(value) Is Nothing Then
        UltraTree1.GetNodeByKey(value).Selected = True
        UltraTree1.GetNodeByKey(value).BringIntoView()
      Else
        If UltraTree1.SelectedNodes.Count > 0 Then UltraTree1.SelectedNodes(0).Selected = False
      End If
    End Set
  End Property

  ''' <summary>
  ''' Stores the size and sets the drawn icon size; a value outside the enum is stored but leaves
  ''' LeftImagesSize unchanged.
  ''' </summary>
  Public Property ImageSize() As FolderImageSize
    Get
      Return iImageSize
    End Get
    Set(ByVal value As FolderImageSize)
      iImageSize = value
      Select Case value
        Case FolderImageSize.Size_16_16
          UltraTree1.LeftImagesSize = New Size(16, 16)
        Case FolderImageSize.Size_32_32
          UltraTree1.LeftImagesSize = New Size(32, 32)
      End Select
    End Set
  End Property

  ''' <summary>
  ''' Collapse, clear, reload, expand: the clear is needed because LoadSubFolders does nothing for a
  ''' node that already has children, and expanding again fires BeforeExpand to load the next level.
  ''' </summary>
  Private Sub RefreshPublicFolders()
    UltraTree1.GetNodeByKey("-1").Expanded = False
    UltraTree1.GetNodeByKey("-1").Nodes.Clear()
    LoadSubFolders(UltraTree1.GetNodeByKey("-1"))
    UltraTree1.GetNodeByKey("-1").Expanded = True
  End Sub

  Private Sub RefreshPrivateFolders()
    UltraTree1.GetNodeByKey("-2").Expanded = False
    UltraTree1.GetNodeByKey("-2").Nodes.Clear()
    LoadSubFolders(UltraTree1.GetNodeByKey("-2"))
    UltraTree1.GetNodeByKey("-2").Expanded = True
  End Sub

  Public Enum FolderImageSize
    Size_16_16 = 1
    Size_32_32 = 2
  End Enum

  ''' <summary>
  ''' Read by every GetImage_ function when a node is created, so it must be set before Nacist for
  ''' the icons to match.
  ''' </summary>
  Private iImageSize As FolderImageSize = FolderImageSize.Size_16_16

  Private Sub RefreshRecycled()
    UltraTree1.GetNodeByKey("-3").Expanded = False
    UltraTree1.GetNodeByKey("-3").Nodes.Clear()
    LoadSubFolders(UltraTree1.GetNodeByKey("-3"))
    UltraTree1.GetNodeByKey("-3").Expanded = True
  End Sub

#Region " Treeview "

  ''' <summary>
  ''' CStr(-1) yields "-1", the same literal key that the Refresh methods, SetTlacitka and
  ''' LoadSubFolders compare against.
  ''' </summary>
  Private Sub LoadTopFolder()
    UltraTree1.Nodes.Clear()
    Dim pobocky = UltraTree1.Nodes.Add(CStr(-1), "IxleZa")
    Dim [private] = UltraTree1.Nodes.Add(CStr(-2), "Uživatel")
    Dim recycled = UltraTree1.Nodes.Add(CStr(-3), "Koš")
    pobocky.LeftImages.Add(GetImage_TopLevel)
    [private].LeftImages.Add(GetImage_Favorites)
    recycled.LeftImages.Add(GetImage_Recycled)
    ' Children are loaded before expanding, so the roots show expanders at once.
    LoadSubFolders(pobocky)
    LoadSubFolders([private])
    LoadSubFolders(recycled)
    pobocky.Expanded = True
    pobocky.Selected = True
    RaiseEvent FolderSelect(pobocky.Key)
  End Sub

  ''' <summary>
  ''' Adds one level of children below ParentNode and exits early if it already has any, which makes
  ''' repeated BeforeExpand calls harmless. Deleted rows are treated as having parent -3, so they
  ''' appear under Koš whatever their real parent is: a row with Deleted=1 and ID_Parent=7 lists
  ''' under "-3", not under 7. A null parent becomes -1, so such a row lists under the first root.
  ''' Errors go to the shared handler.
  ''' </summary>
  Private Sub LoadSubFolders(ByVal ParentNode As UltraTreeNode)
    Try
      If ParentNode.Nodes.Count > 0 Then Exit Sub

      Dim ChildNodes As Recordset = New Recordset
      ' For the user root, the filter is the owner, not the parent, so every non-deleted folder of
      ' the current user is listed directly here whatever its ID_Parent; deleted rows map to -3
      ' and drop out for any user ID other than -3.
      If ParentNode.Key = "-2" Then
        ChildNodes.Open("SELECT ID,CASE WHEN isnull(Deleted,0)=1 THEN -3 ELSE ID_Parent END as ID_Parent,Nazev FROM FILES_Slozky WHERE isnull(CASE WHEN isnull(Deleted,0)=1 THEN -3 ELSE ID_Uzivatel END,-1)=" & Core.CurrentConnection.mdCurrent.User.ID & "  ", Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      Else
        ChildNodes.Open("SELECT ID,CASE WHEN isnull(Deleted,0)=1 THEN -3 ELSE ID_Parent END as ID_Parent,Nazev FROM FILES_Slozky WHERE isnull(CASE WHEN isnull(Deleted,0)=1 THEN -3 ELSE ID_Parent END,-1)=" & ParentNode.Key & "  ", Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      End If

      Do While Not ChildNodes.EOF
        ' The row ID becomes the node key as text; a null Nazev makes CStr throw, which ends the
        ' loop in the catch.
        Dim sn As UltraTreeNode = ParentNode.Nodes.Add(CStr(ChildNodes.Fields("ID").Value), CStr(ChildNodes.Fields("Nazev").Value))
        sn.LeftImages.Add(GetImage_ClosedFolder)
        ChildNodes.MoveNext()
      Loop

      ChildNodes.Close()
      ChildNodes = Nothing
    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
    End Try
  End Sub

  ''' <summary>
  ''' Loads the grandchildren of the node being expanded, keeping the tree one level ahead of what
  ''' the user can see.
  ''' </summary>
  Private Sub UltraTree1_BeforeExpand(ByVal sender As Object, ByVal e As CancelableNodeEventArgs) Handles UltraTree1.BeforeExpand
    For Each un As UltraTreeNode In e.TreeNode.Nodes
      LoadSubFolders(un)
    Next
  End Sub

  ''' <summary>
  ''' Index 0 is the closed folder, 1 the open folder and 2 the recycle bin in both image lists; a
  ''' size outside the enum returns Nothing.
  ''' </summary>
  Private Function GetImage_ClosedFolder() As Image
    Select Case iImageSize
      Case FolderImageSize.Size_16_16
        Return imgFolders16.Images(0)
      Case FolderImageSize.Size_32_32
        Return ImgFolders32.Images(0)
    End Select
  End Function

  Private Function GetImage_OpenFolder() As Image
    Select Case iImageSize
      Case FolderImageSize.Size_16_16
        Return imgFolders16.Images(1)
      Case FolderImageSize.Size_32_32
        Return ImgFolders32.Images(1)
    End Select
  End Function

  Private Function GetImage_Recycled() As Image
    Select Case iImageSize
      Case FolderImageSize.Size_16_16
        Return imgFolders16.Images(2)
      Case FolderImageSize.Size_32_32
        Return ImgFolders32.Images(2)
    End Select
  End Function

  ''' <summary>
  ''' Unlike the other image getters, this one falls back to the 16-pixel image for any other size.
  ''' </summary>
  Private Function GetImage_Favorites() As Image
    Select Case iImageSize
      Case FolderImageSize.Size_16_16
        Return My.Resources.User_green_16
      Case FolderImageSize.Size_32_32
        Return My.Resources.User_green_32
      Case Else
        Return My.Resources.User_green_16
    End Select
  End Function

  ''' <summary>
  ''' The same 48-pixel resource is used for both sizes; any other size returns Nothing.
  ''' </summary>
  Private Function GetImage_TopLevel() As Image
    Select Case iImageSize
      Case FolderImageSize.Size_16_16
        Return My.Resources.Folder_with_file_48
      Case FolderImageSize.Size_32_32
        Return My.Resources.Folder_with_file_48
    End Select
  End Function

  ''' <summary>
  ''' With no selection, NewSelections has no item 0, so no folder is raised. Other errors are
  ''' reported through the error handler.
  ''' </summary>
  Private Sub UltraTree1_AfterSelect(ByVal sender As Object, ByVal e As SelectEventArgs) Handles UltraTree1.AfterSelect
    Try
      ' Buttons are updated before the event, so listeners see the toolbar already matching the
      ' new selection.
      SetTlacitka()
      If e.NewSelections.Count > 0 Then RaiseEvent FolderSelect(e.NewSelections(0).Key)
    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
    End Try
  End Sub

  ''' <summary>
  ''' Recomputes the enable states just before a tool runs, since the clipboard may have changed
  ''' since the last selection.
  ''' </summary>
  Private Sub UltraToolbarsManager1_BeforeToolActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.CancelableToolEventArgs) Handles UltraToolbarsManager1.BeforeToolActivate
    SetTlacitka()
  End Sub

  ''' <summary>
  ''' Saves the edited label as the folder name, doubling single quotes so the text stays one SQL
  ''' literal; the node key is used as the row ID.
  ''' </summary>
  Private Sub UltraTree1_AfterLabelEdit(ByVal sender As Object, ByVal e As NodeEventArgs) Handles UltraTree1.AfterLabelEdit
    Dim rec As New Recordset
    rec.Open("UPDATE FILES_Slozky SET Nazev='" & Replace(e.TreeNode.Text, "'", "''") & "' WHERE ID=" & e.TreeNode.Key, Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    rec = Nothing
  End Sub

  ''' <summary>
  ''' Sets each button from the selection. With nothing selected, all are off. On the IxleZa or
  ''' Uživatel root, only Nová and Importovat are on. On Koš, only ClearRecycled is on. On a live
  ''' folder, all editing tools are on, with Vložit on only when the clipboard holds something. On a
  ''' folder in the bin, Odstranit, Vlastnosti, Obnovit and ClearRecycled are on. Aktualizovat is
  ''' never changed here.
  ''' </summary>
  Private Sub SetTlacitka()
    If UltraTree1.SelectedNodes.Count = 0 Then
      UltraToolbarsManager1.Tools("Nová").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Importovat").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Obnovit").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("ClearRecycled").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Kopírovat").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Vyjmout").SharedProps.Enabled = False
    Else
      If UltraTree1.SelectedNodes(0).IsRootLevelNode Then
        If Not UltraTree1.SelectedNodes(0).Key = "-3" Then
          UltraToolbarsManager1.Tools("Nová").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Importovat").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Obnovit").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("ClearRecycled").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Kopírovat").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Vyjmout").SharedProps.Enabled = False
        Else
          UltraToolbarsManager1.Tools("Nová").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Importovat").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Obnovit").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("ClearRecycled").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Kopírovat").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Vyjmout").SharedProps.Enabled = False
        End If
      Else
        ' Val turns the text key into a number before the recycle-bin check.
        If Not Core.IO.Folders.UI.IsFolderInRecycled(CInt(Val(UltraTree1.SelectedNodes(0).Key))) Then
          UltraToolbarsManager1.Tools("Nová").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Importovat").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Obnovit").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("ClearRecycled").SharedProps.Enabled = False
          If Core.IO.Clipboard.Clipboard.IsClipboardEmpty Then UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = False Else UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Kopírovat").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Vyjmout").SharedProps.Enabled = True
        Else
          UltraToolbarsManager1.Tools("Nová").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Importovat").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Obnovit").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("ClearRecycled").SharedProps.Enabled = True
          UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Kopírovat").SharedProps.Enabled = False
          UltraToolbarsManager1.Tools("Vyjmout").SharedProps.Enabled = False
        End If
      End If
    End If
  End Sub

  ''' <summary>
  ''' Tool keys not listed here are ignored.
  ''' </summary>
  Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
    Select Case e.Tool.Key
      Case "Nová"
        AddFolder()
      Case "Vložit"
        StartPasteFolder()
      Case "Kopírovat"
        StartCopyFolder()
      Case "Vyjmout"
        StartCutFolder()
      Case "Přejmenovat"
        RenameFolder()
      Case "Odstranit"
        DeleteFolder()
      Case "ClearRecycled"
        DeleteRecycleBin()
      Case "Obnovit"
        RestoreFolder()
      Case "Aktualizovat"
        Nacist()
      Case "Vlastnosti"
        ShowProperties()
      Case "Importovat"
        ImportFolder()
    End Select
  End Sub

  ''' <summary>
  ''' Takes a new ID from NewID and fills that row by UPDATE, so it relies on the row already
  ''' existing. Under Uživatel, it also stores the current user as the owner, which is what the "-2"
  ''' filter in LoadSubFolders matches. The new node then enters label editing, and committing the
  ''' edit saves the name through AfterLabelEdit.
  ''' </summary>
  Public Sub AddFolder()
    If Not UltraTree1.SelectedNodes.Count > 0 Then Exit Sub

    Dim ID As Integer = Core.NETCore.Database.NewID("FILES_Slozky")
    Dim Rec As New Recordset
    If UltraTree1.SelectedNodes(0).IsRootLevelNode Then
      If UltraTree1.SelectedNodes(0).Key = "-2" Then
        Rec.Open("UPDATE FILES_Slozky SET ID_Parent=" & UltraTree1.SelectedNodes(0).Key & " , Nazev='Nová složka', ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & " WHERE ID=" & ID, Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      Else
        Rec.Open("UPDATE FILES_Slozky SET ID_Parent=" & UltraTree1.SelectedNodes(0).Key & " , Nazev='Nová složka' WHERE ID=" & ID, Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      End If
    Else
      Rec.Open("UPDATE FILES_Slozky SET ID_Parent=" & UltraTree1.SelectedNodes(0).Key & " , Nazev='Nová složka' WHERE ID=" & ID, Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    End If
    Rec = Nothing
    Dim sn As UltraTreeNode = UltraTree1.SelectedNodes(0).Nodes.Add(CStr(ID), "Nová složka")
    sn.LeftImages.Add(GetImage_ClosedFolder)
    sn.Selected = True
    sn.BeginEdit()
  End Sub

  ''' <summary>
  ''' A folder already in the bin is deleted only after a Yes in the dialog and with the third
  ''' argument True. Any other folder is deleted at once with False. In both cases Koš is reloaded
  ''' afterwards so it shows the current contents.
  ''' </summary>
  Public Sub DeleteFolder()
    If Not UltraTree1.SelectedNodes.Count > 0 Then Exit Sub
    If Core.IO.Folders.UI.IsFolderInRecycled(UltraTree1.SelectedNodes(0).Key) Then
      If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(124), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
        Core.IO.Folders.Folder.DeleteFolder(UltraTree1.SelectedNodes(0).Key, True, True)
        UltraTree1.SelectedNodes(0).Remove()
        RefreshRecycled()
      End If
    Else
      Core.IO.Folders.Folder.DeleteFolder(UltraTree1.SelectedNodes(0).Key, True, False)
      UltraTree1.SelectedNodes(0).Remove()
      RefreshRecycled()
    End If
  End Sub

  ''' <summary>
  ''' Only the Koš branch is reloaded after clearing.
  ''' </summary>
  Public Sub DeleteRecycleBin()
    If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(125), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
      Core.IO.Folders.Folder.ClearRecycleBin()
      RefreshRecycled()
    End If
  End Sub

  ''' <summary>
  ''' Acts only on direct children of Koš; the text key "-3" is compared with the number -3 by VB
  ''' conversion. Both the public and user branches are reloaded, because the restored folder may
  ''' belong to either.
  ''' </summary>
  Public Sub RestoreFolder()
    If Not UltraTree1.SelectedNodes.Count > 0 Then Exit Sub
    If Not UltraTree1.SelectedNodes(0).Parent.Key = -3 Then Exit Sub

    Core.IO.Folders.Folder.RestoreFolder(UltraTree1.SelectedNodes(0).Key, True)
    UltraTree1.SelectedNodes(0).Remove()
    RefreshPublicFolders()
    RefreshPrivateFolders()
  End Sub

  Public Sub RenameFolder()
    If UltraTree1.SelectedNodes.Count > 0 Then UltraTree1.SelectedNodes(0).BeginEdit()
  End Sub

  Public Sub ShowProperties()
    If Not UltraTree1.SelectedNodes.Count > 0 Then Exit Sub

    Select Case UltraTree1.SelectedNodes(0).Key
      Case CStr(-1)
      Case CStr(-2)
      Case CStr(-3)
    End Select
  End Sub

  ''' <summary>
  ''' Imports under the selected folder, or under -1 when nothing is selected, and rebuilds the
  ''' whole tree only when the import reports success.
  ''' </summary>
  Public Sub ImportFolder()
    If Core.IO.Folders.Folder.ImportFolderStructure(True, SelectedFolder) Then Nacist()
  End Sub

  Private Sub StartPasteFolder()

  End Sub

  ''' <summary>
  ''' Puts the selected folder on the shared clipboard as a folder record, then re-runs SetTlacitka
  ''' so Vložit becomes enabled.
  ''' </summary>
  Private Sub StartCopyFolder()
    Dim ObjInfo As Core.IO.Files.Structures.ObjectInfo
    ObjInfo.ID = UltraTree1.SelectedNodes(0).Key
    ObjInfo.Typ = Core.IO.Files.Enums.ObjectTypes.FolderRecord
    Core.IO.Clipboard.Clipboard.Copy(ObjInfo)

    SetTlacitka()
  End Sub

  Private Sub StartCutFolder()
    Dim ObjInfo As Core.IO.Files.Structures.ObjectInfo
    ObjInfo.ID = UltraTree1.SelectedNodes(0).Key
    ObjInfo.Typ = Core.IO.Files.Enums.ObjectTypes.FolderRecord
    Core.IO.Clipboard.Clipboard.Cut(ObjInfo)

    SetTlacitka()
  End Sub

  ''' <summary>
  ''' Pastes into the selected folder and then rebuilds the whole tree, because the pasted folders
  ''' may appear in several branches.
  ''' </summary>
  Public Sub PasteFolder()
    Core.IO.Clipboard.Clipboard.Paste(UltraTree1.SelectedNodes(0).Key)

    Nacist()
    SetTlacitka()
  End Sub

  ''' <summary>
  ''' Copies only the folder row itself, under a fresh ID from NewID, and adds a node with the
  ''' source node's text; both nodes must be loaded in the tree.
  ''' </summary>
  Public Sub CopyFolder(ByVal IDCopied As Integer, ByVal IDNewParent As Integer)
    Dim NewDestID As Integer = Core.NETCore.Database.NewID("FILES_Slozky")
    Me.CopyFolderRecord(IDCopied, NewDestID, IDNewParent)

    UltraTree1.GetNodeByKey(IDNewParent).Nodes.Add(CStr(NewDestID), UltraTree1.GetNodeByKey(IDCopied).Text)
  End Sub

  ''' <summary>
  ''' Copies every column except ID from the source row into the destination row, then overwrites
  ''' ID_Parent. If either row is missing, nothing is written.
  ''' </summary>
  Private Sub CopyFolderRecord(ByVal SrcID As Integer, ByVal DestID As Integer, ByVal NewParentID As Integer)
    Dim RecSrc As Recordset = New Recordset
    Dim RecDest As Recordset = New Recordset

    RecSrc.Open("SELECT * FROM FILES_Slozky WHERE ID=" & SrcID, Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    RecDest.Open("SELECT * FROM FILES_Slozky WHERE ID=" & DestID, Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

    If Not RecSrc.EOF And Not RecDest.EOF Then
      Dim fld As ADODB.Field
      For Each fld In RecSrc.Fields
        If fld.Name <> "ID" Then
          RecDest.Fields(fld.Name).Value = RecSrc.Fields(fld.Name)
        End If
      Next
      RecDest.Fields("ID_Parent").Value = NewParentID
      RecDest.Update()
    End If

    RecSrc.Close()
    RecDest.Close()
  End Sub

  ''' <summary>
  ''' Same steps as CopyFolderRecord: copies all columns but ID, then sets ID_Parent, and writes
  ''' nothing unless both rows exist.
  ''' </summary>
  Private Sub CopySubFoldesrRecord(ByVal SrcID As Integer, ByVal DestID As Integer, ByVal NewParentID As Integer)
    Dim RecSrc As Recordset = New Recordset
    Dim RecDest As Recordset = New Recordset

    RecSrc.Open("SELECT * FROM FILES_Slozky WHERE ID=" & SrcID, Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    RecDest.Open("SELECT * FROM FILES_Slozky WHERE ID=" & DestID, Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

    If Not RecSrc.EOF And Not RecDest.EOF Then
      Dim fld As ADODB.Field
      For Each fld In RecSrc.Fields
        If fld.Name <> "ID" Then
          RecDest.Fields(fld.Name).Value = RecSrc.Fields(fld.Name)
        End If
      Next
      RecDest.Fields("ID_Parent").Value = NewParentID
      RecDest.Update()
    End If

    RecSrc.Close()
    RecDest.Close()
  End Sub

#Region " Drag - Drop "

  Private Sub UltraTree1_SelectionDragStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTree1.SelectionDragStart
    ' The whole SelectedNodes collection is the drag payload; DragDrop reads it back by the same
    ' type.
    UltraTree1.DoDragDrop(UltraTree1.SelectedNodes, DragDropEffects.Move)
  End Sub

  Private Sub UltraTree1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraTree1.DragEnter
    Dim Node2 As UltraTreeNode = CType(e.Data.GetData(GetType(UltraTreeNode)), UltraTreeNode)
    ' Allows a move for any incoming data without checking it.
    e.Effect = DragDropEffects.Move
  End Sub

  ''' <summary>
  ''' Takes the first dragged node and the node under the cursor, with screen coordinates converted
  ''' to tree coordinates. It stops when either is missing or they are the same node, and otherwise
  ''' makes the dragged node the first child of the target. Only the tree changes here; nothing is
  ''' written to FILES_Slozky.
  ''' </summary>
  Private Sub UltraTree1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraTree1.DragDrop
    Dim Node1 As UltraTreeNode = Nothing
    Dim Dragged As Object = e.Data.GetData(UltraTree1.SelectedNodes.GetType())
    If Dragged IsNot Nothing AndAlso Dragged.Count > 0 Then Node1 = Dragged(0)
    Dim Node2 As UltraTreeNode = UltraTree1.GetNodeFromPoint(UltraTree1.PointToClient(New Point(e.X, e.Y)))
    If Node1 Is Nothing OrElse Node2 Is Nothing OrElse Node1 Is Node2 Then Exit Sub
    Node1.Reposition(Node2, NodePosition.First)
  End Sub

#End Region

#End Region
End Class
