' Rebuilds the result grid from a catalog search result, then starts loading each row's details in
' the background. The public InitTecDocGrid stores its arguments in fields and runs the filter
' steps. The private overload then adds details and stock to the result, sorts it, turns each item
' into a DataTable row and binds the table to the grid. Binding ends by handing the grid rows to
' bwloader: DoWork cancels any running loaders, and RunWorkerCompleted queues a TecDocDetailLoader
' for each pending data row. Loader state changes drive the progress bar through
' SetControlProgress, which moves the call to the UI thread when needed.
Imports Core.NETCore.UI
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports InterfaceDefinition

Partial Public Class ctlTecDocGrid
    Inherits System.Windows.Forms.UserControl

#Region "TecDoc news design -> load from WCResult"
    ''' <summary>
    ''' The arguments go into fields that the private overload reads. Filters are created, restored
    ''' to the user's values and applied before the grid is rebuilt. Errors are passed to
    ''' ErrorHandler and are not rethrown.
    ''' </summary>
    Public Sub InitTecDocGrid(res As RALMETEC.WebCatalogResult, ConstGroupID As Integer, SearchCode As String)
        Try
            iRes = res
            iConstGroupID = ConstGroupID
            iSearchCode = SearchCode

            PopulateFilters() 'create and initialize filters chceckboxes
            RepopulateFiltersToUser() 'repopulate user (restricted) values
            ApplyFilters(True)

            InitTecDocGrid()
            Exit Sub
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Exit Sub
        End Try

    End Sub

    Private Sub InitTecDocGrid()
        ' Loaded stays False while the grid is rebuilt; the Finally block sets it back to True
        ' even when building fails.
        Loaded = False
        Try

            Dim xDataTable As DataTable
            xDataTable = New DataTable("Result")

            ' Columns added without a type are String columns, so flags and button captions are
            ' stored as text.
            xDataTable.Columns.Add("ID")
            xDataTable.Columns.Add("ID_Skupina", GetType(Integer))
            xDataTable.Columns.Add("IsDetailLoaded")

            xDataTable.Columns.Add("Number")
            xDataTable.Columns.Add("Brand")
            xDataTable.Columns.Add("Name")

            xDataTable.Columns.Add("Image", GetType(Drawing.Image))

            xDataTable.Columns.Add("Props_A")
            xDataTable.Columns.Add("Props_B")

            ' Holds the catalog item object itself; RunWorkerCompleted reads it back to build that
            ' row's detail loader.
            xDataTable.Columns.Add("IxlezaInfo_A", GetType(Object))

            xDataTable.Columns.Add("btnKosik")
            xDataTable.Columns.Add("btnDetail")
            xDataTable.Columns.Add("btnZameny")
            xDataTable.Columns.Add("btnKarta")

            xDataTable.Columns.Add("MOC_MJ", GetType(Double))
            xDataTable.Columns.Add("MOC_Celkem", GetType(Double))

            xDataTable.Columns.Add("Sleva", GetType(Double))

            xDataTable.Columns.Add("PC_MJ", GetType(Double))
            xDataTable.Columns.Add("PC_Celkem", GetType(Double))

            xDataTable.Columns.Add("Mena1")
            xDataTable.Columns.Add("Mena2")

            xDataTable.Columns.Add("SKLAD_1", GetType(Double))
            xDataTable.Columns.Add("SKLAD_2", GetType(Double))
            xDataTable.Columns.Add("SKLAD_3", GetType(Double))

            xDataTable.Columns.Add("MJ")
            xDataTable.Columns.Add("Separator")

            'END: setup Table template for grid

            'BEGIN: fill datatable from WebCatalogItem

            Dim xSett As New InterfaceDefinition.UserSettingClass
            xSett.IDPartner = Core.CurrentConnection.mdCurrent.IDPartner


            Dim R_config As New WEB2Configuration
            ' Each call returns a result that replaces iRes, so the sort and the row loop below
            ' see the added details and stock states.
            iRes = TecDocSearchEngine.WebCatalogResultToWebCatalogResultWithDetails(iRes, Core.NETCore.Warehouse.Sklady.EshopStockConfiguration, xSett, False)
            iRes = TecDocSearchEngine.WebCatalogResultAddStockStates(iRes, Core.NETCore.Warehouse.Sklady.EshopStockConfiguration, xSett) 'add stock on 3 levels to each item

            'sorting
            iRes.Sort(RALMETEC.WebCatalogResult.WebCatalogItemSortOrder.Number, RALMETEC.WebCatalogResult.WebCatalogItemSortMode.Group Or RALMETEC.WebCatalogResult.WebCatalogItemSortMode.Relevance Or RALMETEC.WebCatalogResult.WebCatalogItemSortMode.Without_Constraint, R_config, False, Core.NETCore.Warehouse.Sklady.EshopStockConfiguration, Core.CurrentConnection.mdCurrent.User.ID, iSearchCode)

            Dim xRow As DataRow
            Dim Item As RALMETEC.WebCatalogItem
            Dim MenaCz As String
            Dim MojeMena As Core.NETCore.WorldRegions.Currency.CurrencyInfo
            ' The currency is looked up once from the partner's currency ID, and its abbreviation
            ' fills both currency columns of every row.
            MojeMena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Partneri.Partner.IDCurrency(xSett.IDPartner))
            MenaCz = MojeMena.Zkratka

            For Each Item In iRes.Items.Values
                With Item
                    xRow = xDataTable.Rows.Add()
                    'WebCatalogItem
                    xRow("IxlezaInfo_A") = Item

                    'BEGIN: save general atributes
                    xRow("ID") = .ID
                    xRow("ID_Skupina") = .CatalogItem.IDSkupina
                    ' Zero marks the row's details as not loaded yet; RunWorkerCompleted stops
                    ' queuing at the first row where this is not zero.
                    xRow("IsDetailLoaded") = 0

                    xRow("Number") = .Number(InterfaceDefinition.Enums.PriorizedInformationSources.SystemIfExistElseTecDoc)
                    xRow("Brand") = .Brand()
                    xRow("Name") = .Name()

                    ' Placeholder image and text go into each row before its details are loaded.
                    xRow("Image") = My.Resources.b_noimage

                    xRow("Props_A") = "Informace se načítá..."
                    xRow("Props_B") = "Informace se načítá..."

                    xRow("btnKosik") = Translator.LocalizedString(146)
                    xRow("btnDetail") = Translator.LocalizedString(144)
                    xRow("btnZameny") = Translator.LocalizedString(145)
                    xRow("btnKarta") = Translator.LocalizedString(147)

                    xRow("MOC_MJ") = .CatalogItemDetail.Cena.CenaPultovaCizi
                    ' Gross price is the net price plus the VAT rate as a percentage: a net price
                    ' of 100 at a rate of 21 gives 100 * 1.21 = 121.
                    xRow("MOC_Celkem") = .CatalogItemDetail.Cena.CenaPultovaCizi * (1 + .CatalogItem.DPHSazba / 100)

                    xRow("Sleva") = .CatalogItemDetail.Cena.RabatCelkem

                    xRow("PC_MJ") = .CatalogItemDetail.Cena.CenaProdejniCizi
                    xRow("PC_Celkem") = .CatalogItemDetail.Cena.CenaProdejniCizi * (1 + .CatalogItem.DPHSazba / 100)

                    xRow("Mena1") = MenaCz
                    xRow("Mena2") = MenaCz

                    xRow("SKLAD_1") = .CatalogItem.StavySkladu.StavSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) 'current sklad only!
                    xRow("SKLAD_2") = .CatalogItem.StavySkladu.Sklad_Dodavatel_Dispozice
                    xRow("SKLAD_3") = .CatalogItem.StavySkladu.StavOstatnichSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)

                    ' The reference price is formatted with spaces as group separators and two
                    ' decimals, then wrapped in parentheses.
                    xRow("MJ") = "(" & Format(.CatalogItemDetail.Cena.RefferencePrice1, "# ### ##0.00") & ")"
                End With
            Next

            'Ensure that Usage number contains an Image (works in conjunction with CHecked property that is not assigned in TecDoc searches
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("UsageNumbers") Then

                ' The appearance is added under its name only when it is missing, so repeated
                ' rebuilds do not add it twice.
                Dim appX As New Infragistics.Win.Appearance("UsageNumbers")
                appX.Image = My.Resources.Info_16

                IxleZaGrid1.DisplayLayout.Appearances.Add(appX)

            End If

            'NOTE line below is =IMPORTANT= do not remove fix a descending sort that was part of default object
            IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Clear()
            ' The layout's sorted columns are cleared before binding, so the grid keeps the order
            ' produced by iRes.Sort.
            IxleZaGrid1.DataSource = xDataTable


            ' A new worker is created on each rebuild; because the field is declared with Handles,
            ' assigning it wires up DoWork and RunWorkerCompleted.
            bwloader = New System.ComponentModel.BackgroundWorker

            bwloader.RunWorkerAsync(IxleZaGrid1.Rows)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Loaded = True
        End Try

    End Sub
#End Region

    Private Sub bwloader_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwloader.DoWork
        ' Runs on a worker thread; it only cancels the loaders and passes the row collection
        ' through unchanged as the result.
        TecDocLoaders.CancelAll()
        e.Result = e.Argument
    End Sub

    Private Sub bwloader_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwloader.RunWorkerCompleted
        ' ActiveCount is set to the total row count, before any rows are skipped or the loop exits
        ' early.
        TecDocLoaders.ActiveCount = CType(e.Result, RowsCollection).Count
        Dim xRow As UltraGridRow
        Dim xLoader As TecDocDetailLoader
        For Each xRow In CType(e.Result, RowsCollection)
            If xRow.IsDataRow Then
                ' An empty cell value is concatenated to "" so that Val reads it as 0; the first
                ' row already marked as loaded ends the loop, and rows after it get no loader.
                If Val(xRow.Cells("IsDetailLoaded").Value & "") <> 0 Then
                    Exit For
                End If
                xLoader = New TecDocDetailLoader(xRow, xRow.Cells("IxlezaInfo_A").Value)
                TecDocLoaders.Add(xLoader)
            End If
        Next
    End Sub

    Private Sub btnStopLoaders_Click(sender As Object, e As EventArgs) Handles btnStopLoaders.Click
        TecDocLoaders.CancelAll()
    End Sub

    Private Sub OnStateChange(ActiveCount As Integer) Handles TecDocLoaders.OnStateChange
        ' The bar's maximum is the number of loaders and its value is the number no longer active:
        ' with 40 loaders and 10 still active it shows 30 of 40.
        SetControlProgress(pgShow, TecDocLoaders.Loaders.Count, TecDocLoaders.Loaders.Count - ActiveCount)
    End Sub

    Private Sub SetControlText(Control As Control, Text As String)
        ' When called from a worker thread, the method re-invokes itself on the control's UI
        ' thread with the same arguments.
        If Control.InvokeRequired Then
            Dim d As New SetControlText_CallBack(AddressOf SetControlText)
            Me.Invoke(d, New Object() {Control, Text})
        Else
            Control.Text = Text
        End If
    End Sub

    Private Sub SetControlProgress(Control As Infragistics.Win.UltraWinProgressBar.UltraProgressBar, Max As Integer, Val As Integer)
        If Control.InvokeRequired Then
            Dim d As New SetControlProgress_CallBack(AddressOf SetControlProgress)
            Me.Invoke(d, New Object() {Control, Max, Val})
        Else
            ' Any exception from setting Maximum or Value is caught and ignored, so a progress
            ' update never fails the loader callback.
            Try
                Control.Maximum = Max
                Control.Value = Val
            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
