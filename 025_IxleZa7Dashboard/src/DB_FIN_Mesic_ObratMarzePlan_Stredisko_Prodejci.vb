' Shows one month of turnover and margin for each salesperson of the current session's centre in a
' grouped grid. InitPane starts a background worker, and its DoWork builds a DataTable with one
' row per employee for goods and for services. RunWorkerCompleted binds that table to the grid,
' groups it by goods and services, and always signals the end of loading. The grid's
' InitializeLayout handler then hides the helper columns and shows Obrat and Marže as the options
' say. Settings come from the nested CC class through PO, and each read of PO builds a new options
' object.
Imports System.ComponentModel
Imports Core
Public Class DB_FIN_Mesic_ObratMarzePlan_Stredisko_Prodejci
    Inherits IDashboardPane

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub
    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    Public Overrides Sub InitPane()
        ' A refresh that arrives while a load is running is dropped, not queued, so the grid shows
        ' only the result of the load already in progress.
        If bg.IsBusy Then Exit Sub
        bg.RunWorkerAsync()
        RaiseOnLoadStart()
    End Sub
    ''' <summary>
    ''' Runs off the UI thread, so it only fills a local DataTable and hands it over through
    ''' e.Result without touching the grid.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim source As New DataTable
        source.Columns.Add("TypObdobi")
        source.Columns.Add("Obdobi")
        source.Columns.Add("DruhObratu")
        source.Columns.Add("PodDruhObratu")
        source.Columns.Add("Popis")
        ' The plan and fulfilment columns are typed but always filled with DBNull, and the layout
        ' keeps them hidden.
        source.Columns.Add("PlanObrat", GetType(Decimal))
        source.Columns.Add("Obrat", GetType(Decimal))
        source.Columns.Add("PlneniObrat", GetType(Decimal))
        source.Columns.Add("PlanMarze", GetType(Decimal))
        source.Columns.Add("Marze", GetType(Decimal))
        source.Columns.Add("PlneniMarze", GetType(Decimal))
        source.Columns.Add("Mena")

        ' Picks the reported month by going back MonthsBack months from now: if now is in March,
        ' MonthsBack 2 gives January and Obdobi becomes the year followed by ".01", while 0 keeps
        ' the current month.
        Dim db As Date = Now.AddMonths(PO.MonthsBack * -1)
        Dim y As Integer = db.Year
        Dim m As Integer = db.Month
        Dim d As Integer = db.Day

        Dim cur As String = NETCore.WorldRegions.Currency.Currency.Zkratka

        'Ziskani dat z datsovych trid
        Dim cbi As New NETCore.BI.CompanyBussinesInfo(y, m, PO.ViewTurnoverBy)
        ' Services rows always use this fixed turnover type, whatever ViewTurnoverBy is set to,
        ' while goods rows use cbi with the configured type.
        Dim cbi2 As New NETCore.BI.CompanyBussinesInfo(y, m, NETCore.BI.CompanyBussinesInfo.TurnoverTypes.Goods_By_Module_Fin_Sklady)
        Dim dr As DataRow
        Dim tsp As NETCore.BI.CompanyBussinesInfo.TurnoverInfo


        Dim l4, l5, l6 As String
        l4 = "Aktuální rok"
        l5 = "Aktuální měsíc"
        l6 = "Dnes"

        If PO.ViewGoods Then
            Dim gt As SortedList(Of Integer, NETCore.BI.CompanyBussinesInfo.TurnoverInfo)
            ' The turnover list is keyed by employee ID and is limited to the centre of the
            ' current session, so different sessions can see different salespeople.
            gt = cbi.EmployeeTurnover(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            For Each key As Integer In gt.Keys
                tsp = gt.Item(key)
                dr = source.Rows.Add()

                dr.Item("TypObdobi") = l5
                ' Format pads the month to two digits, so month 3 gives "03" and periods sort as
                ' text.
                dr.Item("Obdobi") = y & "." & Format(m, "#00")
                dr.Item("DruhObratu") = ""
                ' This text is the grouping key used in RunWorkerCompleted, so goods and services
                ' rows fall into separate group rows.
                dr.Item("PodDruhObratu") = "Zboží"
                ' The key is resolved to a user name, and "(není)" is passed as the fallback text.
                dr.Item("Popis") = NETCore.Users.User.JmenoUzivatele(key, "(není)")

                dr.Item("PlanObrat") = DBNull.Value
                dr.Item("Obrat") = tsp.Turnover
                dr.Item("PlanMarze") = DBNull.Value
                ' Margin is computed here with the UseSignificance setting; services rows below
                ' leave Marze empty.
                dr.Item("Marze") = tsp.Profit(PO.UseSignificance)
                dr.Item("PlneniObrat") = DBNull.Value
                dr.Item("PlneniMarze") = DBNull.Value

                dr.Item("Mena") = cur
            Next

        End If
        If PO.ViewServices Then
            Dim gt As SortedList(Of Integer, NETCore.BI.CompanyBussinesInfo.TurnoverInfo)
            gt = cbi2.EmployeeTurnover(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            For Each key As Integer In gt.Keys
                tsp = gt.Item(key)
                dr = source.Rows.Add()

                dr.Item("TypObdobi") = l5
                dr.Item("Obdobi") = y & "." & Format(m, "#00")
                dr.Item("DruhObratu") = ""
                dr.Item("PodDruhObratu") = "Služby"
                dr.Item("Popis") = NETCore.Users.User.JmenoUzivatele(key, "(není)")
                dr.Item("PlanObrat") = DBNull.Value
                dr.Item("Obrat") = tsp.Turnover
                dr.Item("PlanMarze") = DBNull.Value
                dr.Item("Marze") = DBNull.Value
                dr.Item("PlneniObrat") = DBNull.Value
                dr.Item("PlneniMarze") = DBNull.Value

                dr.Item("Mena") = cur
            Next
        End If
        ' If this method throws, reading e.Result in RunWorkerCompleted raises an exception, which
        ' the Catch there handles.
        e.Result = source
    End Sub
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' Setting the data source fires InitializeLayout, which hides columns before the
            ' grouping below is applied.
            IxleZaGrid1.DataSource = e.Result
            IxleZaGrid1.DisplayLayout.Override.GroupByRowInitialExpansionState = Infragistics.Win.UltraWinGrid.GroupByRowInitialExpansionState.Expanded
            IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
            ' Adds PodDruhObratu as an ascending group-by column, which makes the goods and
            ' services group rows; with the group-by box hidden, users cannot change this
            ' grouping.
            IxleZaGrid1.DisplayLayout.Bands.Item(0).SortedColumns.Add(Me.IxleZaGrid1.DisplayLayout.Bands.Item(0).Columns("PodDruhObratu"), False, True)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs in Finally, so every load started by InitPane is ended even when binding or the
            ' worker failed.
            RaiseOnLoadEnd()
        End Try
    End Sub
    ''' <summary>
    ''' Relies on the column names created in bg_DoWork; renaming a column there without changing it
    ''' here fails when the column is looked up.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            .Override.GroupByRowAppearance.BackColor = Color.FromArgb(245, 245, 245)
            .Override.GroupByRowAppearance.ForeColor = Color.DimGray
            .Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.None
            .Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            .Override.GroupByRowAppearance.BorderColor = Color.Transparent
            .IndentationGroupByRow = 0
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1

            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None


            .Columns("TypObdobi").Hidden = True
            .Columns("Obdobi").Hidden = True
            .Columns("DruhObratu").Hidden = True
            ' The column is hidden but keeps its caption "Typ", which is used in the group rows
            ' built from it.
            .Columns("PodDruhObratu").Hidden = True
            .Columns("Popis").Hidden = False
            .Columns("Mena").Hidden = True

            .Columns("PlanObrat").Hidden = True
            .Columns("PlneniObrat").Hidden = True
            .Columns("PlanMarze").Hidden = True
            .Columns("PlneniMarze").Hidden = True


            With .Columns("PodDruhObratu")
                .Header.Caption = "Typ"
            End With

            With .Columns("Obrat")
                .Header.Caption = "Obrat"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' Shows whole numbers with space-separated digit groups, so 1234567.6 appears as
                ' "1 234 568".
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' IIf is used only to invert the option: a column is shown exactly when its View
                ' option is True.
                .Hidden = IIf(PO.ViewTurnover, False, True)
            End With

            With .Columns("Marze")
                .Header.Caption = "Marže"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewProfit, False, True)
            End With


            ' Sets the font size at layout level, so it applies to cells in every band and not
            ' just band 0.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
        End With
    End Sub

