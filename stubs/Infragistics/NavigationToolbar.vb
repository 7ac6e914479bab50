' Stand-in for Infragistics.Win.UltraWinToolbars.NavigationToolbar (the toolbars manager's back and
' forward toolbar) and its settings, as 020's main window sets them. Written from its callers.
Namespace Infragistics.Win.UltraWinToolbars
    Public Class NavigationToolbarSettings
        Inherits ToolbarSettings
        Public Property Appearance As New Appearance
        Public Property ButtonAreaAppearance As New Appearance
        Public Property ToolAppearance As New Appearance
        Public Property BackButtonAppearance As New Appearance
        Public Property BackButtonHotTrackedAppearance As New Appearance
        Public Property BackButtonPressedAppearance As New Appearance
        Public Property ForwardButtonAppearance As New Appearance
        Public Property ForwardButtonHotTrackedAppearance As New Appearance
        Public Property ForwardButtonPressedAppearance As New Appearance
        Public Property RecentHistoryButtonAppearance As New Appearance
        Public Property RecentHistoryButtonHotTrackedAppearance As New Appearance
        Public Property RecentHistoryButtonPressedAppearance As New Appearance
        Public Property UseLargeImages As DefaultableBoolean
    End Class
    Public Class NavigationToolbar
        Inherits UltraToolbar
        Public Sub New()
            MyBase.New("NavigationToolbar")
        End Sub
        Public Shadows ReadOnly Property Settings As New NavigationToolbarSettings
        Public ReadOnly Property MenuSettings As New PopupMenuSettings
    End Class
End Namespace
