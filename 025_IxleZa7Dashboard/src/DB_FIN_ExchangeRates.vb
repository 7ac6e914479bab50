''' <summary>
''' Dashboard pane that shows exchange rates in an embedded view control with its tools hidden, and
''' reloads that control whenever the dashboard refreshes the pane.
''' </summary>
Public Class DB_FIN_ExchangeRates
    Inherits IDashboardPane

    Public Overrides Sub InitPane()
        CtlViewExRate1.ViewTools = False
        Me.CtlViewExRate1.InitControl()
    End Sub

    Public Overrides Sub RefreshPane()
        ' Refresh simply reruns InitControl, so the ViewTools setting made in InitPane still
        ' applies.
        Me.CtlViewExRate1.InitControl()
    End Sub

    'Indicates whether refresh is supported.
    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            ' No options object is offered, which matches PaneOptionsSupported returning False.
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property PaneOptionsSupported() As Boolean
        Get
            Return False
        End Get
    End Property
End Class
