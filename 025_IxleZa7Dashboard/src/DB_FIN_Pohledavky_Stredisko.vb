' Shows the receivables of the current session's branch as a single grid row, loading it off the
' UI thread. InitPane starts a BackgroundWorker, whose DoWork fetches the debt figures into a
' one-row DataTable. RunWorkerCompleted binds that table to the grid, and the grid's
' InitializeLayout then captions, formats and hides columns according to the options in the nested
' CC class. CC persists four column switches and a font size, and every read of PO builds a fresh
' CC through PaneOptions.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Core
Public Class DB_FIN_Pohledavky_Stredisko
    Inherits IDashboardPane

    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overrides Sub RefreshPane()
        InitPane()
    End Sub

    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    Public Overrides Sub InitPane()
        ' The IsBusy guard makes a refresh during a running load a no-op, so RaiseOnLoadStart
        ' fires only when a run actually starts and stays paired with the single RaiseOnLoadEnd in
        ' the completion handler.
        If Not bg.IsBusy Then
            bg.RunWorkerAsync()
            RaiseOnLoadStart()
        End If
    End Sub
    ''' <summary>
    ''' Runs on a worker thread, so it only builds data and leaves the grid untouched; the table
    ''' reaches the UI thread through e.Result.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

        Dim iDataSet As New DataTable
        iDataSet.Columns.Add("ID")
        iDataSet.Columns.Add("Nazev")
        iDataSet.Columns.Add("Pred", GetType(System.Decimal))
        iDataSet.Columns.Add("Po", GetType(System.Decimal))
        iDataSet.Columns.Add("Vydejky", GetType(System.Decimal))
        iDataSet.Columns.Add("Celkem", GetType(System.Decimal))

        Dim dr As DataRow
        Dim vals = NetCore.BI.CompanyDebtsInfo.DebtsByBranchSpecific(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, False)
        dr = iDataSet.Rows.Add()
        dr("ID") = vals.BranchID
        dr("Nazev") = vals.BranchName
        dr("Pred") = vals.DebtsBefore
        dr("Po") = vals.DebtsAfter
        dr("Vydejky") = vals.DebtsWOInvoice
        ' The total is the plain sum of the three parts, e.g. 1000 before, 250 after and 50 on
        ' delivery notes give 1300, whether or not those columns are shown.
        dr("Celkem") = vals.DebtsBefore + vals.DebtsAfter + vals.DebtsWOInvoice

        e.Result = iDataSet
    End Sub

    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' If DoWork threw, reading e.Result rethrows that error, so it lands in this Catch and
            ' the Finally still ends the loading state.
            IxleZaGrid1.DataSource = e.Result
        Catch ex As Exception
            NetCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Me.RaiseOnLoadEnd()
        End Try
    End Sub


    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)

            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 1
            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None

            .Columns("ID").Hidden = True
            With .Columns("Nazev")
                .Header.Caption = "Středisko"
                .Width = 120
            End With
            With .Columns("Pred")
                .Header.Caption = "Před splatností"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' The custom format has no decimal part, so values are rounded to whole numbers
                ' and grouped by the literal spaces, e.g. 1234567 shows as 1 234 567.
                .Format = "# ### ##0"
                ' The IIf is the negation of the option, so the column is hidden exactly when its
                ' switch is False; each PO access here creates another CC.
                .Hidden = IIf(PO.ViewBefore, False, True)
            End With
            With .Columns("Po")
                .Header.Caption = "Po splatnosti"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .Hidden = IIf(PO.ViewAfter, False, True)
            End With
            With .Columns("Vydejky")
                .Header.Caption = "Výdejky (bez DPH)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .Hidden = IIf(PO.ViewDeliveryNotes, False, True)

            End With
            With .Columns("Celkem")
                .Header.Caption = "Celkem"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Hidden = IIf(PO.ViewTotal, False, True)
            End With
            ' Applies to the whole layout's cells, not only this band.
            e.Layout.Override.CellAppearance.FontData.SizeInPoints = PO.FontSize
        End With

    End Sub

    Public Overrides ReadOnly Property PaneOptionsSupported() As Boolean
        Get
            Return True
        End Get
    End Property
    Private Class CC

        Inherits IDashboardPaneOptions

        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub


        ''' <summary>
        ''' Reads the stored settings, passing True for each column switch and 10 for the font size
        ''' as the fallback value.
        ''' </summary>
        Public Overrides Sub OnLoadCustom()

            ViewBefore = GetValueBoolean("ViewBefore", True)
            ViewAfter = GetValueBoolean("ViewAfter", True)
            ViewDeliveryNotes = GetValueBoolean("ViewDeliveryNotes", True)
            ViewTotal = GetValueBoolean("ViewTotal", True)
            FontSize = GetValueInteger("FontSize", 10)
        End Sub

        ''' <summary>
        ''' Writes the same keys that OnLoadCustom reads, so the names must stay in step between the
        ''' two methods.
        ''' </summary>
        Public Overrides Sub OnSaveCustom()
            SaveValueBoolean("ViewBefore", ViewBefore)
            SaveValueBoolean("ViewAfter", ViewAfter)
            SaveValueBoolean("ViewDeliveryNotes", ViewDeliveryNotes)
            SaveValueBoolean("ViewTotal", ViewTotal)

            SaveValueInteger("FontSize", FontSize)
        End Sub
        <DisplayName("Debts before payment date"), Category("Columns"), Description("")> _
        Public Property ViewBefore As Boolean = False
        <DisplayName("Debts after payment date"), Category("Columns"), Description("")> _
        Public Property ViewAfter As Boolean = False
        <DisplayName("Debts on delivery notes"), Category("Columns"), Description("")> _
        Public Property ViewDeliveryNotes As Boolean = False
        <DisplayName("Debts total"), Category("Columns"), Description("")> _
        Public Property ViewTotal As Boolean = False

        <DisplayName(""), Category("Layout"), Description("")> _
        Public Property FontSize As Integer = 10


    End Class

    Public Overrides ReadOnly Property PaneOptions As IDashboardPaneOptions
        Get
            ' No instance is kept, so each caller gets a separate options object bound to this
            ' pane.
            Return New CC(Me)
        End Get
    End Property
    Private ReadOnly Property PO As CC
        Get
            ' Relies on the returned object being a CC, which holds because PaneOptions always
            ' constructs one.
            Return PaneOptions
        End Get
    End Property
End Class
