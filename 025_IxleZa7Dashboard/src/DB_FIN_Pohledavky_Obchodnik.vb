' Shows one row of receivables for the logged-in user as salesman: amounts before the due date,
' after it, on delivery notes, and their sum. A refresh starts a BackgroundWorker whose DoWork
' fetches the figures and returns a DataTable, and the completion handler binds that table to the
' grid on the UI thread. Binding fires InitializeLayout, which formats the columns and hides each
' amount column according to the flags kept in the nested CC options class.
Imports Core
Imports Core.NETCore
Imports Infragistics.Win.UltraWinGrid

Public Class DB_FIN_Pohledavky_Obchodnik

    ''' <summary>
    ''' A refresh reuses the asynchronous load, so a request made while a load is still running is
    ''' dropped, not queued.
    ''' </summary>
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
            Return IxleZaGrid1
        End Get
    End Property

#Region "BworkerInit"
    ''' <summary>
    ''' There is one worker per pane, and its IsBusy flag keeps loads from overlapping.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker()

    Public Overrides Sub InitPane()
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            ' OnLoadStart is raised only when a load actually starts, so it pairs with the single
            ' OnLoadEnd raised after completion.
            RaiseOnLoadStart()
        End If
    End Sub

    Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

        'init
        Dim Table As New DataTable
        ' These column names must match the names looked up in IxleZaGrid1_InitializeLayout,
        ' or that lookup fails.
        Table.Columns.Add("ID")
        Table.Columns.Add("Nazev")
        Table.Columns.Add("Pred", GetType(Decimal))
        Table.Columns.Add("Po", GetType(Decimal))
        Table.Columns.Add("Vydejky", GetType(Decimal))
        Table.Columns.Add("Celkem", GetType(Decimal))

        ' The figures are fetched on the worker thread using the current user's ID, so the pane
        ' only ever holds that user's own figures.
        Dim di = NETCore.BI.CompanyDebtsInfo.DebtsBySalesmanSpecific(CurrentConnection.mdCurrent.User.ID)
        Dim row = Table.Rows.Add
        row.Item("ID") = di.SalesmanID
        row.Item("Nazev") = di.SalesmanName
        row.Item("Pred") = di.DebtsBefore
        row.Item("Po") = di.DebtsAfter
        row.Item("Vydejky") = di.DebtsWOInvoice
        ' The total always adds all three parts, even those whose columns are hidden; for example,
        ' 1000 before, 250 after and 50 on delivery notes give 1300.
        row.Item("Celkem") = di.DebtsBefore + di.DebtsAfter + di.DebtsWOInvoice
        e.Result = Table
    End Sub

    Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' If DoWork threw, reading e.Result rethrows that stored error, so it is caught below.
            IxleZaGrid1.DataSource = e.Result
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Because this is in Finally, the end event follows the start event whether or not
            ' binding succeeded.
            RaiseOnLoadEnd()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' This runs when a data source is bound, so column visibility reflects the option values at
    ''' each load.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        'nastaveni sloupcu pole 1
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        Dim band1 As UltraGridBand = e.Layout.Bands(0)
        band1.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        band1.ColHeaderLines = 1
        band1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        band1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        band1.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

        'zakazani zobrazeni sloupcu ID
        band1.Columns("ID").Hidden = True

        With band1.Columns("Nazev")
            .Header.Caption = "Obchodník"
            .Width = 120
            ' Because there is only one row, for the current user, the name column stays hidden
            ' whatever the options say.
            .Hidden = True
        End With

        With band1.Columns("Pred")
            .Header.Caption = "Před splatností"
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' The format has no decimal places, so amounts are shown rounded to whole units.
            .Format = "# ### ##0"
            ' Hidden is the inverse of the option flag, and the other amount columns follow the
            ' same pattern.
            .Hidden = IIf(PO.ViewBefore, False, True)
        End With

        With band1.Columns("Po")
            .Header.Caption = "Po splatnosti"
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Format = "# ### ##0"
            .Hidden = IIf(PO.ViewAfter, False, True)
        End With

        With band1.Columns("Vydejky")
            .Header.Caption = "Výdejky (bez DPH)"
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Format = "# ### ##0"
            .Hidden = IIf(PO.ViewDeliveryNotes, False, True)
        End With

        With band1.Columns("Celkem")
            .Header.Caption = "Celkem"
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Format = "# ### ##0"
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .Hidden = IIf(PO.ViewTotal, False, True)
        End With

        e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
    End Sub
#Region "ConfigOptions"

    Public Overrides ReadOnly Property PaneOptions As IDashboardPaneOptions
        Get
            ' Each read builds a new CC bound to this pane, and PO goes through this on every
            ' access.
            Return New CC(Me)
        End Get
    End Property

    Public Overrides ReadOnly Property PaneOptionsSupported As Boolean
        Get
            Return True
        End Get
    End Property

    Private ReadOnly Property PO As CC
        Get
            Return DirectCast(PaneOptions, CC)
        End Get
    End Property

    Private Class CC
        Inherits IDashboardPaneOptions

        Public Sub New(Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub

        Public Overrides Sub OnLoadCustom()
            ' When a value is missing from storage, the flag defaults to True, so amount columns
            ' show unless turned off, unlike the False initializers below.
            ViewBefore = GetValueBoolean("ViewBefore", True)
            ViewAfter = GetValueBoolean("ViewAfter", True)
            ViewDeliveryNotes = GetValueBoolean("ViewDeliveryNotes", True)
            ViewTotal = GetValueBoolean("ViewTotal", True)

            FontSize = GetValueInteger("FontSize", 10)
        End Sub

        Public Overrides Sub OnSaveCustom()
            ' These keys must match those read in OnLoadCustom for a saved setting to come back.
            SaveValueBoolean("ViewBefore", ViewBefore)
            SaveValueBoolean("ViewAfter", ViewAfter)
            SaveValueBoolean("ViewDeliveryNotes", ViewDeliveryNotes)
            SaveValueBoolean("ViewTotal", ViewTotal)

            SaveValueInteger("FontSize", FontSize)
        End Sub

        <System.ComponentModel.Description("")>
        <System.ComponentModel.DisplayName("Debts before payment date")>
        <System.ComponentModel.Category("Columns")>
        Property ViewBefore As Boolean = False

        <System.ComponentModel.Description("")>
        <System.ComponentModel.DisplayName("Debts after payment date")>
        <System.ComponentModel.Category("Columns")>
        Property ViewAfter As Boolean = False

        <System.ComponentModel.Description("")>
        <System.ComponentModel.DisplayName("Debts on delivery notes")>
        <System.ComponentModel.Category("Columns")>
        Property ViewDeliveryNotes As Boolean = False

        <System.ComponentModel.Description("")>
        <System.ComponentModel.DisplayName("Debts total")>
        <System.ComponentModel.Category("Columns")>
        Property ViewTotal As Boolean = False

        ''' <summary>
        ''' This size is applied to every grid cell in InitializeLayout, and loading falls back to
        ''' 10.
        ''' </summary>
        <System.ComponentModel.DisplayName("")>
        <System.ComponentModel.Description("")>
        <System.ComponentModel.Category("Layout")>
        Property FontSize As Integer = 10
    End Class
#End Region

End Class
