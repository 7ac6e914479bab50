''' <summary>
''' Shows the signed-in user's profit next to the company total for a month and for a single day,
''' each with a projection to the full period, taking the numbers from CompanyBussinesInfo. InitPane
''' starts a BackgroundWorker whose DoWork is empty, so all querying and label filling happens in
''' the completion handler, between RaiseOnLoadStart and RaiseOnLoadEnd. Settings come from the
''' nested CC options class through PO: MonthsBack picks the period, ViewTurnoverBy picks the
''' turnover type, and UseSignificance is passed to every Profit call.
''' </summary>
Public Class DB_FIN_PersonalIndicator_Prodejce

    ''' <summary>
    ''' Refreshing just reruns InitPane, so it is subject to the same busy check.
    ''' </summary>
    Public Overrides Sub RefreshPane()
        Me.InitPane()
    End Sub

    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property SupportPrint() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below bind DoWork and RunWorkerCompleted;
    ''' RunWorkerCompleted is raised through the synchronization context captured at RunWorkerAsync,
    ''' so when started from the UI thread the label updates run on that thread.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    Public Overrides Sub PrintPane()

    End Sub

    Public Overrides Sub InitPane()

        ' RunWorkerAsync throws InvalidOperationException while the worker is still running, so a
        ' refresh requested during a load is dropped rather than queued.
        If Not bg.IsBusy Then
            RaiseOnLoadStart()
            bg.RunWorkerAsync()
        End If
    End Sub

    Private Sub bg_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

    End Sub

    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        ' The outer Finally makes sure every RaiseOnLoadStart from InitPane is followed by
        ' RaiseOnLoadEnd, even if the error handler itself throws.
        Try
            Dim curStartDatum As Date
            Dim curCount As Integer
            Dim dDay As Integer
            Dim pDay As Integer
            Dim pMonth As Integer
            Dim pYear As Integer
            Dim pcurrInfo As Core.DateTime.mdDateTime.WorkCallendar
            Dim curSymbol As String
            Try
                ' The statistics period lies MonthsBack months before today; AddMonths clamps the
                ' day, so 31 May with MonthsBack 3 gives 28 or 29 February, and that day is also
                ' used for the daily figures.
                curStartDatum = Now.AddMonths(PO.MonthsBack * -1)
                curSymbol = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

                pYear = curStartDatum.Year
                pMonth = curStartDatum.Month
                pDay = curStartDatum.Day
                curCount = 15
                Dim staf As Double = 0
                ' Working-day figures always come from the current calendar month via Now, not
                ' from the MonthsBack period, so projections for an earlier month are scaled by
                ' this month's progress.
                pcurrInfo = New Core.DateTime.mdDateTime.WorkCallendar(Now.Year, Now.Month)
                ' "#00" pads the day count to two digits, while "#00.0" keeps one decimal for the
                ' used days.
                lblPracovniDny.Text = Format(pcurrInfo.WorkDaysInMonth, "#00")
                lblPracovniDnyPryc.Text = Format(pcurrInfo.WorkDaysInMonthUsed, "#00.0")
                'Straf
                Dim pStatistics = New Core.NETCore.BI.CompanyBussinesInfo(pYear, pMonth, PO.ViewTurnoverBy)
                ' Monthly figures: the user's own turnover, the turnover recorded under ID -55,
                ' and the company total, all for the selected turnover type.
                Dim pTurnoverE = pStatistics.EmployeeTurnoverSpecific(Core.CurrentConnection.mdCurrent.User.ID)
                Dim pTurnoverV = pStatistics.EmployeeTurnoverSpecific(-55)
                Dim pTurnover = pStatistics.TotalTurnover
                ' One eighth of the ID -55 profit is added to the user's profit in both the month
                ' and the day figures; for example, 8 000 there adds 1 000.
                staf = pTurnoverV.Profit(PO.UseSignificance) / 8

                lblObratProdejce.Text = Format(pTurnoverE.Profit(PO.UseSignificance) + staf, "# ### ##0") & " " & curSymbol
                ' The month projection scales profit by working days. For example, 40 000 after
                ' 10.5 of 21 days gives 40 000 / 10.5 * 21 = 80 000.
                ' When no working day has been used yet, the projection shows 0 instead of dividing.
                lblObratProdejcePredpoklad.Text = Format(If(pcurrInfo.WorkDaysInMonthUsed > 0, (pTurnoverE.Profit(PO.UseSignificance) + staf) / pcurrInfo.WorkDaysInMonthUsed * pcurrInfo.WorkDaysInMonth, 0), "# ### ##0") & " " & curSymbol

                lblObratFirma.Text = Format((pTurnover.Profit(PO.UseSignificance)), "# ### ##0") & " " & curSymbol
                lblObratFirmaPredpoklad.Text = Format(If(pcurrInfo.WorkDaysInMonthUsed > 0, (pTurnover.Profit(PO.UseSignificance) / pcurrInfo.WorkDaysInMonthUsed) * pcurrInfo.WorkDaysInMonth, 0), "# ### ##0") & " " & curSymbol
                'den
                pStatistics = New Core.NETCore.BI.CompanyBussinesInfo(pYear, pMonth, pDay, PO.ViewTurnoverBy)
                pTurnoverE = pStatistics.EmployeeTurnoverSpecific(Core.CurrentConnection.mdCurrent.User.ID)
                pTurnoverV = pStatistics.EmployeeTurnoverSpecific(-55)
                pTurnover = pStatistics.TotalTurnover
                staf = pTurnoverV.Profit(PO.UseSignificance) / 8

                lblObratProdejceDen.Text = Format(pTurnoverE.Profit(PO.UseSignificance) + staf, "# ### ##0") & " " & curSymbol
                lblObratFirmaDen.Text = Format((pTurnover.Profit(PO.UseSignificance)), "# ### ##0") & " " & curSymbol
                ' The day projection divides by CurrentDayPercentage and multiplies by 100, so 3
                ' 000 at 25 gives 12 000; a zero or negative percentage shows 0 instead of
                ' dividing.
                If pcurrInfo.CurrentDayPercentage > 0 Then
                    lblObratProdejcePredpokladDen.Text = Format((pTurnoverE.Profit(PO.UseSignificance) + staf) / pcurrInfo.CurrentDayPercentage * 100, "# ### ##0") & " " & curSymbol
                    lblObratFirmaPredpokladDen.Text = Format((pTurnover.Profit(PO.UseSignificance) / pcurrInfo.CurrentDayPercentage) * 100, "# ### ##0") & " " & curSymbol
                Else
                    lblObratProdejcePredpokladDen.Text = Format(0, "# ### ##0") & " " & curSymbol
                    lblObratFirmaPredpokladDen.Text = Format(0, "# ### ##0") & " " & curSymbol
                End If

            Catch ex As Exception
                ' After a failure, labels filled before it keep their new text and the rest keep
                ' their previous text.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        Finally
            RaiseOnLoadEnd()
        End Try
    End Sub

    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadEnd() Handles Me.OnLoadEnd

    End Sub

    Private Sub DB_FIN_GPH_Mesic_Obrat_Strediska_OnLoadStart() Handles Me.OnLoadStart

    End Sub

#Region "Properties & ClassOptions"
    ''' <summary>
    ''' Each read builds a new CC bound to this pane, so PO returns a fresh object on every access
    ''' rather than a cached one.
    ''' </summary>
    Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            Return New CC(Me)
        End Get
    End Property
    Public Overrides ReadOnly Property PaneOptionsSupported() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Narrows the base-typed PaneOptions to CC so that its custom properties can be read.
    ''' </summary>
    Private ReadOnly Property PO() As CC
        Get
            Return PaneOptions
        End Get
    End Property
    ''' <summary>
    ''' Options for this pane; OnLoadCustom and OnSaveCustom use the same six keys, and each load
    ''' default matches the field's initial value.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions

        ''' <summary>
        ''' OwnerPane ties these options to the pane that created them.
        ''' </summary>
        Public Sub New(ByVal Pane As IDashboardPane)
            OwnerPane = Pane
        End Sub
        ''' <summary>
        ''' UseSignificance is loaded here and defaults to True.
        ''' </summary>
        Public Overrides Sub OnLoadCustom()
            MonthsBack = GetValueInteger("MonthsBack", 0)
            ChartType = GetValueInteger("ChartType", 20)
            FontSize = GetValueInteger("FontSize", 10)
            ' The enum default is read as an integer through GetValueInteger and saved back the
            ' same way in OnSaveCustom.
            ViewTurnoverBy = GetValueInteger("ViewTurnoverBy", Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.TrzbaBezDPH)
            ShowLegend = GetValueBoolean("ShowLegend", True)
            UseSignificance = GetValueBoolean("UseSignificance", True)
        End Sub

        ''' <summary>
        ''' Writes under the same keys that OnLoadCustom reads, so a save followed by a load brings
        ''' back all six values.
        ''' </summary>
        Public Overrides Sub OnSaveCustom()
            SaveValueInteger("MonthsBack", MonthsBack)
            SaveValueInteger("ChartType", ChartType)
            SaveValueInteger("FontSize", FontSize)
            SaveValueInteger("ViewTurnoverBy", ViewTurnoverBy)
            SaveValueBoolean("ShowLegend", ShowLegend)
            SaveValueBoolean("UseSignificance", UseSignificance)
        End Sub

        ''' <summary>
        ''' 0 means the current month; the value is negated and passed to AddMonths, so a negative
        ''' value would move the period into the future.
        ''' </summary>
        Private _MonthsBack As Integer = 0
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Period selection")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property MonthsBack() As Integer
            Get
                Return Me._MonthsBack
            End Get
            Set(ByVal value As Integer)
                Me._MonthsBack = value
            End Set
        End Property

        Private _ChartType As Infragistics.UltraChart.Shared.Styles.ChartType = CType(20, Infragistics.UltraChart.Shared.Styles.ChartType)
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Chart")> _
        Public Property ChartType() As Infragistics.UltraChart.Shared.Styles.ChartType
            Get
                Return Me._ChartType
            End Get
            Set(ByVal value As Infragistics.UltraChart.Shared.Styles.ChartType)
                Me._ChartType = value
            End Set
        End Property

        ''' <summary>
        ''' Passed to both CompanyBussinesInfo constructors to choose which turnover the Profit
        ''' figures are computed from.
        ''' </summary>
        Private _ViewTurnoverBy As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes = Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes.TrzbaBezDPH
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.Category("Data")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property ViewTurnoverBy() As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes
            Get
                Return Me._ViewTurnoverBy
            End Get
            Set(ByVal value As Core.NETCore.BI.CompanyBussinesInfo.TurnoverTypes)
                Me._ViewTurnoverBy = value
            End Set
        End Property

        Private _FontSize As Integer = 10
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Category("Layout")> _
        <System.ComponentModel.Description("")> _
        Public Property FontSize() As Integer
            Get
                Return Me._FontSize
            End Get
            Set(ByVal value As Integer)
                Me._FontSize = value
            End Set
        End Property

        Private _ShowLegend As Boolean = True
        <System.ComponentModel.Category("Layout")> _
        <System.ComponentModel.DisplayName("")> _
        <System.ComponentModel.Description("")> _
        Public Property ShowLegend() As Boolean
            Get
                Return Me._ShowLegend
            End Get
            Set(ByVal value As Boolean)
                Me._ShowLegend = value
            End Set
        End Property


        ''' <summary>
        ''' Passed to every Profit call in the completion handler, for both the user's and the
        ''' company figures.
        ''' </summary>
        Private _UseSignificance As Boolean = True
        <System.ComponentModel.Category("Special")> _
        <System.ComponentModel.Description("")> _
        <System.ComponentModel.DisplayName("")> _
        Public Property UseSignificance() As Boolean
            Get
                Return Me._UseSignificance
            End Get
            Set(ByVal value As Boolean)
                Me._UseSignificance = value
            End Set
        End Property

    End Class
#End Region
End Class
