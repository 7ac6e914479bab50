' Handles the search side of the TecDoc control: live filtering of the model and engine lists,
' lookup by part number with a per-user search history, and reopening a vehicle from the history
' or registration lists. A number search goes from the text box or a history entry into
' SearchByCode. That method queries TecDocSearchEngine, stores the raw result in TecDocResult,
' converts it into WebCatalogResult and passes that to CtlTecDocGrid1. While a vehicle is being
' reopened, iLoading is set and pnSelector is disabled.
Imports InterfaceDefinition
Imports InterfaceDefinition.RALMETEC
Imports Core.NETCore.Catalogs.Tecdoc
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports System.Reflection

Partial Public Class ctlTecDocSearchInterfaceFull
    Inherits System.Windows.Forms.UserControl

#Region "Subs"

#Region "Nove subs"

#Region "Vyhledavani"

    ''' <summary>
    ''' Shows only the models whose value contains the typed text, ignoring case. An empty box
    ''' matches every item because InStr returns 1 for an empty search string, so clearing the text
    ''' restores the full list. BeginUpdate and EndUpdate stop the list from repainting once per
    ''' item.
    ''' </summary>
    Private Sub txtHledatModel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHledatModel.ValueChanged
        lstCarModels.BeginUpdate()
        For Each Item As UltraListViewItem In lstCarModels.Items
            If InStr(Item.Value.ToString.ToUpper, txtHledatModel.Text.ToUpper, CompareMethod.Text) <> 0 Then
                Item.Visible = True
            Else
                Item.Visible = False
            End If
        Next
        lstCarModels.EndUpdate()
    End Sub

    ''' <summary>
    ''' Clearing the text raises ValueChanged, and its filter then makes every model visible again.
    ''' Focus goes back to the box for the next entry.
    ''' </summary>
    Private Sub txtHledatModel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtHledatModel.EditorButtonClick
        lstCarModels.BeginUpdate()
        With txtHledatModel
            .Text = ""
            .Focus()
        End With
        lstCarModels.EndUpdate()
    End Sub

    ''' <summary>
    ''' Uses the same case-insensitive contains filter on the engine list. For example, typing tdi
    ''' keeps an engine valued 1.9 TDI visible.
    ''' </summary>
    Private Sub txtHledatMotor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHledatMotor.ValueChanged
        lstEngines.BeginUpdate()
        For Each Item As UltraListViewItem In lstEngines.Items
            If InStr(Item.Value.ToString.ToUpper, txtHledatMotor.Text.ToUpper, CompareMethod.Text) <> 0 Then
                Item.Visible = True
            Else
                Item.Visible = False
            End If
        Next
        lstEngines.EndUpdate()
    End Sub

    Private Sub txtHledatMotor_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtHledatMotor.EditorButtonClick
        lstEngines.BeginUpdate()
        With txtHledatMotor
            .Text = ""
            .Focus()
        End With
        lstEngines.EndUpdate()
    End Sub

#Region "podle čísla"

