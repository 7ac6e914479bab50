' Stand-in for Infragistics.Win.UltraWinForm: the form manager that draws a form's caption and
' border in its style, and the dock areas that hold them. Here the form keeps its own caption and
' border; the dock areas are plain panels docked on their side. Written from 020's main window.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinForm
    Public Enum UltraFormStyle
        [Default] = 0 : Office2007 : Office2010 : Office2013 : VisualStudio2005
    End Enum
    Public Enum DockedPosition
        Top = 0 : Bottom : Left : Right
    End Enum

    Public Class CaptionButtonAppearances
        Public Property Appearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
        Public Property PressedAppearance As New Appearance
    End Class
    Public Class CaptionButtonsAppearances
        Public ReadOnly Property CloseButtonAppearances As New CaptionButtonAppearances
        Public ReadOnly Property MinimizeButtonAppearances As New CaptionButtonAppearances
        Public ReadOnly Property MaximizeButtonAppearances As New CaptionButtonAppearances
    End Class
    Public Class FormStyleSettings
        Public Property CaptionAreaActiveAppearance As New Appearance
        Public Property CaptionAreaAppearance As New Appearance
        Public Property FormBorderAppearance As New Appearance
        Public ReadOnly Property CaptionButtonsAppearances As New CaptionButtonsAppearances
        Public ReadOnly Property DefaultCaptionButtonsAppearances As New CaptionButtonsAppearances
        Public ReadOnly Property MaximizedMdiChildFormCaptionButtonsAppearances As New CaptionButtonsAppearances
        Public Property FormDisplayStyle As Global.Infragistics.Win.UltraWinToolbars.FormDisplayStyle
        Public Property Style As UltraFormStyle
    End Class

    ''' <summary>Keeps the style settings of the form it manages.</summary>
    Public Class UltraFormManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property Form As Form
        Public ReadOnly Property FormStyleSettings As New FormStyleSettings
        Public Property UseAppStyling As Boolean = True
        Public Property UseFlatMode As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean
    End Class

    ''' <summary>A side of the managed form's frame: a panel docked on that side.</summary>
    Public Class UltraFormDockArea
        Inherits Panel
        Private _position As DockedPosition
        Public Property DockedPosition As DockedPosition
            Get
                Return _position
            End Get
            Set(value As DockedPosition)
                _position = value
                Select Case value
                    Case DockedPosition.Top : Dock = DockStyle.Top
                    Case DockedPosition.Bottom : Dock = DockStyle.Bottom
                    Case DockedPosition.Left : Dock = DockStyle.Left
                    Case DockedPosition.Right : Dock = DockStyle.Right
                End Select
            End Set
        End Property
        Public Property FormManager As UltraFormManager
        Public Property InitialResizeAreaExtent As Integer
        Public Property UseAppStyling As Boolean = True
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTabbedMdi
    ''' <summary>The context menu of an MDI tab, before it is shown (Cancel: none is shown).</summary>
    Public Class MdiTabContextMenuEventArgs
        Inherits CancelEventArgs
        Public Sub New(tab As MdiTab)
            Me.Tab = tab
        End Sub
        Public ReadOnly Property Tab As MdiTab
    End Class
End Namespace
