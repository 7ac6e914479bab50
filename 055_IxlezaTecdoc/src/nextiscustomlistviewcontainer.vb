' A user control that shows a paged, filterable web catalog result, with brand and name
' checklists, a three-way item filter option and numbered page buttons. Init hands it a result,
' sorts it, fills the checklists, applies the filters and rebuilds the page buttons. Afterwards,
' filter, paging and toolbar handlers change the shared iResult and then redo the same steps:
' CreatePageButtons, then SetFilterButtons, then ShowPage. Button enabled states and filter icons
' are always worked out again from iResult and the checklists, never stored separately.
Imports Infragistics.Win.UltraWinListView
Imports InterfaceDefinition.RALMETEC
Imports InterfaceDefinition
Imports System.Runtime.InteropServices

Public Class nextiscustomlistviewcontainer
    ''' <summary>
    ''' Win32 WM_SETREDRAW: a zero wParam stops the window repainting and a nonzero one lets it
    ''' repaint again.
    ''' </summary>
    Private Const WM_SETREDRAW = 11

    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SendMessage(hWnd As System.IntPtr, wMsg As Integer, wParam As System.IntPtr, lParam As System.IntPtr) As System.IntPtr
    End Function

    ''' <summary>
    ''' Call before a bulk change to pnListView so it does not repaint once per item; always pair it
    ''' with ResumeRedraw, or the list stays frozen on screen.
    ''' </summary>
    Public Sub SuspendRedraw()
        SendMessage(pnListView.Handle, WM_SETREDRAW, System.IntPtr.Zero, IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' -1 is nonzero, so this turns repainting back on. Re-enabling does not repaint by itself, so
    ''' Refresh forces one redraw that shows everything changed while suspended.
    ''' </summary>
    Public Sub ResumeRedraw()
        SendMessage(pnListView.Handle, WM_SETREDRAW, New System.IntPtr(-1), IntPtr.Zero)
        Me.Refresh()
    End Sub

    Enum GroupByMode
        _NoGroup = -1
        ByBrandName = 1
    End Enum

    ''' <summary>
    ''' The result set that every handler reads and changes. It starts as an empty instance rather
    ''' than Nothing, so the button setters called from the constructor take their non-Nothing
    ''' paths.
    ''' </summary>
    Dim iResult As New WebCatalogResult
    Dim iGroupByMode As GroupByMode = GroupByMode._NoGroup
    Dim iInitialized As Boolean = False
    Dim lv As nextiscustomlistview

    ''' <summary>
    ''' The button setters run here so the control has a consistent look before Init supplies real
    ''' data.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetPageButtons()
        SetFilterButtons()
        ' Together with Appearance.Image = Nothing in PopulateFilters, this sets no image size for
        ' the filter rows.
        Me.lstFilterBrands.ViewSettingsDetails.ImageSize = Size.Empty
        Me.lstFilterName.ViewSettingsDetails.ImageSize = Size.Empty
    End Sub

    ''' <summary>
    ''' The order matters. The sort and PopulateFilters must come before ApplyFilters, which reads
    ''' the checklists. ApplyFilters(True) skips its own UI refresh because the next three calls do
    ''' it here, once, using the filtered PageCount.
    ''' </summary>
    Public Sub Init(ByVal Result As WebCatalogResult, ByVal GroupBy As GroupByMode)
        iInitialized = True
        Me.iResult = Result
        Me.iGroupByMode = GroupBy
        Me.iResult.Sort(WebCatalogResult.WebCatalogItemSortOrder.Brand, WebCatalogResult.WebCatalogItemSortMode.Name, WEB2Configuration.GetDefaultConfiguration, False, Nothing)
        Call PopulateFilters()
        Call ApplyFilters(True)
        Call CreatePageButtons(iResult.PageCount)
        Call SetFilterButtons()
        ShowPage()
    End Sub

    ''' <summary>
    ''' Rebuilds both checklists from the result's filter lists, with every entry checked. A freshly
    ''' filled list therefore selects every brand and name until the user unchecks some.
    ''' </summary>
    Private Sub PopulateFilters()

        ' --- POPULATE FILTERS ---
        ' ------------------------

        ' Brand filter
        lstFilterBrands.Items.Clear()
        Dim oListViewItem As Infragistics.Win.UltraWinListView.UltraListViewItem
        For Each strBrand As String In iResult.FilterList_Brands(WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityBrands)
            oListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem
            oListViewItem.Value = strBrand
            ' The text doubles as the item key, so the key and the displayed value are always the
            ' same string.
            oListViewItem.Key = strBrand
            oListViewItem.CheckState = CheckState.Checked
            oListViewItem.Appearance.Image = Nothing
            lstFilterBrands.Items.Add(oListViewItem)
        Next

        ' Name filter
        lstFilterName.Items.Clear()
        Dim oListViewItem2 As Infragistics.Win.UltraWinListView.UltraListViewItem
        For Each strName As String In iResult.FilterList_Names(WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityNames)
            oListViewItem2 = New Infragistics.Win.UltraWinListView.UltraListViewItem
            oListViewItem2.Value = strName
            oListViewItem2.Key = strName
            oListViewItem2.CheckState = CheckState.Checked
            oListViewItem2.Appearance.Image = Nothing
            lstFilterName.Items.Add(oListViewItem2)
        Next
    End Sub

    ''' <summary>
    ''' Showing a page here only brings the navigation buttons up to date with iResult.PageIndex.
    ''' </summary>
    Private Sub ShowPage()
        SetPageButtons()
    End Sub

    ' Expands all of the items in all of the groups
    Private Sub btnExpand_Click(sender As Object, e As System.EventArgs) Handles btnExpand.Click
        SuspendRedraw()
        lv.ItemsExpanded = True
        ResumeRedraw()
    End Sub

    ' Collapses all of the items in all of the groups
    Private Sub btnCollapse_Click(sender As Object, e As System.EventArgs) Handles btnCollapse.Click
        SuspendRedraw()
        lv.ItemsExpanded = False
        ResumeRedraw()
    End Sub

    ' Expands all of the groups
    Private Sub btnExpandGroup_Click(sender As Object, e As System.EventArgs) Handles btnExpandGroup.Click
        SuspendRedraw()
        lv.GroupsExpanded = True
        ResumeRedraw()
    End Sub

    ' Collapses all of the groups
    Private Sub btnCollapseGroup_Click(sender As Object, e As System.EventArgs) Handles btnCollapseGroup.Click
        SuspendRedraw()
        lv.GroupsExpanded = False
        ResumeRedraw()
    End Sub

    ' --- PAGE BUTTONS ---
    ' --------------------

    Public Sub CreatePageButtons(ByVal PagesCount As Integer)
        ' Removes the old buttons from last to first. Disposing a child takes it out of Controls
        ' and shifts the later indexes, so counting down avoids skipping any. PagesCount of 0 or
        ' less leaves the panel empty.
        Dim btnNew As Ixleza.Controls.IStandardButton
        For iOld As Integer = pnPageButtons.Controls.Count - 1 To 0 Step -1
            pnPageButtons.Controls(iOld).Dispose()
        Next
        pnPageButtons.Controls.Clear()
        For i As Integer = 1 To PagesCount
            btnNew = New Ixleza.Controls.IStandardButton
            ' Tag holds the page number as an Integer for the click handler and for
            ' SetPageButtons; Text shows the same number as a string.
            btnNew.Name = "PageButton_" & i
            btnNew.Tag = i
            btnNew.Text = i
            btnNew.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonDefault
            btnNew.Dock = DockStyle.Right
            ' Copies the Next button's size so the page buttons line up with it.
            btnNew.Size = btnPaneNext.Size
            AddHandler btnNew.Click, AddressOf btnPaneButton_Click
            pnPageButtons.Controls.Add(btnNew)
        Next
    End Sub

    ''' <summary>
    ''' No bounds check here; SetPageButtons disables Prev on page 1 and Next on the last page,
    ''' which keeps the index in range.
    ''' </summary>
    Private Sub btnPagePrev_Click(sender As System.Object, e As System.EventArgs) Handles btnPagePrev.Click
        iResult.PageIndex -= 1
        ShowPage()
    End Sub

    Private Sub btnPaneButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' sender is an Object, so Tag is read late-bound. Appending "" turns a missing Tag into
        ' "", which Val reads as 0. Example: Tag 3 becomes "3", then 3.0, then PageIndex 3.
        iResult.PageIndex = CInt(Val(sender.tag & ""))
        ShowPage()
    End Sub

    Private Sub btnPaneNext_Click(sender As System.Object, e As System.EventArgs) Handles btnPaneNext.Click
        iResult.PageIndex += 1
        ShowPage()
    End Sub

    ''' <summary>
    ''' Pages are numbered from 1. Example: PageCount 5 and PageIndex 3 enables both Prev and Next
    ''' and disables only button 3, marking the current page. If PageIndex is outside 1..PageCount,
    ''' none of the three branches matches and Prev/Next keep their old state.
    ''' </summary>
    Private Sub SetPageButtons()

        If Not iResult Is Nothing Then
            If iResult.PageCount > 1 Then
                ' Set Prev / Next buttons' positions
                If iResult.PageIndex = 1 Then
                    btnPagePrev.Enabled = False
                    btnPaneNext.Enabled = True
                ElseIf iResult.PageIndex = iResult.PageCount Then
                    btnPagePrev.Enabled = True
                    btnPaneNext.Enabled = False
                ElseIf (iResult.PageIndex > 1) And (iResult.PageIndex < iResult.PageCount) Then
                    btnPagePrev.Enabled = True
                    btnPaneNext.Enabled = True
                End If

                ' Display Page Buttons
                For Each ctl As Control In pnPageButtons.Controls
                    ' The same Val(Tag & "") conversion as the click handler, so the Integer tags
                    ' compare with PageIndex.
                    If Val(ctl.Tag & "") = iResult.PageIndex Then
                        ctl.Enabled = False
                    Else
                        ctl.Enabled = True
                    End If
                Next
            ElseIf iResult.Count = 1 Then
                btnPagePrev.Enabled = False
                btnPaneNext.Enabled = False

                ' Disable all page buttons
                For Each ctl As Control In pnPageButtons.Controls
                    ctl.Enabled = False
                Next
            Else
                btnPagePrev.Enabled = False
                btnPaneNext.Enabled = False
            End If
        Else
            btnPagePrev.Enabled = False
            btnPaneNext.Enabled = False
        End If
    End Sub

    ' --- FILTERS ---
    ' ---------------

    Private Sub btnApplyFilterBrand_Click(sender As System.Object, e As System.EventArgs) Handles btnApplyFilterBrand.Click
        ApplyFilters(False)
    End Sub

    Private Sub btnApplyFilterName_Click(sender As System.Object, e As System.EventArgs) Handles btnApplyFilterName.Click
        ApplyFilters(False)
    End Sub

    Private Sub btnApplyFilterOther_Click(sender As System.Object, e As System.EventArgs) Handles btnApplyFilterOther.Click
        ApplyFilters(False)
    End Sub

    ''' <summary>
    ''' Passes every checked value from both checklists to FilterApply. The option buttons set its
    ''' two flags: All gives False/False, WithConnection gives True/False and OnStock gives
    ''' True/True. If no option is checked, FilterApply is not called. JustApplyFilters=True skips
    ''' the page and button rebuild, for callers that do it themselves, as Init does.
    ''' </summary>
    Private Sub ApplyFilters(ByVal JustApplyFilters As Boolean)
        ' Brand
        Dim filterBrands As New Collection
        For Each itm As Infragistics.Win.UltraWinListView.UltraListViewItem In lstFilterBrands.Items
            If itm.CheckState = CheckState.Checked Then
                filterBrands.Add(itm.Value)
            End If
        Next

        ' Name
        Dim filterNames As New Collection
        For Each itm As Infragistics.Win.UltraWinListView.UltraListViewItem In lstFilterName.Items
            If itm.CheckState = CheckState.Checked Then
                filterNames.Add(itm.Value)
            End If
        Next

        ' Filter items
        If optFilterItems_All.Checked Then
            iResult.FilterApply(filterBrands, filterNames, False, False, WEB2Configuration.GetDefaultConfiguration, False, Nothing)
        ElseIf optFilterItems_WithConnection.Checked Then
            iResult.FilterApply(filterBrands, filterNames, True, False, WEB2Configuration.GetDefaultConfiguration, False, Nothing)
        ElseIf optFilterItems_WithConnection_OnStock.Checked Then
            iResult.FilterApply(filterBrands, filterNames, True, True, WEB2Configuration.GetDefaultConfiguration, False, Nothing)
        End If

        If JustApplyFilters = False Then
            ' Show results
            CreatePageButtons(iResult.PageCount)
            SetFilterButtons()
            ShowPage()
        End If

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' Only the ClearFilters key is handled; every other toolbar key is ignored here.
        Select Case e.Tool.Key
            Case "ClearFilters"
                ' After the reset the page count may change, so the buttons are rebuilt.
                ' PopulateFilters runs before SetFilterButtons so the icons are computed from the
                ' freshly all-checked lists.
                iResult.FilterReset(WEB2Configuration.GetDefaultConfiguration)
                CreatePageButtons(iResult.PageCount)
                PopulateFilters()
                SetFilterButtons()
                ShowPage()
        End Select

    End Sub

    ''' <summary>
    ''' The check/uncheck-all buttons only change checkboxes; nothing is filtered, and no icon
    ''' changes, until an Apply button runs ApplyFilters.
    ''' </summary>
    Private Sub btnFilterBrands_CheckAll_Click(sender As System.Object, e As System.EventArgs) Handles btnFilterBrands_CheckAll.Click
        Dim itm As Infragistics.Win.UltraWinListView.UltraListViewItem
        For Each itm In lstFilterBrands.Items
            itm.CheckState = CheckState.Checked
        Next
    End Sub

    Private Sub btnFilterBrands_UnCheckAll_Click(sender As System.Object, e As System.EventArgs) Handles btnFilterBrands_UnCheckAll.Click
        Dim itm As Infragistics.Win.UltraWinListView.UltraListViewItem
        For Each itm In lstFilterBrands.Items
            itm.CheckState = CheckState.Unchecked
        Next
    End Sub

    Private Sub btnFilterNames_CheckAll_Click(sender As System.Object, e As System.EventArgs) Handles btnFilterNames_CheckAll.Click
        Dim itm As Infragistics.Win.UltraWinListView.UltraListViewItem
        For Each itm In lstFilterName.Items
            itm.CheckState = CheckState.Checked
        Next
    End Sub

    Private Sub btnFilterNames_UnCheckAll_Click(sender As System.Object, e As System.EventArgs) Handles btnFilterNames_UnCheckAll.Click
        Dim itm As Infragistics.Win.UltraWinListView.UltraListViewItem
        For Each itm In lstFilterName.Items
            itm.CheckState = CheckState.Unchecked
        Next
    End Sub

    ''' <summary>
    ''' Sets toolbar tools and the pager from iResult. Everything is disabled when the result is
    ''' Nothing or holds no items, and ClearFilters is enabled only when the result reports active
    ''' filters.
    ''' </summary>
    Private Sub SetFilterButtons()
        If Not iResult Is Nothing Then
            If iResult.Count > 0 Then

                ' Set buttons enabled state
                UltraToolbarsManager1.Tools("brand").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("name").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("status").SharedProps.Enabled = True

                If iResult.FiltersEnabled Then
                    UltraToolbarsManager1.Tools("ClearFilters").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("ClearFilters").SharedProps.Enabled = False
                End If

                ' Page sizer
                pnPager.Enabled = True

                ' Set buttons icons
                If lstFilterBrands.CheckedItems.Count <> lstFilterBrands.Items.Count And lstFilterBrands.CheckedItems.Count <> 0 Then
                    UltraToolbarsManager1.Tools("brand").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Filter_applied_16
                Else
                    UltraToolbarsManager1.Tools("brand").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Filter_Active_16
                End If

                If lstFilterName.CheckedItems.Count <> lstFilterName.Items.Count And lstFilterName.CheckedItems.Count <> 0 Then
                    UltraToolbarsManager1.Tools("name").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Filter_applied_16
                Else
                    UltraToolbarsManager1.Tools("name").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Filter_Active_16
                End If
                UltraToolbarsManager1.Tools("status").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Filter_Active_16

            Else
                ' Set buttons enabled state
                UltraToolbarsManager1.Tools("brand").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("name").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("status").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("ClearFilters").SharedProps.Enabled = False

                ' Page sizer
                pnPager.Enabled = False

                ' Set buttons icons
                UltraToolbarsManager1.Tools("brand").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Filter_Active_16
                UltraToolbarsManager1.Tools("name").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Filter_Active_16
                UltraToolbarsManager1.Tools("status").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Filter_Active_16

            End If
        Else
            ' Set buttons enabled state
            UltraToolbarsManager1.Tools("brand").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("name").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("status").SharedProps.Enabled = False

            ' Page sizer
            pnPager.Enabled = False

            ' Set buttons icons
            UltraToolbarsManager1.Tools("brand").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Filter_Active_16
            UltraToolbarsManager1.Tools("name").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Filter_Active_16
            UltraToolbarsManager1.Tools("status").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Filter_Active_16

        End If

    End Sub

End Class