#Region "txtOemCislo"
    ''' <summary>
    ''' Only the button keyed Find starts a search. The number is stored in the user's history and
    ''' the list is reloaded before SearchByCode runs, so an entry too short to be searched is still
    ''' recorded.
    ''' </summary>
    Private Sub txtOemCislo_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtOemCislo.EditorButtonClick
        If e.Button.Key = "Find" Then
            'Add to history
            Core.NETCore.Catalogs.Tecdoc.SearchHistory.Add_TecDocNumber(Core.CurrentConnection.mdCurrent.User.ID, txtOemCislo.Text)
            Core.NETCore.Catalogs.Tecdoc.SearchHistory.LoadList_SearchHistory(lstHistoryByNumber, Core.CurrentConnection.mdCurrent.User.ID, 2)
            SearchByCode()
        End If
    End Sub

    Private Sub txtOemCislo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOemCislo.KeyPress
        ' Enter (code 13) does the same as the Find button. Escape (code 27) only clears the box
        ' and does not search.
        If Asc(e.KeyChar) = 13 Then
            'Add to history
            Core.NETCore.Catalogs.Tecdoc.SearchHistory.Add_TecDocNumber(Core.CurrentConnection.mdCurrent.User.ID, txtOemCislo.Text)
            Core.NETCore.Catalogs.Tecdoc.SearchHistory.LoadList_SearchHistory(lstHistoryByNumber, Core.CurrentConnection.mdCurrent.User.ID, 2)
            SearchByCode()
        ElseIf Asc(e.KeyChar) = 27 Then
            txtOemCislo.Text = ""
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Runs the number search and fills the grid. The wait cursor is set on this control and on the
    ''' main form, with DoEvents around it so it is painted before the blocking search. The restore
    ''' steps sit after the Try block, so they also run after the Catch has handled an error.
    ''' </summary>
    Private Sub SearchByCode()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            ' Text of fewer than two characters is rejected with a message, and the box is focused
            ' with its text selected for retyping.
            If Me.txtOemCislo.Text.Length >= 2 Then
                Dim SearchCode As Integer
                ' Maps the checked option to the engine's search code, for example optTradeNumber
                ' gives 2 and optSellerNumber gives 11. If no option is checked, SearchCode keeps
                ' its default of 0, the same code as article number.
                If Me.optAnyNumber.Checked = True Then
                    SearchCode = 10
                ElseIf Me.optOENumber.Checked = True Then
                    SearchCode = 1
                ElseIf Me.optTradeNumber.Checked = True Then
                    SearchCode = 2
                ElseIf Me.optComparableNumber.Checked = True Then
                    SearchCode = 3
                ElseIf Me.optArticleNumber.Checked = True Then
                    SearchCode = 0
                ElseIf Me.optSellerNumber.Checked = True Then
                    SearchCode = 11
                End If
                Dim skupiny As List(Of Integer) = New List(Of Integer)

                ' t1 marks the start, so the elapsed time reaches the conversion as Now.Ticks -
                ' t1.Ticks in 100-nanosecond units. A 0.5 second search gives 5000000.
                Dim t1 As Date = Now

                TecDocResult = TecDocSearchEngine.TecDocSearchByCode(txtOemCislo.Text, SearchCode, chkHledatPodobne.Checked, "", skupiny).ResultSet
                Dim StockViewSetting As InterfaceDefinition.StockViewSetting = New InterfaceDefinition.StockViewSetting(True)
                StockViewSetting.HlavniSkladID = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad

                WebCatalogResult = TecDocSearchEngine.TecDocResultToWebCatalogResult(TecDocResult, StockViewSetting, True, Now.Ticks - t1.Ticks, 0, New InterfaceDefinition.UserSettingClass(), RALMETEC.WebCatalogItem.WebCatalogItemSourceType.TecDoc)
                ' The converted result is sorted alphanumerically by article code using the
                ' default WEB2 configuration. It is then split into pages of 25 items before the
                ' grid is initialized with it.
                WebCatalogResult.Sort(RALMETEC.WebCatalogResult.WebCatalogItemSortOrder.ByArticleCodeCustomOEF, RALMETEC.WebCatalogResult.WebCatalogItemSortMode.Alfanumeric, InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration, False)
                WebCatalogResult.PageSize = 25
                CtlTecDocGrid1.InitTecDocGrid(WebCatalogResult, -1, txtOemCislo.Text)
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Pro hledání musí být zadány nejméně 3 znaky.", MsgBoxStyle.Information)
                Me.txtOemCislo.Focus()
                Me.txtOemCislo.SelectAll()
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Reruns a past number search when exactly one entry is selected. The entry key is converted
    ''' to an integer history ID. Unlike Find or Enter, this path adds no new history record.
    ''' </summary>
    Private Sub lstHistoryByNumber_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstHistoryByNumber.DoubleClick
        If lstHistoryByNumber.SelectedItems.Count = 1 Then
            txtOemCislo.Text = Core.NETCore.Catalogs.Tecdoc.SearchHistory.GetHistoryItem(CInt(lstHistoryByNumber.SelectedItems(0).Key)).Number
            SearchByCode()
        End If
    End Sub
#End Region
#End Region

#End Region

#Region "Drsne subs"

    Private Sub optByConstructGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub optByConstructBrand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InProgress = True Then Exit Sub
        InProgress = True
        InProgress = False
    End Sub

#End Region

#End Region

#Region "Properties"

