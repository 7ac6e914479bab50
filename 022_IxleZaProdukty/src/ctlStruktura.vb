' A tree-editing control for the product structure: groups, their subgroups and their sortiments,
' under a goods root and an optional other-cards node, with a product count beside each node.
' Nacist rebuilds the tree through initcontrolnew, and sortiments are read lazily when a group is
' first expanded. Selection raises OnItemSelect with the ids of the chosen branch. Toolbar
' commands and the tree's cut, paste and edit events write changes to the database through
' Struktura and then adjust or reload the tree. The Loaded flag and the Cutted flag are shared by
' the handlers, and SetTlacitka re-derives which tools are enabled from them and from the
' selection.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinListView
Imports Ixleza.Cross.Filter
Imports Ixleza.Cross.DBEditableGrid
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Produkty
Imports Core.CurrentConnection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Cross.Stromovy
Imports Core.NETCore.UserInterface
Partial Public Class ctlStruktura
    ''' <summary>
    ''' Raised with Filter False and all ids -1 for a top-level card-type node, and with Filter True
    ''' plus the group, subgroup and sortiment ids of the selected branch otherwise. Levels deeper
    ''' than the selection get -1. OnlyNew is True only for a node whose key contains "99_L0".
    ''' </summary>
    Public Event OnItemSelect(ByVal Filter As Boolean, ByVal Level As NETCore.Produkty.Enums.UrovenSkladu, ByVal Skupina As Integer, ByVal Podskupina As Integer, ByVal Sortiment As Integer, ByVal TypKarty As Enums.TypKarty, ByVal OnlyNew As Boolean)
    ''' <summary>
    ''' Guard for the tree handlers. It is False while the tree is being rebuilt, so selection,
    ''' mouse and edit events raised during the rebuild do nothing.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Read only while initcontrolnew builds the tree, so a change shows after the next Nacist.
    ''' </summary>
    Private iViewOtherCards As Boolean = False
    Public Property ViewOtherCards() As Boolean
        Get
            Return iViewOtherCards
        End Get
        Set(ByVal value As Boolean)
            iViewOtherCards = value
        End Set
    End Property


#Region "Nacitani"


    ''' <summary>
    ''' Reloads the whole tree with a wait cursor shown on this control and on the main form. Any
    ''' error is reported through ErrorHandler and the cursors are still restored afterwards.
    ''' </summary>
    Public Sub Nacist()
        ' Letting pending messages run before and after the load allows the cursor change to paint
        ' before the blocking database work.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            ' Clearing Loaded first makes the handlers ignore the selection that initcontrolnew
            ' sets on the rebuilt root.
            Loaded = False
            initcontrolnew()
            ' A rebuild discards any pending cut, so Paste must not stay enabled for nodes that no
            ' longer exist.
            Cutted = False
            Loaded = True
            ' This must come after Loaded is True, because SetTlacitka returns at once while
            ' Loaded is False.
            SetTlacitka()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
#End Region


    ''' <summary>
    ''' Raises OnItemSelect for the single selected node whether or not AutoRefresh is on. It picks
    ''' the level from the key suffix rather than from the node level that AfterSelect uses.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not Loaded Then
            Exit Sub
        End If
        If treeStructure.SelectedNodes.Count = 1 Then
            If InStr(treeStructure.SelectedNodes(0).Key, "_L1") Then
                ' Val reads only the leading number of a key, so a key of 15_L1 gives group id 15.
                RaiseEvent OnItemSelect(True, Enums.UrovenSkladu.Skupina, Val(treeStructure.SelectedNodes(0).Key), -1, -1, Enums.TypKarty.Zbozi, False)
            ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L2") Then
                ' A subgroup's group id is taken from its parent node's key.
                RaiseEvent OnItemSelect(True, Enums.UrovenSkladu.Podskupina, Val(treeStructure.SelectedNodes(0).Parent.Key), Val(treeStructure.SelectedNodes(0).Key), -1, Enums.TypKarty.Zbozi, False)
            ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L3") Then
                ' For a sortiment, the grandparent node gives the group id and the parent node
                ' gives the subgroup id.
                RaiseEvent OnItemSelect(True, Enums.UrovenSkladu.Sortiment, Val(treeStructure.SelectedNodes(0).Parent.Parent.Key), Val(treeStructure.SelectedNodes(0).Parent.Key), Val(treeStructure.SelectedNodes(0).Key), Enums.TypKarty.Zbozi, False)
            ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L0") Then
                If InStr(treeStructure.SelectedNodes(0).Key, Enums.TypKarty.Zbozi & "_L0") Then
                    RaiseEvent OnItemSelect(False, -1, -1, -1, -1, Enums.TypKarty.Zbozi, False)
                ElseIf InStr(treeStructure.SelectedNodes(0).Key, Enums.TypKarty.OstatniKarty & "_L0") Then
                    RaiseEvent OnItemSelect(False, -1, -1, -1, -1, Enums.TypKarty.OstatniKarty, False)
                ElseIf InStr(treeStructure.SelectedNodes(0).Key, "99_L0") Then
                    ' This branch asks the listener for new cards only, with no structure filter.
                    RaiseEvent OnItemSelect(False, -1, -1, -1, -1, Enums.TypKarty.Zbozi, True)
                End If
            End If
        End If

    End Sub
