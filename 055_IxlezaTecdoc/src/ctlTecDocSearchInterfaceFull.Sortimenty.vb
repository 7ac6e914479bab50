' Drives a cascading vehicle lookup against the TecDoc web service: choosing a vehicle category
' reloads manufacturers, a manufacturer loads its models, a model loads its engines, and an engine
' loads the top level of an assembly-group tree. The tree fills lazily, because each group with
' children gets a placeholder child whose DataKey is -2, and expanding the node swaps that
' placeholder for the real next level. Selecting a group with no deeper levels fetches parts for
' the chosen manufacturer, model, engine and group and hands them to the grid. The handlers check
' the iFormLoaded, iLoading and InProgress flags to avoid re-entering loads while lists are being
' refilled, and the explorer-bar groups MANU, MODEL, ENGINE and TAILS follow the same stages.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UI
Imports Core.NETCore.Catalogs.Tecdoc
Imports Core.Setting
Imports Infragistics.Win.UltraWinGrid

Partial Public Class ctlTecDocSearchInterfaceFull
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Copies the activated item's Tag into the MANU group header, so the group shows the chosen
    ''' manufacturer; concatenating with "" turns a Nothing Tag into an empty caption.
    ''' </summary>
    Private Sub lstCarManufacturers_ItemActivated(sender As Object, e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstCarManufacturers.ItemActivated
        If Not lstCarManufacturers.ActiveItem Is Nothing Then
            eBarTecDoc.Groups("MANU").Text = e.Item.Tag & ""

        End If

    End Sub


    ''' <summary>
    ''' Same as the manufacturer handler, but writes the model's Tag into the MODEL group header.
    ''' </summary>
    Private Sub lstCarModels_ItemActivated(sender As Object, e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstCarModels.ItemActivated
        If Not lstCarModels.ActiveItem Is Nothing Then
            eBarTecDoc.Groups("MODEL").Text = e.Item.Tag & ""

        End If

    End Sub

    ''' <summary>
    ''' Same again for engines, writing into the ENGINE group header.
    ''' </summary>
    Private Sub lstEngines_ItemActivated(sender As Object, e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstEngines.ItemActivated
        If Not lstEngines.ActiveItem Is Nothing Then
            eBarTecDoc.Groups("ENGINE").Text = e.Item.Tag & ""

        End If

    End Sub

    ''' <summary>
    ''' Only the option that becomes checked does the work. Clearing iFormLoaded while reloading
    ''' makes the tree's AfterSelect handler and this handler ignore events raised during the
    ''' reload.
    ''' </summary>
    Private Sub optOsobni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOsobni.CheckedChanged
        If optOsobni.Checked Then
            If Not iFormLoaded Then Exit Sub
            iFormLoaded = False
            Cursor = Cursors.WaitCursor
            ' Lets the wait cursor paint before the blocking load starts.
            Application.DoEvents()
            ' Here the IIf always yields 1, because this branch runs only when optOsobni is
            ' checked.
            LoadCarManufacturers(IIf(optOsobni.Checked, 1, 2), -1)
            ActivateTecDocGroup(TecDocGroupsSection.Manufacturer)
            ' The assembly tree belonged to the previously chosen engine, so it is emptied until a
            ' new engine is picked.
            ut_Sortimenty.Nodes.Clear()
            SetLocationText()
            Cursor = Cursors.Default
            Application.DoEvents()
            txtHledatVyrobce.Focus()
            txtHledatVyrobce.SelectAll()
            iFormLoaded = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors optOsobni_CheckedChanged. The IIf below yields 2 as long as optOsobni is not also
    ''' checked.
    ''' </summary>
    Private Sub optNakladni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNakladni.CheckedChanged
        If optNakladni.Checked Then
            If Not iFormLoaded Then Exit Sub
            iFormLoaded = False
            Cursor = Cursors.WaitCursor
            Application.DoEvents()
            LoadCarManufacturers(IIf(optOsobni.Checked, 1, 2), -1)
            ActivateTecDocGroup(TecDocGroupsSection.Manufacturer)
            ut_Sortimenty.Nodes.Clear()
            SetLocationText()
            Cursor = Cursors.Default
            Application.DoEvents()
            txtHledatVyrobce.Focus()
            txtHledatVyrobce.SelectAll()
            iFormLoaded = True
        End If
    End Sub

    ''' <summary>
    ''' Selection changes raised while the lists are being loaded or a search is in progress are
    ''' ignored, so refilling a list does not cascade into further loads.
    ''' </summary>
    Private Sub lstCarManufacturers_ItemSelectionChanged(sender As Object, e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstCarManufacturers.ItemSelectionChanged

        If iLoading Then Exit Sub

        If InProgress Then Exit Sub

        If e.SelectedItems.Count > 0 Then
            ' The selected item's Key is the manufacturer id; the model list is then rebuilt and
            ' the MODEL group is brought forward.
            LoadCarModels(IIf(optOsobni.Checked, 1, 2), e.SelectedItems(0).Key, -1)
            ActivateTecDocGroup(TecDocGroupsSection.Model)
        End If

    End Sub

    Private Sub lstCarModels_ItemSelectionChanged(sender As Object, e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstCarModels.ItemSelectionChanged

        If iLoading Then Exit Sub

        If InProgress Then Exit Sub

        If e.SelectedItems.Count > 0 Then
            ' Reads the manufacturer list's current selection, so a manufacturer must still be
            ' selected when a model is chosen.
            LoadCarEngines(IIf(optOsobni.Checked, 1, 2), lstCarManufacturers.SelectedItems(0).Key, e.SelectedItems(0).Key, -1)
            ActivateTecDocGroup(TecDocGroupsSection.Engine)
        End If

    End Sub

    Private Sub lstEngines_ItemSelectionChanged(sender As Object, e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstEngines.ItemSelectionChanged
        If iLoading Then Exit Sub

        If InProgress Then Exit Sub

        If e.SelectedItems.Count > 0 Then
            ' The engine's Key is the linking target id used for every tree request, both here and
            ' later in LoadSubNodes.
            Load_HledaniPodleVozidla_Sortimenty(e.SelectedItems(0).Key)
            ActivateTecDocGroup(TecDocGroupsSection.Tails)
        End If
    End Sub

    ''' <summary>
    ''' Selects the explorer-bar group for the given stage and moves focus to the control that holds
    ''' its items.
    ''' </summary>
    Private Sub ActivateTecDocGroup(Section As TecDocGroupsSection)

        Select Case Section
            Case TecDocGroupsSection.Manufacturer
                eBarTecDoc.Groups("MANU").Selected = True
                lstCarManufacturers.Focus()
            Case TecDocGroupsSection.Model
                eBarTecDoc.Groups("MODEL").Selected = True
                lstCarModels.Focus()
            Case TecDocGroupsSection.Engine
                eBarTecDoc.Groups("ENGINE").Selected = True
                lstEngines.Focus()
            Case TecDocGroupsSection.Tails
                eBarTecDoc.Groups("TAILS").Selected = True
                ut_Sortimenty.Focus()

        End Select

    End Sub

    Private Function ReformatContructionDate(d As Integer) As String
        'mmyyyy
        If d > 0 Then
            ' Takes characters 5–6 as the month and the first four as the year, so 201405 becomes
            ' "05.2014". Zero or negative values return a localized text instead.
            ReformatContructionDate = Mid(d, 5, 2) & "." & Strings.Left(d, 4)
        Else
            ReformatContructionDate = Translator.LocalizedStringByKey("<LS:131#>")
        End If
    End Function

    Private Sub Load_HledaniPodleVozidla_Sortimenty(IDMotorizace As Integer)
        Dim Request As TecDocProxy.LinkedChildNodesAllLinkingTargetRequest
        Dim Response As TecDocProxy.ChildNodesAllLinkingTarget2Response

        Dim SubKategory As TecDocProxy.ChildNodesAllLinkingTarget2Record
        Dim NewRoot As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim SubRoot As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim ZadatNazevSkupiny As String

        Application.DoEvents()

        Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            ' The search is added to history only when all three lists have a selection. The
            ' history list is reloaded right away so the new entry appears.
            If lstCarManufacturers.SelectedItems.Count > 0 And lstCarModels.SelectedItems.Count > 0 And lstEngines.SelectedItems.Count > 0 Then
                SearchHistory.Add_CarrApplication(CurrentConnection.mdCurrent.User.ID, IIf(optOsobni.Checked, 1, 2), CInt(Val(lstCarManufacturers.SelectedItems(0).Key)), CInt(Val(lstCarModels.SelectedItems(0).Key)), CInt(Val(lstEngines.SelectedItems(0).Key)), "", lstCarManufacturers.SelectedItems(0).Text, lstCarModels.SelectedItems(0).Text, lstEngines.SelectedItems(0).Text)
                SearchHistory.LoadList_SearchHistory(lstHistoryByCar, CurrentConnection.mdCurrent.User.ID, 1)
            End If

            ut_Sortimenty.Nodes.Clear()

            ' -1 means there is no engine. The tree then shows one informational node with DataKey
            ' -1 and makes no service call.
            If IDMotorizace = -1 Then
                NewRoot = New Infragistics.Win.UltraWinTree.UltraTreeNode
                NewRoot.Text = Translator.LocalizedStringByKey("<LS:132#>")
                NewRoot.DataKey = -1
                ut_Sortimenty.Nodes.Add(NewRoot)
                Exit Try
            End If

            Request = New TecDocProxy.LinkedChildNodesAllLinkingTargetRequest
            Response = New TecDocProxy.ChildNodesAllLinkingTarget2Response

            Request.provider = SettingForTecDoc.Provider
            Request.lang = SettingForTecDoc.Lang
            Request.country = SettingForTecDoc.Country
            Request.linkingTargetId = IDMotorizace
            Request.linkingTargetType = "C"
            ' Asks for one level only; deeper levels are fetched per node in LoadSubNodes.
            Request.childNodes = False
            Response = TecDoc.TecDocWebService.getLinkedChildNodesAllLinkingTarget(Request)

            ' At root level, only groups that report children are added. Leaf groups returned at
            ' this level are not shown.
            For Each SubKategory In Response.data.array

                If SubKategory.hasChilds Then
                    ZadatNazevSkupiny = SubKategory.assemblyGroupName
                    NewRoot = New Infragistics.Win.UltraWinTree.UltraTreeNode
                    NewRoot.Text = ZadatNazevSkupiny
                    NewRoot.DataKey = SubKategory.assemblyGroupNodeId
                    ut_Sortimenty.Nodes.Add(NewRoot)

                    ' The -2 placeholder makes the node expandable and marks it for LoadSubNodes
                    ' to replace on first expansion.
                    SubRoot = New Infragistics.Win.UltraWinTree.UltraTreeNode
                    SubRoot.Text = Translator.LocalizedStringByKey("<LS:133#>")
                    SubRoot.DataKey = -2
                    NewRoot.Nodes.Add(SubRoot)
                End If

            Next

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' Runs after the Try whether or not an error was handled, so the progress signal and the
        ' cursor reset always happen.
        NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
        Application.DoEvents()
        Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    Private Sub LoadSubNodes(ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode, LinkingTargetID As Integer)
        Dim Request As TecDocProxy.LinkedChildNodesAllLinkingTargetRequest
        Dim Response As TecDocProxy.ChildNodesAllLinkingTarget2Response

        Dim SubKategory As TecDocProxy.ChildNodesAllLinkingTarget2Record
        Dim NewSubNode As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim DummyNode As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim ZadatNazevSkupiny As String

        Application.DoEvents()

        Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        ' Nothing is loaded when the node has no children or several children, because that means
        ' it was already expanded.
        Try

            ' Loading runs only when the node's one child is the -2 placeholder added when the node
            ' was created.
            If ParentNode.Nodes.Count = 0 Or ParentNode.Nodes.Count > 1 Then
                Exit Try
            End If

            If ParentNode.Nodes(0).DataKey = -2 Then
                ' The placeholder is removed before the request. Later expansions then find zero
                ' or several children and skip the call, so a node is requested at most once.
                ParentNode.Nodes.Remove(ParentNode.Nodes(0))
            Else
                Exit Try
            End If

            Request = New TecDocProxy.LinkedChildNodesAllLinkingTargetRequest
            Response = New TecDocProxy.ChildNodesAllLinkingTarget2Response

            Request.provider = SettingForTecDoc.Provider
            Request.lang = SettingForTecDoc.Lang
            Request.country = SettingForTecDoc.Country
            Request.linkingTargetType = "C"
            Request.childNodes = False
            Request.linkingTargetId = LinkingTargetID
            ' The clicked node's DataKey, an assemblyGroupNodeId, selects which branch's children
            ' are returned.
            Request.parentNodeId = ParentNode.DataKey

            Response = TecDoc.TecDocWebService.getLinkedChildNodesAllLinkingTarget(Request)

            SubKategory = New TecDocProxy.ChildNodesAllLinkingTarget2Record

            ' Unlike the root level, every record is added here, including leaves. Only records
            ' with children get their own -2 placeholder so they can be expanded in turn.
            For Each SubKategory In Response.data.array
                ZadatNazevSkupiny = SubKategory.assemblyGroupName
                NewSubNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
                NewSubNode.Text = ZadatNazevSkupiny
                NewSubNode.DataKey = SubKategory.assemblyGroupNodeId
                ParentNode.Nodes.Add(NewSubNode)
                If SubKategory.hasChilds Then
                    DummyNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
                    DummyNode.Text = Translator.LocalizedStringByKey("<LS:133#>")
                    DummyNode.DataKey = -2
                    NewSubNode.Nodes.Add(DummyNode)
                End If
            Next

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Needs a selected engine, because its key is the linking target for the sub-node request.
    ''' After loading, the node is scrolled into view with its new children.
    ''' </summary>
    Private Sub ut_Sortimenty_AfterExpand(sender As Object, e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles ut_Sortimenty.AfterExpand
        Try
            If lstEngines.SelectedItems.Count > 0 Then
                LoadSubNodes(e.TreeNode, lstEngines.SelectedItems(0).Key)
                e.TreeNode.BringIntoView(True)

            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as any direct child has children of its own; otherwise it falls through
    ''' to the default False. Example: after expansion, a child that carries a -2 placeholder makes
    ''' this True, while a node whose children are all leaves returns False.
    ''' </summary>
    Private Function HasSubParts(e As Infragistics.Win.UltraWinTree.UltraTreeNode) As Boolean

        Dim SubNode As Infragistics.Win.UltraWinTree.UltraTreeNode

        For Each SubNode In e.Nodes
            If SubNode.HasNodes Then
                Return True
            End If
        Next

    End Function

    ''' <summary>
    ''' Handles a selected tree node only after the form has finished loading. Nodes with deeper
    ''' levels are just expanded; only nodes whose children are all leaves trigger a parts search.
    ''' </summary>
    Private Sub ut_Sortimenty_AfterSelect(sender As Object, e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles ut_Sortimenty.AfterSelect
        Dim iSS As InterfaceDefinition.StockViewSetting
        Dim t As Date

        Try

            If iFormLoaded Then
                If ut_Sortimenty.SelectedNodes.Count > 0 Then
                    ' Expanding the node raises AfterExpand, which loads its children, so
                    ' HasSubParts checks the freshly loaded level.
                    e.NewSelections(0).Expanded = True

                    If HasSubParts(e.NewSelections(0)) Then
                        Exit Sub
                    End If

                    Cursor = Cursors.WaitCursor
                    Application.DoEvents()
                    e.NewSelections(0).Selected = False
                    Select Case iTypHledani
                        Case TecDocSearchEngine.TecDocSearchType.ByCar

                            ' The start time is recorded so the elapsed ticks of the parts query
                            ' can be passed into the result conversion below.
                            t = Now
                            TecDocResult = TecDocSearchEngine.TecDocGetPartsByCar2(lstCarManufacturers.SelectedItems(0).Key, lstCarModels.SelectedItems(0).Key, lstEngines.SelectedItems(0).Key, e.NewSelections(0).DataKey)

                            iSS = New InterfaceDefinition.StockViewSetting(True)
                            ' Stock figures are tied to the warehouse of the current session.
                            iSS.HlavniSkladID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad

                            WebCatalogResult = TecDocSearchEngine.TecDocResultToWebCatalogResult(TecDocResult, iSS, True, DateAndTime.Now.Ticks - t.Ticks, 0, New InterfaceDefinition.UserSettingClass, InterfaceDefinition.RALMETEC.WebCatalogItem.WebCatalogItemSourceType.Carr)
                            ' The selected node's DataKey, converted to an integer, is passed to
                            ' the grid as the group id.
                            CtlTecDocGrid1.InitTecDocGrid(WebCatalogResult, CInt(Val(e.NewSelections(0).DataKey)), "")

                        Case TecDocSearchEngine.TecDocSearchType.ByEngine
                    End Select

                    SetLocationText()
                    Cursor = Cursors.Default
                    Application.DoEvents()
                End If
            End If
        Catch ex As Exception
            ' Restores the cursor here because the normal reset above is skipped when an exception
            ' is thrown.
            Cursor = Cursors.Default
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Function GetRawCode(Code As String) As String
        ' Strips every space, so "AB 12 3" becomes "AB123".
        GetRawCode = Trim(Replace(Code, " ", ""))
    End Function

    Private Sub Grd_ClickCellButton(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs)
        ' Raises ToBasket with the clicked row's ID_Skupina value.
        RaiseEvent ToBasket(e.Cell.Row.Cells("ID_Skupina").Value)
    End Sub


    Private Sub grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        Try
            ' Val treats an empty or missing ID_Skupina as 0. Such rows, and any below 1, are
            ' grayed out, keep a black article number and hide the basket button.
            If Val(e.Row.Cells("ID_Skupina").Value & "") < 1 Then
                e.Row.CellAppearance.ForeColor = Color.Gray
                e.Row.Cells("articleNo").Appearance.ForeColor = Color.Black
                e.Row.Cells("BasketButton").Hidden = True
            Else
                e.Row.CellAppearance.ForeColor = Color.Black
                e.Row.Cells("articleNo").Appearance.ForeColor = Color.DarkSeaGreen
                e.Row.Cells("BasketButton").Hidden = False
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "KartaSkupiny"

                Case "ShowDetail"

                Case "Nahrady"

            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lst_SearchHistory_ItemDoubleClick(sender As Object, e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs)

    End Sub


    Private Sub SetLocationText()

    End Sub

    ''' <summary>
    ''' Moves focus to the search box of the newly active group so typing filters that group's list
    ''' immediately.
    ''' </summary>
    Private Sub eBarTecDoc_ActiveGroupChanged(sender As Object, e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles eBarTecDoc.ActiveGroupChanged

        Select Case e.Group.Key
            Case "MANU"
                txtHledatVyrobce.Focus()
                txtHledatVyrobce.SelectAll()
                Exit Sub

            Case "MODEL"

                txtHledatModel.Focus()
                txtHledatModel.SelectAll()

            Case "ENGINE"
                txtHledatMotor.Focus()
                txtHledatMotor.SelectAll()
            Case "TAILS"


        End Select

    End Sub

#Region " LookUp"

    ''' <summary>
    ''' Case-insensitive substring filter on each item's Value. An empty search text matches every
    ''' item, because InStr returns the start position when the searched-for text is empty.
    ''' </summary>
    Private Sub txtHledatVyrobce_ValueChanged(sender As Object, e As System.EventArgs) Handles txtHledatVyrobce.ValueChanged
        ' BeginUpdate and EndUpdate group all the visibility changes into one redraw.
        lstCarManufacturers.BeginUpdate()

        For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In lstCarManufacturers.Items()

            If InStr(item.Value.ToString.ToUpper, txtHledatVyrobce.Text.ToUpper, CompareMethod.Text) <> 0 Then
                item.Visible = True
            Else
                item.Visible = False

            End If

        Next

        lstCarManufacturers.EndUpdate()

    End Sub

    ''' <summary>
    ''' Clearing the text raises ValueChanged, whose filter then makes every manufacturer visible
    ''' again. Focus returns to the box so the user can type a new search.
    ''' </summary>
    Private Sub txtHledatVyrobce_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtHledatVyrobce.EditorButtonClick
        lstCarManufacturers.BeginUpdate()
        With txtHledatVyrobce
            .Text = ""
            .Focus()
        End With
        lstCarManufacturers.EndUpdate()
    End Sub

#End Region

End Class