#End Region

    ''' <summary>
    ''' Collapses or expands the history panel. HistorySize is saved on collapse and restored on
    ''' expand, so expanding before any collapse uses whatever HistorySize already holds. When
    ''' collapsed, the panel shrinks to 30 pixels.
    ''' </summary>
    Private Sub btnHistory_Click(sender As Object, e As EventArgs) Handles btnHistory.Click
        ' Toggled the history panel
        If tbHistory.Visible Then
            ' Save the size
            HistorySize = pnHistory.Height
            tbHistory.Visible = False
            pnHistory.Height = 30
            btnHistory.Appearance.Image = My.Resources.navigate_up_16
        Else
            ' Change the control
            tbHistory.Visible = True
            pnHistory.Height = HistorySize
            btnHistory.Appearance.Image = My.Resources.navigate_down_16
        End If
    End Sub

    ''' <summary>
    ''' Reopens a vehicle from the customer history list, using the SearchHistoryItem stored in the
    ''' item's Tag. Manufacturer, model, engine and assortment are loaded in turn, each call taking
    ''' the IDs of the earlier ones, and then Tails is activated. Finally clears iLoading and
    ''' re-enables pnSelector even if a load throws.
    ''' </summary>
    Private Sub lstHistoyrCustomer_ItemActivated(sender As Object, e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstHistoyrCustomer.ItemActivated
        Me.iLoading = True
        Try
            If Not e.Item Is Nothing Then
                ' Disable controll
                pnSelector.Enabled = False
                ' Get the history item
                Dim hItem As RALMETEC.SearchHistoryItem = e.Item.Tag
                LoadCarManufacturers(hItem.CarTypeID, hItem.CarManuID)
                LoadCarModels(hItem.CarTypeID, hItem.CarManuID, hItem.CarModelID)
                LoadCarEngines(hItem.CarTypeID, hItem.CarManuID, hItem.CarModelID, hItem.CarEngineID)
                Load_HledaniPodleVozidla_Sortimenty(hItem.CarEngineID)
                ActivateTecDocGroup(TecDocGroupsSection.Tails)
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Me.iLoading = False
            pnSelector.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same reload sequence as the customer history list. Here the IDs come from the
    ''' HistoryItem of the registration entry in the Tag.
    ''' </summary>
    Private Sub lstCustomerSPZ_ItemActivated(sender As Object, e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstCustomerSPZ.ItemActivated
        Me.iLoading = True
        Try
            If Not e.Item Is Nothing Then
                ' Disable controll
                pnSelector.Enabled = False
                ' Get the history item
                Dim hItem As RALMETEC.EnhancedInfo_SPZ_ListItem = e.Item.Tag
                LoadCarManufacturers(hItem.HistoryItem.CarTypeID, hItem.HistoryItem.CarManuID)
                LoadCarModels(hItem.HistoryItem.CarTypeID, hItem.HistoryItem.CarManuID, hItem.HistoryItem.CarModelID)
                LoadCarEngines(hItem.HistoryItem.CarTypeID, hItem.HistoryItem.CarManuID, hItem.HistoryItem.CarModelID, hItem.HistoryItem.CarEngineID)
                Load_HledaniPodleVozidla_Sortimenty(hItem.HistoryItem.CarEngineID)

                ActivateTecDocGroup(TecDocGroupsSection.Tails)
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Me.iLoading = False
            pnSelector.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Reopens a vehicle from the car history by looking up the record through the item key. Val
    ''' reads the leading number, so a key of 12abc gives ID 12 and a non-numeric key gives 0. The
    ''' progress task shown here is hidden in Finally.
    ''' </summary>
    Private Sub lstHistoryByCar_ItemDoubleClick(sender As Object, e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstHistoryByCar.ItemDoubleClick
        Me.iLoading = True
        Try
            If Not e.Item Is Nothing Then
                ' Disable controll
                pnSelector.Enabled = False
                Core.NETCore.UserInterface.UI.TaskShow(Me.ParentForm, "Otevírání vozidla", "Otevírání vozidla z historie hledání v katalogu TecDoc", "")
                ' Get the history item
                Dim hItem As Core.NETCore.Catalogs.Tecdoc.SearchHistory.SearchHistoryItem = Core.NETCore.Catalogs.Tecdoc.SearchHistory.GetHistoryItem(CInt(Val(e.Item.Key)))
                LoadCarManufacturers(hItem.CarTypeID, hItem.CarManuID)
                LoadCarModels(hItem.CarTypeID, hItem.CarManuID, hItem.CarModelID)
                LoadCarEngines(hItem.CarTypeID, hItem.CarManuID, hItem.CarModelID, hItem.CarEngineID)
                Load_HledaniPodleVozidla_Sortimenty(hItem.CarEngineID)

                ActivateTecDocGroup(TecDocGroupsSection.Tails)
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Me.iLoading = False
            pnSelector.Enabled = True
            Core.NETCore.UserInterface.UI.TaskHide()
        End Try
    End Sub

    Private Sub CtlTecDocGrid1_Load(sender As Object, e As EventArgs) Handles CtlTecDocGrid1.Load

    End Sub

    Private Sub txtOemCislo_ValueChanged(sender As Object, e As EventArgs) Handles txtOemCislo.ValueChanged

    End Sub
    Private Sub lstHistoryByCar_ItemActivated(sender As Object, e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstHistoryByCar.ItemActivated

    End Sub

#Region "DetailPolozky"
    Public Structure Detail
        Dim ArticleId As Integer
        Dim Detaily As Collection
    End Structure
    Public Structure DetailPolozky
        Dim NazevDetailu As String
        Dim HodnotaDetailu As String
        Dim MernaJednotka As String
    End Structure
    Public Structure SeznamPolozek
        Dim ArticleID As Integer
        Dim ArticleLinkID As Integer
    End Structure
#End Region

    ''' <summary>
    ''' Sections passed to ActivateTecDocGroup. The history handlers pass Tails, value 4, once a
    ''' vehicle has been loaded.
    ''' </summary>
    Public Enum TecDocGroupsSection As Integer
        Manufacturer = 1
        Model = 2
        Engine = 3
        Tails = 4
    End Enum

    Public Delegate Sub ToBasketEventHandler(ByVal IDSkupina As Integer)
End Class