#Region "Tools"


    ''' <summary>
    ''' Refresh and OnlyMy only reload, which re-reads the OnlyMy state for the group query, and
    ''' they work without any edit right. Every command below them requires access right 108, and
    ''' the method returns silently without it.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Refresh" : Nacist()
            Case "OnlyMy" : Nacist()
        End Select
        If Not Users.AccessRightManager.OveritOpravneni(108) Then Exit Sub
        Dim NewID As Integer
        Dim NewGroupNode As UltraTreeNode
        Select Case e.Tool.Key
            Case "Add"
                If treeStructure.SelectedNodes.Count > 0 Then
                    ' The new child is chosen by the selected node's level. A subgroup gets a
                    ' sortiment, a group gets a subgroup, and a root gets a group. A sortiment
                    ' gets nothing, which matches Add being disabled there.
                    If InStr(treeStructure.SelectedNodes(0).Key, "_L2") Then
                        NewID = NETCore.Produkty.Struktura.AddSortiment(TSaver.TranslateObject("Nový sortiment"), Val(treeStructure.SelectedNodes(0).Key), -1)
                        NewGroupNode = New UltraTreeNode
                        NewGroupNode.Text = TSaver.TranslateObject("Nový sortiment")
                        ' The key suffix must match what the other handlers test with InStr,
                        ' otherwise the new node would not be recognised as a sortiment.
                        NewGroupNode.Key = NewID & "_L3"
                        NewGroupNode.Tag = NewID
                        treeStructure.SelectedNodes(0).Nodes.Add(NewGroupNode)
                        NewGroupNode.Cells("Nazev").Value = TSaver.TranslateObject("Nový sortiment")
                        NewGroupNode.Expanded = True
                        ' Opening the editor lets the user type the real name at once.
                        ' CellValueChanged saves each change through UlozitNazev.
                        NewGroupNode.BeginEdit()
                    ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L1") Then
                        ' This text is passed to the database and shown without TSaver
                        ' translation, unlike the group and sortiment texts.
                        NewID = NETCore.Produkty.Struktura.AddPodskupina("Nová podskupina", Val(treeStructure.SelectedNodes(0).Key), -1)

                        NewGroupNode = New UltraTreeNode
                        NewGroupNode.Text = "Nová podskupina"
                        NewGroupNode.Key = NewID & "_L2"
                        NewGroupNode.Tag = NewID
                        treeStructure.SelectedNodes(0).Nodes.Add(NewGroupNode)
                        NewGroupNode.Cells("Nazev").Value = "Nová podskupina"
                        NewGroupNode.Expanded = True
                        NewGroupNode.BeginEdit()
                    ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L0") Then
                        ' The unassigned-cards node also has _L0 in its key, so it would reach
                        ' this branch and is refused here. SetTlacitka still enables Add for it.
                        If Not treeStructure.SelectedNodes(0).Key.Contains("NOGROUP") Then
                            NewID = NETCore.Produkty.Struktura.AddSkupina(TSaver.TranslateObject("Nová skupina"), -1)

                            NewGroupNode = New UltraTreeNode
                            NewGroupNode.Text = TSaver.TranslateObject("Nová skupina")
                            NewGroupNode.Key = NewID & "_L1"
                            NewGroupNode.Tag = NewID
                            ' If the tree already holds a node with the new key, that node is put
                            ' into edit mode instead of adding a duplicate.
                            If Not treeStructure.SelectedNodes(0).Nodes.Exists(NewGroupNode.Key) Then
                                treeStructure.SelectedNodes(0).Nodes.Add(NewGroupNode)
                                NewGroupNode.Cells("Nazev").Value = TSaver.TranslateObject("Nová skupina")
                                NewGroupNode.Expanded = True
                                NewGroupNode.BeginEdit()
                            Else
                                treeStructure.SelectedNodes(0).Nodes.Item(NewGroupNode.Key).BeginEdit()
                            End If
                        Else
                            MsgboxTranslated("Zde nelze přidávat", MsgBoxStyle.Information, Nothing, "")
                            Exit Sub
                        End If
                    End If

                End If
            ' Group deletion works on the first selected node only. Subgroup and sortiment
            ' deletion covers every selected node at the same level as the first one.
            Case "Delete"
                If treeStructure.SelectedNodes.Count > 0 Then
                    If InStr(treeStructure.SelectedNodes(0).Key, "_L0") Then
                        MsgboxTranslated(Translator.LocalizedString(834), MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L1") Then
                        ' Deleting a group reloads the whole tree. Deleting subgroups or
                        ' sortiments only removes the selected nodes from their parents.
                        NETCore.Produkty.Struktura.OdstranitSkupinu(Val(treeStructure.SelectedNodes(0).Key))
                        Nacist()
                    ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L2") Then
                        ' The selection is copied to a list first, because removing nodes while
                        ' walking SelectedNodes itself would change the collection being
                        ' enumerated.
                        For Each n As UltraTreeNode In VybraneUzly()
                            ' Selected nodes of another level are skipped. For example, with a
                            ' subgroup selected first and a sortiment also selected, only the
                            ' subgroup is deleted.
                            If InStr(n.Key, "_L2") Then
                                NETCore.Produkty.Struktura.OdstranitPodskupinu(Val(n.Key))
                                Dim pnode As UltraTreeNode = n.Parent
                                ' The node is removed from its parent's collection by key, after
                                ' the database row has been deleted.
                                pnode.Nodes(n.Key).Remove()
                            End If
                        Next
                    ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L3") Then
                        For Each n As UltraTreeNode In VybraneUzly()
                            If InStr(n.Key, "_L3") Then
                                NETCore.Produkty.Struktura.OdstranitSortiment(Val(n.Key))
                                Dim pnode As UltraTreeNode = n.Parent
                                pnode.Nodes(n.Key).Remove()
                            End If
                        Next
                    ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L0") Then
                        MsgboxTranslated(Translator.LocalizedString(831), MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If


                End If
            ' MergeStructure gets the selected id, -1 and the level. The tree is reloaded only
            ' when it returns True, so a cancelled or failed merge leaves the tree as it is.
            Case "Reposition"
                If treeStructure.SelectedNodes.Count > 0 Then
                    If InStr(treeStructure.SelectedNodes(0).Key, "_L0") Then
                        MsgboxTranslated(Translator.LocalizedString(834), MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L1") Then
                        If NETCore.Produkty.Struktura.MergeStructure(Val(treeStructure.SelectedNodes(0).Key), -1, Enums.UrovenSkladu.Skupina) Then
                            Nacist()
                        End If
                    ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L2") Then
                        If NETCore.Produkty.Struktura.MergeStructure(Val(treeStructure.SelectedNodes(0).Key), -1, Enums.UrovenSkladu.Podskupina) Then
                            Nacist()
                        End If
                    ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L3") Then
                        If NETCore.Produkty.Struktura.MergeStructure(Val(treeStructure.SelectedNodes(0).Key), -1, Enums.UrovenSkladu.Sortiment) Then
                            Nacist()
                        End If
                    ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L0") Then
                        MsgboxTranslated(Translator.LocalizedString(832), MsgBoxStyle.Information, Nothing, "")
                        Exit Sub

                    End If
                End If
            ' Name editing is off by default. It is enabled just for this edit, and AfterSelect
            ' and KeyPress turn it off again when the edit ends.
            Case "Rename"
                If treeStructure.SelectedNodes.Count > 0 Then
                    If InStr(treeStructure.SelectedNodes(0).Key, "_L0") Then
                        MsgboxTranslated(Translator.LocalizedString(834), MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    Else
                        treeStructure.SelectedNodes(0).Cells("Nazev").AllowEdit = AllowCellEdit.Full
                        treeStructure.SelectedNodes(0).Cells("Nazev").BeginEdit()
                    End If
                End If
            ' BeforeCut decides whether the cut is allowed and sets Cutted, which enables Paste.
            Case "Cut"
                If treeStructure.SelectedNodes.Count > 0 Then
                    ' Selecting the first node explicitly makes sure the tree's cut acts on a real
                    ' selection.
                    treeStructure.SelectedNodes(0).Selected = True
                    treeStructure.CutSelectedNodes()
                End If
            ' The selected node becomes the paste target. BeforePaste checks that the level fits
            ' and stores the new parent in the database.
            Case "Paste"
                If treeStructure.SelectedNodes.Count > 0 Then
                    treeStructure.PasteNodes(treeStructure.SelectedNodes(0))
                End If
            ' The node level here is 1, 2 or 3 for group, subgroup or sortiment, and it maps
            ' straight onto the stock level. Root nodes at level 0 create nothing.
            Case "MakeInventura"
                If treeStructure.SelectedNodes.Count > 0 Then
                    Select Case treeStructure.SelectedNodes(0).Level
                        Case 1
                            MakeInventura(Enums.UrovenSkladu.Skupina, Val(treeStructure.SelectedNodes(0).Key), Trim(treeStructure.SelectedNodes(0).Text))
                        Case 2
                            MakeInventura(Enums.UrovenSkladu.Podskupina, Val(treeStructure.SelectedNodes(0).Key), Trim(treeStructure.SelectedNodes(0).Text))
                        Case 3
                            MakeInventura(Enums.UrovenSkladu.Sortiment, Val(treeStructure.SelectedNodes(0).Key), Trim(treeStructure.SelectedNodes(0).Text))
                    End Select
                End If
        End Select
    End Sub
#End Region
    ''' <summary>
    ''' Groups and root nodes cannot be cut, so only subgroups and sortiments can reach BeforePaste.
    ''' Only the first cut node's key is checked.
    ''' </summary>
    Private Sub TreeStructure_BeforeCut(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforeCutEventArgs) Handles treeStructure.BeforeCut
        If Not Loaded Then
            Exit Sub
        End If
        If InStr(e.Nodes(0).Key, "_L1") Then
            MsgboxTranslated(Translator.LocalizedString(835), MsgBoxStyle.Information, Nothing, "")
            e.Cancel = True
        ElseIf InStr(e.Nodes(0).Key, "_L0") Then
            MsgboxTranslated(Translator.LocalizedString(836), MsgBoxStyle.Information, Nothing, "")
            e.Cancel = True
        Else
            ' Cutted stays True until a paste succeeds or the tree is reloaded. SetTlacitka uses
            ' it to enable Paste.
            Cutted = True
        End If
    End Sub
    ''' <summary>
    ''' The database is updated before the tree moves the nodes. Cancelling with a message leaves
    ''' both the tree and the database unchanged.
    ''' </summary>
    Private Sub TreeStructure_BeforePaste(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforePasteEventArgs) Handles treeStructure.BeforePaste
        If Not Loaded Then
            Exit Sub
        End If
        ' A subgroup may be pasted only onto a group. Each pasted subgroup gets the target group
        ' id as its parent in the database.
        If InStr(e.Nodes(0).Key, "_L2") Then
            If InStr(e.ParentNode.Key, "_L1") Then
                For Each n As UltraTreeNode In e.Nodes
                    ' Each node's id comes from Val of its key, and the target's id comes from Val
                    ' of the parent key. For example, pasting 7_L2 onto 3_L1 sets group 3 for
                    ' subgroup 7.
                    Struktura.IDSkupina(Val(n.Key)) = Val(e.ParentNode.Key)
                Next
                e.ParentNode.Expanded = True
            Else
                MsgboxTranslated(Translator.LocalizedString(837), MsgBoxStyle.Information, Nothing, "")
                e.Cancel = True
                ' Leaving here keeps Cutted True, so the user can still paste the cut nodes onto a
                ' valid target.
                Exit Sub
            End If
        End If
        ' A sortiment may be pasted only onto a subgroup, and its subgroup id is updated the same
        ' way.
        If InStr(e.Nodes(0).Key, "_L3") Then
            If InStr(e.ParentNode.Key, "_L2") Then
                For Each n As UltraTreeNode In e.Nodes
                    Struktura.IDPodskupina(Val(n.Key)) = Val(e.ParentNode.Key)
                Next
                e.ParentNode.Expanded = True
            Else
                MsgboxTranslated(Translator.LocalizedString(838), MsgBoxStyle.Information, Nothing, "")
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' Reached only when the paste is allowed, which disables Paste until the next cut.
        Cutted = False
    End Sub
    ''' <summary>
    ''' A mouse press selects the node under the pointer before any context tool runs, so toolbar
    ''' actions apply to the clicked node.
    ''' </summary>
    Private Sub TreeStructure_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treeStructure.MouseDown
        If Not Loaded Then
            Exit Sub
        End If
        If treeStructure.GetNodeFromPoint(e.Location) IsNot Nothing Then treeStructure.GetNodeFromPoint(e.Location).Selected = True
        SetTlacitka()
    End Sub
    Private Sub TreeStructure_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treeStructure.MouseUp
        If Not Loaded Then
            Exit Sub
        End If
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Every call starts with the six edit tools disabled and then enables them by the key suffix
    ''' of the first selected node. A single selection enables more tools than a multiple one. Paste
    ''' is enabled only while Cutted is True and a group, subgroup or sortiment is first in the
    ''' selection.
    ''' </summary>
    Private Sub SetTlacitka()
        If Not Loaded Then
            Exit Sub
        End If
        Try
            'standart
            UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Reposition").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Rename").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Cut").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Paste").SharedProps.Enabled = False
            ' With one node selected, Rename, Reposition and MakeInventura are available for
            ' groups, subgroups and sortiments. Add is available for roots, groups and subgroups,
            ' and Cut for subgroups and sortiments.
            If treeStructure.SelectedNodes.Count = 1 Then
                ' The unassigned-cards node and the other-cards node also match _L0 here, so they
                ' get the root's tool set.
                If InStr(treeStructure.SelectedNodes(0).Key, "_L0") Then
                    UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Reposition").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Rename").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Cut").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("MakeInventura").SharedProps.Enabled = False
                    'pokud je kliknuto na koren
                    If Cutted Then
                        UltraToolbarsManager1.Tools("Paste").SharedProps.Enabled = False
                    End If
                ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L1") Then
                    UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Reposition").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Rename").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Cut").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("MakeInventura").SharedProps.Enabled = True
                    ' A single group is a valid paste target, for subgroups.
                    If Cutted Then
                        UltraToolbarsManager1.Tools("Paste").SharedProps.Enabled = True
                    End If
                ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L2") Then
                    UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Reposition").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Rename").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Cut").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("MakeInventura").SharedProps.Enabled = True
                    If Cutted Then
                        UltraToolbarsManager1.Tools("Paste").SharedProps.Enabled = True
                    End If
                ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L3") Then
                    UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Reposition").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Rename").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Cut").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("MakeInventura").SharedProps.Enabled = True
                    If Cutted Then
                        UltraToolbarsManager1.Tools("Paste").SharedProps.Enabled = True
                    End If
                End If
            ElseIf treeStructure.SelectedNodes.Count > 1 Then
                ' With several nodes selected, only Delete, Cut and Paste can be enabled, because
                ' Add, Rename, Reposition and MakeInventura act on one node.
                If InStr(treeStructure.SelectedNodes(0).Key, "_L0") Then
                    UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Reposition").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Rename").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Cut").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("MakeInventura").SharedProps.Enabled = False
                    If Cutted Then
                        UltraToolbarsManager1.Tools("Paste").SharedProps.Enabled = False
                    End If
                ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L1") Then
                    ' Delete for several groups still removes only the first selected group, as
                    ' the Delete branch shows.
                    UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Reposition").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Rename").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Cut").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("MakeInventura").SharedProps.Enabled = False
                    If Cutted Then
                        UltraToolbarsManager1.Tools("Paste").SharedProps.Enabled = True
                    End If
                ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L2") Then
                    UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Reposition").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Rename").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Cut").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("MakeInventura").SharedProps.Enabled = False
                    If Cutted Then
                        UltraToolbarsManager1.Tools("Paste").SharedProps.Enabled = True
                    End If
                ElseIf InStr(treeStructure.SelectedNodes(0).Key, "_L3") Then
                    UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Reposition").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Rename").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Cut").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("MakeInventura").SharedProps.Enabled = False
                    If Cutted Then
                        UltraToolbarsManager1.Tools("Paste").SharedProps.Enabled = True
                    End If

                End If

            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Set by a permitted cut and cleared by a successful paste or by Nacist.
    ''' </summary>
    Private Cutted As Boolean = False
    ''' <summary>
    ''' Only re-evaluates which tools are enabled.
    ''' </summary>
    Private Sub chkNenacitatStrukturu_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        SetTlacitka()
    End Sub