#Region "Options"
    ''' <summary>
    ''' Holds the pane's settings as properties for a property grid and reads and writes them by the
    ''' same eight string keys; a key renamed in only one of the two methods will no longer match.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions

        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        Public Overrides Sub OnLoadCustom()
            ' The values passed here are the fallbacks for each key, and several of them differ
            ' from the property initialisers below, such as True here against False for
            ' ViewProfit.
            MonthsBack = GetValueInteger("MonthsBack", 0)
            ViewProfit = GetValueBoolean("ViewProfit", True)
            ViewTurnover = GetValueBoolean("ViewTurnover", True)
            ViewGoods = GetValueBoolean("ViewGoods", True)
            ViewServices = GetValueBoolean("ViewServices", True)
            FontSize = GetValueInteger("FontSize", 10)
            ' The enum is stored as an integer under ViewTurnoverBy and read back the same way.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", NETCore.BI.CompanyBussinesInfo.TurnoverTypes.Order_And_Invoices)
            UseSignificance = GetValueBoolean("UseSignificance", False)
        End Sub
        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueBoolean("ViewProfit", ViewProfit)
            SaveValueBoolean("ViewTurnover", ViewTurnover)
            SaveValueBoolean("ViewGoods", ViewGoods)
            SaveValueBoolean("ViewServices", ViewServices)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
            SaveValueBoolean("UseSignificance", UseSignificance)
        End Sub

        <Category("Period selection"), Description(""), DisplayName("")> _
        Public Property MonthsBack As Integer = 0

        <Category("Columns"), Description(""), DisplayName("")> _
        Public Property ViewProfit As Boolean = False
        <Category("Columns"), Description(""), DisplayName("")> _
        Public Property ViewTurnover As Boolean = False

        <Category("Data"), Description(""), DisplayName("")> _
        Public Property ViewGoods As Boolean = False
        <Category("Data"), Description(""), DisplayName("")> _
        Public Property ViewServices As Boolean = False
        <Category("Data"), Description(""), DisplayName("")> _
        Public Property ViewTurnoverBy As NETCore.BI.CompanyBussinesInfo.TurnoverTypes = NETCore.BI.CompanyBussinesInfo.TurnoverTypes.Order_And_Invoices
        <Category("Layout"), Description(""), DisplayName("")> _
        Public Property FontSize As Integer = 10
        <Category("Special"), Description(""), DisplayName("")> _
        Public Property UseSignificance As Boolean = True
    End Class
    Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            ' Builds a new CC on every access, so changes to one instance are not seen through
            ' later calls unless that instance saves them.
            Return New CC(Me)
        End Get
    End Property
    Public Overrides ReadOnly Property PaneOptionsSupported() As Boolean
        Get
            Return True
        End Get
    End Property
    Private ReadOnly Property PO() As CC
        Get
            ' Narrows the base options type to CC, so PaneOptions must keep returning a CC or
            ' every use of PO fails at run time.
            Return PaneOptions
        End Get
    End Property
#End Region
End Class
