' Stand-in for Infragistics' track bar, dock manager settings and grid group header: the members 008's
' warehouse wizard (WHSWizard) sets. They hold what is set; the Windows Forms controls draw as they do.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinEditors
    Partial Public Class TrackBarTickmarkSettings
        Public Property Appearance As New Appearance
        Public Property Thickness As Integer
        Public Property Location As TickmarkLocation
    End Class
    Partial Public Class TrackBarButtonSettings
        Public Property DecrementButtonAppearance As New Appearance
        Public Property IncrementButtonAppearance As New Appearance
        Public Property MaxButtonAppearance As New Appearance
        Public Property MaxButtonHotTrackAppearance As New Appearance
        Public Property MinButtonAppearance As New Appearance
    End Class
    Partial Public Class TrackBarMidpointSettings
        Public Property Appearance As New Appearance
    End Class
    Partial Public Class UltraTrackBar
        Public Property ThumbAppearance As New Appearance
        Public Property TrackAppearance As New Appearance
        Public Property TrackThickness As Integer
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ButtonStyle As UIElementButtonStyle
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinDock
    Public Enum CloseButtonBehavior
        [Default] = 0 : UseCaptionOrTabAreaButtonVisible : HideClosedPanes
    End Enum
    Public Enum CaptionGrabHandleStyle
        [Default] = 0 : None : Office2003 : VisualStudio2005
    End Enum
    Partial Public Class DockGroupSettings
        Public Property CaptionLocation As Location
        Public Property CloseButtonBehavior As CloseButtonBehavior
    End Class
    Partial Public Class DockPaneSettings
        Public Property GrabHandleStyle As CaptionGrabHandleStyle
        Public Property PaneAppearance As New Appearance
    End Class
    Partial Public Class DockableControlPane
        ''' <summary>The pane's smallest size; the hosted control keeps it as its own MinimumSize.</summary>
        Public Property MinimumSize As Size
            Get
                Return If(Control Is Nothing, Size.Empty, Control.MinimumSize)
            End Get
            Set(value As Size)
                If Control IsNot Nothing Then Control.MinimumSize = value
            End Set
        End Property
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    Partial Public Class BandHeader
        Public Property Fixed As Boolean
        Public Property FixedHeaderIndicator As FixedHeaderIndicator
    End Class
End Namespace