#Region " Nacitani a sprava stromu"
    ''' <summary>
    ''' Builds the tree from the database. It creates the optional other-cards node, the goods root
    ''' with its unassigned-cards child, the groups under the root, and the subgroups under their
    ''' groups. Sortiments are left for LoadSortiments. The previously selected key is reselected if
    ''' it still exists. Errors go to ErrorHandler, and the reader, command and tree update are
    ''' always closed in Finally.
    ''' </summary>
    Public Sub initcontrolnew()
        Dim cmd As New Data.SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Dim dr As SqlClient.SqlDataReader
        Try
            Dim NewGroupNode As UltraTreeNode
            Dim rootNode As UltraTreeNode
            Dim Filtrovat As Boolean = True
            ' The selection is read before Clear, because clearing the nodes discards it.
            Dim selKeys As String = ""
            If treeStructure.SelectedNodes.Count > 0 Then
                selKeys = treeStructure.SelectedNodes(0).Key
            End If
            treeStructure.Nodes.Clear()
            ' Suspending painting while hundreds of nodes are added avoids redrawing after each
            ' one. EndUpdate in Finally resumes painting even after an error.
            treeStructure.BeginUpdate()

            If ViewOtherCards Then
                Dim NodeOK As New UltraTreeNode
                NodeOK.Text = TSaver.TranslateObject("Ostatní karty (nezbožové)")
                ' The key combines the card-type value with _L0, so btnRefresh_Click and
                ' AfterSelect can tell this node from the goods root.
                NodeOK.Key = Enums.TypKarty.OstatniKarty & "_L0"
                NodeOK.Tag = Enums.TypKarty.OstatniKarty
                NodeOK.Expanded = True
                treeStructure.Nodes.Add(NodeOK)
                NodeOK.Cells("Nazev").Value = TSaver.TranslateObject("Ostatní karty (nezbožové)")
                NodeOK.Cells("Nazev").Appearance.Image = My.Resources.Folder
                NodeOK.Override.NodeAppearance.BackColor = Color.WhiteSmoke

            End If


            ' The goods root key -1_L0 is what SearchNode looks up and what Val reads as -1.
            rootNode = New UltraTreeNode("-1_L0")
            treeStructure.Nodes.Add(rootNode)
            ' The root row is built in SQL as one row with ID -1. Counting products at level 1
            ' grouped by ID_Level and tagged with ID_Skupina -1 gives the total number of such
            ' products as the root's count.
            cmd.CommandText = "SELECT    " & _
                                                     "SKLAD_CIS_ProduktoveSkupiny.ID, " & _
                                                     "          SKLAD_CIS_ProduktoveSkupiny.Nazev, " & _
                                                     "          " & IIf(Filtrovat, "PocetKaret.Pocet", "0") & " as Pocet  " & _
                                                     "FROM      (SELECT -1 as ID, @NazevKoren as Nazev  ) SKLAD_CIS_ProduktoveSkupiny " & _
                                                     "          LEFT JOIN (SELECT Count(ID)  as Pocet,-1 as ID_Skupina FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 GROUP BY ID_Level) PocetKaret ON SKLAD_CIS_ProduktoveSkupiny.ID=PocetKaret.ID_Skupina " & _
                                                     " "
            ' The root's display name is passed as a parameter and comes back as the Nazev column.
            cmd.Parameters.AddWithValue("@NazevKoren", TSaver.TranslateObject("Karty skupin (zboží)"))
            dr = cmd.ExecuteReader
            If dr.Read Then
                With treeStructure.ColumnSettings.RootColumnSet
                    rootNode.Cells("Nazev").Value = dr("Nazev") & ""
                    ' Appending an empty string turns a DBNull count from the left join into text,
                    ' so Val gives 0 for a root with no products.
                    rootNode.Cells("Pocet").Value = Val(dr("Pocet") & "")
                    rootNode.Cells("Nazev").Appearance.Image = My.Resources.Folder
                End With
            End If

            rootNode.Override.NodeAppearance.BackColor = Color.WhiteSmoke
            ' This selection happens while Loaded is False, so it raises no OnItemSelect. It is
            ' replaced below if the previous selection can be restored.
            rootNode.Selected = True
            NewGroupNode = New UltraTreeNode
            rootNode.Nodes.Add(NewGroupNode)
            NewGroupNode.Text = TSaver.TranslateObject("Nezařazené karty")
            ' The key has the form -1_<card type>_L0_NOGROUPS. It contains _L0, so it is treated
            ' like a root by the tool handlers. Val of it gives -1.
            NewGroupNode.Key = "-1" & "_" & Enums.TypKarty.Zbozi & "_L0_NOGROUPS"
            NewGroupNode.Tag = Enums.TypKarty.Zbozi
            NewGroupNode.Cells("Nazev").Appearance.Image = My.Resources.Filter_Active
            NewGroupNode.Cells("Nazev").Value = TSaver.TranslateObject("Nezařazené karty")
            dr.Close()
            ' When OnlyMy is checked, the group query keeps only groups where the current user is
            ' one of the three managers.
            Dim onlymy As Boolean = CType(UltraToolbarsManager1.Tools("OnlyMy"), StateButtonTool).Checked
            '1. group nahrat
            cmd.CommandText = "SELECT			" & _
                                                     "SKLAD_CIS_ProduktoveSkupiny.ID, " & _
                                                     "               SKLAD_CIS_ProduktoveSkupiny.Nazev, " & _
                                                     "               " & IIf(Filtrovat, "PocetKaret.Pocet", "0") & " as Pocet  " & _
                                                     "FROM           SKLAD_CIS_ProduktoveSkupiny " & _
                                                     "               " & IIf(Filtrovat, "LEFT JOIN (SELECT Count(ID)  as Pocet, ID_Skupina as ID_Skupina FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 GROUP BY ID_Level, ID_Skupina ) PocetKaret ON SKLAD_CIS_ProduktoveSkupiny.ID=PocetKaret.ID_Skupina", "") & " " & _
                                                     "WHERE          ID_Level=1  " & IIf(onlymy, " AND (ID_Manager=" & MDCurrent.User.ID & " OR ID_Manager2=" & MDCurrent.User.ID & " OR ID_Manager3=" & MDCurrent.User.ID & ") ", "") & " " & _
                                                     "ORDER BY		Nazev "
            ' Each level-1 row becomes a group node keyed <ID>_L1 under the goods root, ordered by
            ' name. The count is the number of level-1 products whose group is this id, or 0 when
            ' the left join finds none.
            dr = cmd.ExecuteReader
            While dr.Read
                ' This check prevents adding a node whose key the tree already holds.
                If treeStructure.GetNodeByKey(dr("ID")) Is Nothing Then
                    Dim ParentNode As New UltraTreeNode(dr("ID") & "_L1")
                    rootNode.Nodes.Add(ParentNode)
                    With treeStructure.ColumnSettings.RootColumnSet
                        ParentNode.Cells("Nazev").Value = dr("Nazev") & ""
                        ParentNode.Cells("Pocet").Value = Val(dr("Pocet") & "")
                    End With
                End If
            End While
            dr.Close()

            '2. group nahrat
            cmd.CommandText = "SELECT         " & _
                                                     "SKLAD_CIS_ProduktoveSkupiny.ID, " & _
                                                     "               SKLAD_CIS_ProduktoveSkupiny.ID_Parent, " & _
                                                     "               SKLAD_CIS_ProduktoveSkupiny.Nazev, " & _
                                                     "               " & IIf(Filtrovat, "PocetKaret.Pocet", "0") & " as Pocet  " & _
                                                     "FROM           SKLAD_CIS_ProduktoveSkupiny " & _
                                                     "               " & IIf(Filtrovat, "LEFT JOIN (SELECT Count(ID)  as Pocet, ID_Podskupina as ID_Skupina FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 GROUP BY ID_Level, ID_Podskupina ) PocetKaret ON SKLAD_CIS_ProduktoveSkupiny.ID=PocetKaret.ID_Skupina", "") & " " & _
                                                     "WHERE          SKLAD_CIS_ProduktoveSkupiny.ID_Level=2  " & _
                                                     "ORDER BY		Nazev "
            ' Level-2 rows are attached to the group node found by their ID_Parent. Groups are
            ' loaded first, so that lookup can succeed.
            dr = cmd.ExecuteReader
            While dr.Read
                Dim ParentKod As UltraTreeNode = treeStructure.GetNodeByKey(dr("ID_Parent") & "_L1")
                ' A subgroup whose group has no node, for example a group hidden by OnlyMy, is
                ' left out of the tree.
                If Not ParentKod Is Nothing Then
                    If treeStructure.GetNodeByKey(dr("ID")) Is Nothing Then
                        Dim ParentNode As New UltraTreeNode(dr("ID") & "_L2")
                        ParentKod.Nodes.Add(ParentNode)
                        With treeStructure.ColumnSettings.RootColumnSet
                            ParentNode.Cells("Nazev").Value = dr("Nazev") & ""
                            ParentNode.Cells("Pocet").Value = Val(dr("Pocet") & "")
                        End With
                    End If
                End If
            End While
            ' Expanding the root shows the groups. Their subgroups, and the sortiments loaded on
            ' expand, appear only when each group is opened.
            rootNode.Expanded = True
            ' Restoring the earlier selection by key keeps the user's place across Refresh and
            ' after a merge. If the node is gone, the root stays selected.
            If selKeys <> "" Then
                If treeStructure.GetNodeByKey(selKeys) IsNot Nothing Then
                    treeStructure.GetNodeByKey(selKeys).Selected = True
                    treeStructure.GetNodeByKey(selKeys).BringIntoView()
                End If
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The reader and command are closed here even when a query fails partway through.
            NETCore.Database.Close(dr, cmd)
            treeStructure.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Creates an inventory for the chosen structure level and id through the inventory singleton.
    ''' Failures are reported instead of thrown back to the toolbar handler.
    ''' </summary>
    Private Sub MakeInventura(ByVal Uroven As Enums.UrovenSkladu, ByVal IDVyberu As Integer, ByVal TextVyberu As String)
        Try
            NETCore.InventuraSkladu.Inventura.GetNew.Add(Uroven, IDVyberu)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Sortiments are read when a group node is expanded. The root and the subgroups load nothing
    ''' on expand.
    ''' </summary>
    Private Sub treeStructure_AfterExpand(ByVal sender As Object, ByVal e As NodeEventArgs) Handles treeStructure.AfterExpand
        Try
            If e.TreeNode.Level() = 1 Then
                LoadSortiments(e.TreeNode)
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the sortiments of every subgroup in the given group. The group's Tag is then set to 1,
    ''' so later expansions skip the query. An untagged node gives Val of an empty string, which is
    ''' 0, so it loads.
    ''' </summary>
    Private Sub LoadSortiments(ByVal ndtop As UltraTreeNode)
        If Val(ndtop.Tag & "") = 1 Then Exit Sub
        Dim cmd As New Data.SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Try
            Dim NewGroupNode As UltraTreeNode
            Dim ParentKod As UltraTreeNode
            Dim Filtrovat As Boolean = True
            ' The derived table picks the group's subgroups, and each one is joined to its
            ' sortiments. The WHERE on sortiment ID > 0 drops subgroups without any sortiment,
            ' whose joined ID is NULL.
            cmd.CommandText = "SELECT          " & _
                                                     "SKLAD_CIS_Sortimenty.ID, " & _
                                                     "                       SKLAD_CIS_ProduktoveSkupiny.ID as IDPodskupina , " & _
                                                     "                       SKLAD_CIS_Sortimenty.Nazev, " & _
                                                     "                       " & IIf(Filtrovat, "PocetKaret.Pocet", "0") & " as Pocet  " & _
                                                     "FROM             (SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Parent=" & Val(ndtop.Key) & " AND ID_Level=2) SKLAD_CIS_ProduktoveSkupiny " & _
                                                     "                       LEFT JOIN " & _
                                                     "                       SKLAD_CIS_Sortimenty ON SKLAD_CIS_ProduktoveSkupiny.ID=SKLAD_CIS_Sortimenty.ID_Skupina " & _
                                                     "                               " & IIf(Filtrovat, "LEFT JOIN (SELECT Count(ID)  as Pocet, ID_Sortiment as ID_Skupina FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 GROUP BY ID_Level, ID_Sortiment ) PocetKaret ON SKLAD_CIS_Sortimenty.ID=PocetKaret.ID_Skupina", "") & " " & _
                                                     "WHERE           SKLAD_CIS_Sortimenty.ID > 0 " & _
                                                     "ORDER BY   SKLAD_CIS_Sortimenty.Nazev "
            cmd.Connection = Core.NETCore.Database.Connection
            dr = cmd.ExecuteReader
            While dr.Read
                ' Each sortiment is placed under the subgroup node keyed <IDPodskupina>_L2 that
                ' initcontrolnew created.
                ParentKod = treeStructure.GetNodeByKey(dr("IDPodskupina") & "_L2")
                If ParentKod IsNot Nothing AndAlso Val(dr("ID") & "") > 0 Then
                    ' Keys here read <ID>_Sort_L3. They still contain _L3 for the level tests, and
                    ' Val still reads the leading id. For example, 42_Sort_L3 gives 42.
                    If treeStructure.GetNodeByKey(dr("ID") & "_Sort_L3") Is Nothing Then
                        NewGroupNode = New UltraTreeNode(dr("ID") & "_Sort_L3")
                        ParentKod.Nodes.Add(NewGroupNode)
                        With treeStructure.ColumnSettings.RootColumnSet

                            NewGroupNode.Cells("Nazev").Value = dr("Nazev") & ""
                            NewGroupNode.Cells("Pocet").Value = Val(dr("Pocet") & "")
                        End With
                    End If
                End If
            End While
            ' This is reached only when the query succeeds, so a failed load is retried on the
            ' next expansion.
            ndtop.Tag = 1
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(dr, cmd)
        End Try
    End Sub
    ''' <summary>
    ''' When the selection changes, the OnItemSelect event is raised by node level if AutoRefresh is
    ''' checked. Any open name edit is committed and locked, and the tools are re-evaluated. Nothing
    ''' happens while the tree is loading.
    ''' </summary>
    Private Sub treeStructure_AfterSelect(ByVal sender As Object, ByVal e As SelectEventArgs) Handles treeStructure.AfterSelect
        If Not Loaded Then
            Exit Sub
        End If
        If e.NewSelections.Count > 0 Then
            If CType(UltraToolbarsManager1.Tools("AutoRefresh"), StateButtonTool).Checked Then
                ' Here the node level decides the event, not the key suffix. The unassigned-cards
                ' node sits at level 1, so it raises a group filter whose group id is -1.
                Select Case e.NewSelections(0).Level
                    Case 0
                        If InStr(e.NewSelections(0).Key, Enums.TypKarty.Zbozi & "_L0") Then
                            RaiseEvent OnItemSelect(False, -1, -1, -1, -1, Enums.TypKarty.Zbozi, False)
                        ElseIf InStr(e.NewSelections(0).Key, Enums.TypKarty.OstatniKarty & "_L0") Then
                            RaiseEvent OnItemSelect(False, -1, -1, -1, -1, Enums.TypKarty.OstatniKarty, False)
                        ElseIf InStr(e.NewSelections(0).Key, "99_L0") Then
                            RaiseEvent OnItemSelect(False, -1, -1, -1, -1, Enums.TypKarty.Zbozi, True)
                        End If
                    Case 1
                        RaiseEvent OnItemSelect(True, Enums.UrovenSkladu.Skupina, Val(e.NewSelections(0).Key), -1, -1, Enums.TypKarty.Zbozi, False)
                    Case 2
                        RaiseEvent OnItemSelect(True, Enums.UrovenSkladu.Podskupina, Val(e.NewSelections(0).Parent.Key), Val(e.NewSelections(0).Key), -1, Enums.TypKarty.Zbozi, False)
                    Case 3
                        RaiseEvent OnItemSelect(True, Enums.UrovenSkladu.Sortiment, Val(e.NewSelections(0).Parent.Parent.Key), Val(e.NewSelections(0).Parent.Key), Val(e.NewSelections(0).Key), Enums.TypKarty.Zbozi, False)
                End Select
            End If
            ' Moving the selection commits a pending rename with EndEdit(False) and locks the
            ' cell, which matches pressing Enter.
            If treeStructure.SelectedNodes.Count = 1 Then
                If treeStructure.SelectedNodes(0).Cells("Nazev").IsInEditMode Then
                    treeStructure.SelectedNodes(0).Cells("Nazev").EndEdit(False)
                    treeStructure.SelectedNodes(0).Cells("Nazev").AllowEdit = AllowCellEdit.Disabled
                End If
            End If
            SetTlacitka()
        End If
    End Sub
    ''' <summary>
    ''' Each change to the name cell is saved at once through UlozitNazev. Root nodes only show a
    ''' message, and their new value is not written anywhere.
    ''' </summary>
    Private Sub treeStructure_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles treeStructure.CellValueChanged
        If Not Loaded Then
            Exit Sub
        End If
        If e.Cell.Key = "Nazev" Then
            Select Case e.Node.Level
                Case 0
                    MsgboxTranslated(Translator.LocalizedString(833), MsgBoxStyle.Information, Nothing, "")
                Case Else
                    UlozitNazev(e.Node, e.CurrentValue)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Writes the name to the database object that matches the node level, using the id read by Val
    ''' from the key. Level 0 is not handled here.
    ''' </summary>
    Private Sub UlozitNazev(ByVal node As UltraTreeNode, ByVal Nazev As Object)
        Select Case node.Level
            Case 1
                NETCore.Produkty.Struktura.NazevSkupiny(Val(node.Key)) = Nazev
            Case 2
                NETCore.Produkty.Struktura.NazevPodskupiny(Val(node.Key)) = Nazev
            Case 3
                NETCore.Produkty.Struktura.NazevSortimentu(Val(node.Key)) = Nazev
        End Select
    End Sub
    ''' <summary>
    ''' Returns a separate list holding the currently selected nodes, so callers can remove nodes
    ''' while they iterate.
    ''' </summary>
    Private Function VybraneUzly() As System.Collections.Generic.List(Of UltraTreeNode)
        Dim uzly As New System.Collections.Generic.List(Of UltraTreeNode)
        For Each n As UltraTreeNode In treeStructure.SelectedNodes
            uzly.Add(n)
        Next
        Return uzly
    End Function
    ''' <summary>
    ''' Enter commits an open name edit and locks the cell again. Esc, handled below, restores the
    ''' previous name.
    ''' </summary>
    Private Sub treeStructure_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles treeStructure.KeyPress
        If Not Loaded Then
            Exit Sub
        End If
        ' Enter is handled only for a single selected node, and only while its name cell is being
        ' edited.
        If Asc(e.KeyChar) = 13 Then 'enter
            If treeStructure.SelectedNodes.Count = 1 Then
                If treeStructure.SelectedNodes(0).Cells("Nazev").IsInEditMode Then
                    treeStructure.SelectedNodes(0).Cells("Nazev").EndEdit(False)
                    treeStructure.SelectedNodes(0).Cells("Nazev").AllowEdit = AllowCellEdit.Disabled
                End If
            End If
        ElseIf Asc(e.KeyChar) = 27 Then
            If treeStructure.SelectedNodes.Count > 0 Then
                ' EndEdit(True) cancels the edit, so Esc drops the typed name. Enter (13) above
                ' keeps it. As typing has already saved each change, the old name is written back.
                Dim bylaEditace As Boolean = treeStructure.SelectedNodes(0).Cells("Nazev").IsInEditMode
                treeStructure.SelectedNodes(0).Cells("Nazev").EndEdit(True)
                treeStructure.SelectedNodes(0).Cells("Nazev").AllowEdit = AllowCellEdit.Disabled
                If bylaEditace Then UlozitNazev(treeStructure.SelectedNodes(0), treeStructure.SelectedNodes(0).Cells("Nazev").Value)
            End If
        End If
    End Sub
#End Region
#Region " Hledani "
    ''' <summary>
    ''' The clear button empties the search text. ValueChanged then hides the button and shows all
    ''' groups again.
    ''' </summary>
    Private Sub txtSearch_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSearch.EditorButtonClick
        Select Case e.Button.Key
            Case "clear"
                txtSearch.Text = ""
            Case "up"
            Case "down"
        End Select

    End Sub
    ''' <summary>
    ''' The clear button is visible only while there is search text. Every change refilters the tree
    ''' immediately.
    ''' </summary>
    Private Sub txtSearch_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSearch.ValueChanged
        If txtSearch.Text.Length > 0 Then
            txtSearch.ButtonsRight("clear").Visible = True
        Else
            txtSearch.ButtonsRight("clear").Visible = False
        End If
        SearchNode()
    End Sub
    ''' <summary>
    ''' Each group under the goods root stays visible when its name contains the search text,
    ''' ignoring case. For example, "kab" matches "Kabely". An empty search matches every name, so
    ''' all groups reappear.
    ''' </summary>
    Private Sub SearchNode()
        treeStructure.BeginUpdate()
        ' Only the direct children of the goods root ("-1_L0") are filtered. With ViewOtherCards
        ' on, Nodes(0) is the other-cards node and Nodes(1) the goods root.
        For Each n As UltraTreeNode In treeStructure.GetNodeByKey("-1_L0").Nodes
            ' Value.ToString is called on the cell value, so each filtered node needs a non-null
            ' name cell.
            If n.Cells("Nazev").Value.ToString.ToUpper.Contains(txtSearch.Text.ToUpper) Then
                n.Visible = True
            Else
                n.Visible = False
            End If
        Next
        treeStructure.EndUpdate()
    End Sub
    Private Function SearchNode(ByVal n As UltraTreeNode) As Boolean
        For Each n1 As UltraTreeNode In n.Nodes
            n1.Visible = True
            If txtSearch.Text.Length > 0 Then
                If n1.Cells("Nazev").Value.ToString.ToUpper.Contains(txtSearch.Text.ToUpper) Then
                    n1.Visible = True
                    Return True
                Else
                    n1.Visible = False
                    Return False
                End If
            End If
        Next
    End Function
#End Region
End Class
