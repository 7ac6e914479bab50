' Serves as the base UserControl for content shown inside a pane holder, which it tracks through
' Owner. Its overridable members default to no grid and no refresh, print or options support, with
' empty init, refresh and print actions, so subclasses opt in by overriding them. Load start and
' end events are raised through public methods so callers can signal loading. A private timer
' raises AutoRefresh while it is enabled, and its interval is exposed in minutes.
Imports System.Windows.Forms

''' <summary>
''' Control, ktery bude zobrazen v Panelu jako obsah.
''' </summary>
''' <remarks></remarks>
Public Class IDashboardPane
    Inherits UserControl

    Public Event OnLoadStart()
    Public Event OnLoadEnd()

#Region "Properties"

#Region " Owner {get;set;} "
    Private _Owner As DashBoardPaneHolder
    Public Property Owner() As DashBoardPaneHolder
        Get
            Return _Owner
        End Get
        Set(value As DashBoardPaneHolder)
            _Owner = value
        End Set
    End Property
#End Region

#End Region

    Public Overridable Sub InitPane()

    End Sub

    Public Overridable Sub RefreshPane()

    End Sub

    Public Overridable Sub PrintPane()

    End Sub

    Overridable ReadOnly Property DataGrid() As Core.IxleZaGrid
        Get
            Return Nothing
        End Get
    End Property

    Overridable ReadOnly Property SupportRefresh() As Boolean
        Get
            Return False
        End Get
    End Property

    Overridable ReadOnly Property SupportPrint() As Boolean
        Get
            Return False
        End Get
    End Property

    Overridable ReadOnly Property PaneOptionsSupported As Boolean
        Get
            Return False
        End Get
    End Property

    Overridable ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' These raise methods exist because a VB event can only be raised from its declaring class, so
    ''' subclasses and callers use them to signal when loading begins and ends.
    ''' </summary>
    Public Sub RaiseOnLoadStart()
        RaiseEvent OnLoadStart()

    End Sub

    Public Sub RaiseOnLoadEnd()
        RaiseEvent OnLoadEnd()
    End Sub


#Region " Auto Refresh "

    Public Event AutoRefresh()

#Region " AutoRefreshTimer {get;set} "
    Private WithEvents AutoRefreshTimer As New Timer
    Private Sub AutoRefreshTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoRefreshTimer.Tick
        If AutoRefreshEnabled = True Then
            RaiseEvent AutoRefresh()
        End If
    End Sub


#End Region

#Region " AutoRefershInterval {get;set} "
    Public Property AutoRefreshInterval() As Integer
        Get
            ' Converts the stored milliseconds back to minutes, so 300000 ms gives 5. Until the
            ' setter runs, the timer's default of 100 ms rounds to 0.
            Return AutoRefreshTimer.Interval / 1000 / 60
        End Get
        Set(ByVal value As Integer)
            ' Values under the minimum are raised to it. With the default minimum of 1, a value of
            ' 0 becomes 60000 ms.
            If value < Me.MinAutoRefreshInterval Then
                AutoRefreshTimer.Interval = Me.MinAutoRefreshInterval * 1000 * 60
            Else
                AutoRefreshTimer.Interval = (value * 1000) * 60 ' Interval is in milliseconds
            End If
        End Set
    End Property
#End Region

#Region " AutoRefreshEnabled {get;set} "
    Public Property AutoRefreshEnabled() As Boolean
        Get
            Return AutoRefreshTimer.Enabled
        End Get
        Set(value As Boolean)
            AutoRefreshTimer.Enabled = value
        End Set
    End Property
#End Region

    Public Overridable ReadOnly Property MinAutoRefreshInterval() As Integer
        Get
            Return 1
        End Get
    End Property

#End Region

End Class
