' A dashboard pane whose init and refresh overrides do nothing; it reports supporting neither
' refresh nor pane options, and returns Nothing for its options.
Imports Core
Imports IxleZa.Comunicator

Partial Public Class DB_COM_Messages
    Inherits IDashboardPane


    Public Overrides Sub InitPane()

    End Sub

    Public Overrides Sub RefreshPane()

    End Sub


    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property PaneOptionsSupported() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returning Nothing matches PaneOptionsSupported being False.
    ''' </summary>
    Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            Return Nothing
        End Get
    End Property
End Class
