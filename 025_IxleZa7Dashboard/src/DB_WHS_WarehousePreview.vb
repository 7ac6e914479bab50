' Shows one summary row per company warehouse in a grid on a dashboard pane, loading the data off
' the UI thread. InitPane starts the background worker, and DoWork builds a DataTable from the
' current warehouse state. The completion handler binds that table to the grid, and the grid's
' layout event then styles the columns. Column visibility and font size come from the nested
' options class through PO. The load-start and load-end events bracket every load that actually
' starts.
Imports System.ComponentModel
Imports Ixleza
Imports Core.NETCore
Imports Core.NETCore.UI

''' <summary>
''' Zobrazuje náhled všech skladů firmy (velmi hrubý)
''' </summary>
Public Class DB_WHS_WarehousePreview
	Inherits IDashboardPane


#Region "Constructor"

	Public Sub New()

		' Toto volání je vyžadováno Návrhářem.
		InitializeComponent()

		' Přidejte všechny inicializace do InitializeComponent().


	End Sub


#End Region

#Region "Methods"

	Public Overrides Sub RefreshPane()
		InitPane()
	End Sub

	Public Overrides ReadOnly Property SupportRefresh As Boolean
		Get
			Return True
		End Get
	End Property

	Public Overrides ReadOnly Property DataGrid As Core.IxleZaGrid
		Get
			Return Me.IxleZaGrid1
		End Get
	End Property


	''' <summary>
	''' One worker instance serves every refresh, so its IsBusy state is what stops loads from
	''' overlapping.
	''' </summary>
	Private WithEvents bg As New System.ComponentModel.BackgroundWorker

	Public Overrides Sub InitPane()

		' A refresh requested while a load is still running is ignored rather than queued, so
		' OnLoadStart is not raised a second time.
		If bg.IsBusy Then
			Return
		End If

		' Spuštění threadu
		bg.RunWorkerAsync()
		RaiseOnLoadStart()

	End Sub


	''' <summary>
	''' Runs on a worker thread, so it only builds and returns a table and touches no controls.
	''' Decimal typing on the three numeric columns lets the grid apply numeric formats to them.
	''' </summary>
	Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
		' datova tabulka
		Dim tb As New DataTable
		tb.Columns.Add("ID")
		tb.Columns.Add("Sklad")
		tb.Columns.Add("Hlavni")
		tb.Columns.Add("Hodnota", GetType(Decimal))
		tb.Columns.Add("Mnozstvi", GetType(Decimal))
		tb.Columns.Add("Karty", GetType(Decimal))
		Dim row As DataRow

		' Informace o skladech
		Dim l_state As SortedList(Of Integer, BI.CompanyWarehouseInfo.WarehouseInfo) = BI.CompanyWarehouseInfo.WarehouseCurrentState
		' SortedList values come out in ascending key order, so rows follow the integer keys of
		' WarehouseCurrentState.
		For Each Item As BI.CompanyWarehouseInfo.WarehouseInfo In l_state.Values
			row = tb.Rows.Add()
			row("ID") = Item.StockID
			row("Sklad") = Item.StockName
			' Head warehouses show "ANO" and all others show "NE".
			row("Hlavni") = IIf(Item.IsHead, "ANO", "NE")
			row("Hodnota") = Item.TotalValue
			row("Mnozstvi") = Item.TotalQty
			row("Karty") = Item.TotalQtyUnique
		Next

		e.Result = tb
	End Sub

	Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
		Try
			' If DoWork threw, reading e.Result rethrows that error here, so it lands in
			' HandleErr. The Finally block still raises OnLoadEnd to close the earlier
			' OnLoadStart.
			IxleZaGrid1.DataSource = e.Result
		Catch ex As Exception
			ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
		Finally
			RaiseOnLoadEnd()
		End Try
	End Sub

	Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
		e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

		' Reference na band
		With e.Layout.Bands(0)
			' Nastavení vlasností Gridu
			.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
			.ColHeaderLines = 1
			.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
			.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
			.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

			' ID is kept in the table but hidden from the user.
			.Columns("ID").Hidden = True
			With .Columns("Sklad")
				.Header.Caption = "Sklad"
				.Width = 120
			End With

			With .Columns("Hlavni")
				.Header.Caption = "Hlavní"
				.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
				.Width = 40
			End With

			With .Columns("Hodnota")
				.Header.Caption = "Hodnota"
				.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
				.Format = "# ### ##0"
				.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
				' The column is visible only when the option is True. For example, ViewItemsValue
				' = True gives Hidden = False.
				.Hidden = IIf(PO.ViewItemsValue, False, True)
			End With

			With .Columns("Mnozstvi")
				.Header.Caption = "Množství (MJ)"
				.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
				.Format = "#0.00"
				.Hidden = IIf(PO.ViewItemsQty, False, True)
			End With

			With .Columns("Karty")
				.Header.Caption = "Karty"
				.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
				.Format = "#0"
				.Hidden = IIf(PO.ViewItemsCount, False, True)
			End With

			.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
		End With
	End Sub
#End Region

#Region "PROPERTIES"

	' Indikuje, zda tento graf ma definovane vlastnosti
	Public Overrides ReadOnly Property PaneOptionsSupported As Boolean
		Get
			Return True
		End Get
	End Property

	''' <summary>
	''' Nastavení dashboardu
	''' </summary>
	Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
		Get
			' Each read builds a fresh CC bound to this pane.
			Return New CC(Me)
		End Get
	End Property

	''' <summary>
	''' Each use of PO during layout goes through PaneOptions, so every column setting gets its own
	''' new CC instance.
	''' </summary>
	Private ReadOnly Property PO() As CC
		Get
			Return PaneOptions
		End Get
	End Property

#End Region

#Region "Subclasses"
	Private Class CC
		Inherits IDashboardPaneOptions

		Public Sub New(ByVal Pane As IDashboardPane)
			MyBase.New()

			Me.OwnerPane = Pane
		End Sub

		''' <summary>
		''' Passes True for the three column flags and 10 for the font size as the second argument
		''' of each read. These differ from the property initializers, which are False.
		''' </summary>
		Public Overrides Sub OnLoadCustom()
			ViewItemsCount = GetValueBoolean("ViewItemsCount", True)
			ViewItemsQty = GetValueBoolean("ViewItemsQty", True)
			ViewItemsValue = GetValueBoolean("ViewItemsValue", True)
			FontSize = GetValueInteger("FontSize", 10)
		End Sub

		''' <summary>
		''' Uses the same keys as OnLoadCustom, so a saved value is found again on the next load.
		''' </summary>
		Public Overrides Sub OnSaveCustom()
			SaveValueBoolean("ViewItemsCount", ViewItemsCount)
			SaveValueBoolean("ViewItemsQty", ViewItemsQty)
			SaveValueBoolean("ViewItemsValue", ViewItemsValue)

			SaveValueInteger("FontSize", FontSize)
		End Sub

		<CategoryAttribute("Columns"), _
		  DescriptionAttribute(""), _
		  DisplayName("")> _
		Public Property ViewItemsCount As [Boolean] = False

		<CategoryAttribute("Columns"), _
		  DescriptionAttribute(""), _
		  DisplayName("")> _
		Public Property ViewItemsQty As [Boolean] = False

		<CategoryAttribute("Columns"), _
		  DescriptionAttribute(""), _
		  DisplayName("")> _
		Public Property ViewItemsValue As [Boolean] = False

		<CategoryAttribute("Layout"), _
		  DescriptionAttribute(""), _
		  DisplayName("")> _
		Public Property FontSize As Integer = 10
	End Class
#End Region

End Class
