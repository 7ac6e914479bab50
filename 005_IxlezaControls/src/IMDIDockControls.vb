' Extends the Infragistics dock manager so every assignment to Visible raises its own
' VisibleChanged event, and so a fixed flat dark theme is applied at run time. The theme goes on
' when the first pane or dock-area change notification arrives. The private LayoutLoaded flag ties
' the event handlers together: the constructors and InitializePane set it to False, and the
' PropertyChanged handler applies the theme only while it is False, then sets it to True. Each
' constructor installs a DockDrawFilter, which suppresses some drawing phases of tabs and
' captions. Separate creation and draw filters add custom borders and lines to explorer bar group
' headers.
Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports Infragistics.Win

<Serializable()> _
Public Class IMDIDockControls
    Inherits Infragistics.Win.UltraWinDock.UltraDockManager
    ''' <summary>
    ''' A parameterless delegate, so subscribers learn that Visible was assigned but get no sender
    ''' or new value.
    ''' </summary>
    Public Delegate Sub VisibleChangedEventHandler()
    Public Event VisibleChanged As VisibleChangedEventHandler
    ''' <summary>
    ''' Gates the one-time theme: False means the next matching PropertyChanged applies the
    ''' settings, and True makes later notifications skip them.
    ''' </summary>
    Private LayoutLoaded As Boolean

    ''' <summary>
    ''' The event is raised after the base has taken the value, on every assignment, including one
    ''' that leaves the value unchanged.
    ''' </summary>
    Public Overrides Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
            RaiseEvent VisibleChanged()
        End Set
    End Property

    ''' <summary>
    ''' Deserialization constructor; like the other two, it resets the theme flag and installs the
    ''' custom draw filter, so every creation path suppresses the same drawing phases.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
        LayoutLoaded = False
        DrawFilter = New DockDrawFilter
    End Sub

    ''' <summary>
    ''' Designer-style constructor that lets the base register with the container.
    ''' </summary>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
        LayoutLoaded = False
        DrawFilter = New DockDrawFilter
    End Sub

    Public Sub New()
        MyBase.New()
        LayoutLoaded = False
        DrawFilter = New DockDrawFilter
    End Sub

    Private Sub IMDIDockControls_BeforeNavigatorDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.BeforeNavigatorDisplayedEventArgs) Handles Me.BeforeNavigatorDisplayed
    End Sub

    Private Sub IMDIDockControls_InitializeNavigatorItem(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.InitializeNavigatorItemEventArgs) Handles Me.InitializeNavigatorItem
    End Sub

    ''' <summary>
    ''' Clearing the flag here means a pane being initialised lets the next matching property change
    ''' run the whole theme block again.
    ''' </summary>
    Private Sub IMDIDockControls_InitializePane(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.InitializePaneEventArgs) Handles Me.InitializePane
        'Updates Docking Style
        LayoutLoaded = False
    End Sub

    Private Sub IMDIDockControls_PropertyChanged(ByVal sender As Object, ByVal e As Infragistics.Win.PropertyChangedEventArgs) Handles Me.PropertyChanged
        Try
            ' Only at run time and only while the theme is not yet applied. Both conditions are
            ' evaluated with And, and the notification is matched on the text of its ChangeInfo.
            If LayoutLoaded = False And Me.DesignMode = False Then
                ' Any of these four substrings in the change description counts as the pane or
                ' dock-area layout being set up; other property changes are ignored.
                If e.ChangeInfo.ToString.Contains("IMDIDockControls.ControlPanes") Or _
                e.ChangeInfo.ToString.Contains("DockAreasCollection.DockAreaPane") Or _
                e.ChangeInfo.ToString.Contains("DockAreasCollection.DockAreaInsert") Or _
                e.ChangeInfo.ToString.Contains("IMDIDockControls.IMDIDockControls.DockAreas") Then
                    ' The flag is set before the settings below are assigned. Those assignments
                    ' can raise PropertyChanged again, and the nested calls then fail the first
                    ' check instead of re-entering this block.
                    LayoutLoaded = True
                    Me.NavigatorSettings.Enabled = True
                    ' NavigatorStyle, DragIndicatorStyle, DragWindowStyle and DragWindowColor are
                    ' assigned again further down; the later assignment of each is the value that
                    ' stays.
                    Me.NavigatorSettings.NavigatorStyle = CType(1, Infragistics.Win.UltraWinDock.NavigatorStyle)
                    Me.DragIndicatorStyle = CType(3, Infragistics.Win.UltraWinDock.DragIndicatorStyle)
                    Me.DragWindowStyle = CType(3, Infragistics.Win.UltraWinDock.DragWindowStyle)
                    Me.DragWindowColor = Color.Gray
                    Me.AnimationEnabled = False
                    ' An auto-hide delay of zero together with disabled animation makes unpinned
                    ' panes show and hide without a pause.
                    Me.AutoHideDelay = 0
                    Me.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.None
                    Me.BorderStyleUnpinnedTabArea = Infragistics.Win.UIElementBorderStyle.None
                    Me.CaptionStyle = CType(7, Infragistics.Win.UltraWinDock.CaptionStyle)
                    Me.CompressUnpinnedTabs = False
                    Me.DragIndicatorStyle = CType(3, Infragistics.Win.UltraWinDock.DragIndicatorStyle)
                    Me.DragWindowColor = Color.Gray
                    Me.DragWindowStyle = CType(3, Infragistics.Win.UltraWinDock.DragWindowStyle)
                    Me.NavigatorSettings.IsPreviewVisible = Infragistics.Win.DefaultableBoolean.True
                    Me.NavigatorSettings.NavigatorStyle = CType(3, Infragistics.Win.UltraWinDock.NavigatorStyle)
                    Me.SplitterBarWidth = 8
                    ' App styling and OS themes are turned off and flat mode on, so the explicit
                    ' appearances below decide the look rather than a style library or the Windows
                    ' theme.
                    Me.UseAppStyling = False
                    Me.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
                    Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
                    Me.VerticalCaptionGrabHandleHeight = 8
                    Me.WindowStyle = CType(7, Infragistics.Win.UltraWinDock.WindowStyle)

                    ' Tab areas get a vertical gradient from grey 85 to grey 75 behind a
                    ' background image, with transparent borders and white text.
                    Me.DefaultGroupSettings.TabAreaAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
                    Me.DefaultGroupSettings.TabAreaAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
                    Me.DefaultGroupSettings.TabAreaAppearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
                    Me.DefaultGroupSettings.TabAreaAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                    Me.DefaultGroupSettings.TabAreaAppearance.BorderColor = System.Drawing.Color.Transparent
                    Me.DefaultGroupSettings.TabAreaAppearance.BorderColor2 = System.Drawing.Color.Transparent
                    Me.DefaultGroupSettings.TabAreaAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
                    Me.DefaultGroupSettings.TabAreaAppearance.ForeColor = System.Drawing.Color.White
                    Me.DefaultGroupSettings.TabAreaAppearance.ForeColorDisabled = System.Drawing.Color.White
                    Me.DefaultGroupSettings.TabAreaAppearance.ImageBackground = My.Resources.Resources.base_bg
                    ' Group tabs sit at the bottom with fixed sizing, so tab widths do not grow
                    ' with their captions.
                    Me.DefaultGroupSettings.TabLocation = Infragistics.Win.UltraWinDock.Location.Bottom
                    Me.DefaultGroupSettings.TabSizing = Infragistics.Win.UltraWinTabs.TabSizing.Fixed
                    Me.DefaultGroupSettings.TabStyle = CType(3, Infragistics.Win.UltraWinTabs.TabStyle)
                    ' Pane borders and padding are removed, and panes cannot be shown as MDI
                    ' children.
                    Me.DefaultPaneSettings.BorderStyleCaption = Infragistics.Win.UIElementBorderStyle.None
                    Me.DefaultPaneSettings.BorderStylePane = Infragistics.Win.UIElementBorderStyle.None
                    Me.DefaultPaneSettings.CanDisplayAsMdiChild = Infragistics.Win.DefaultableBoolean.False
                    Me.DefaultPaneSettings.PaddingBottom = 0
                    Me.DefaultPaneSettings.PaddingLeft = 0
                    Me.DefaultPaneSettings.PaddingRight = 0
                    Me.DefaultPaneSettings.PaddingTop = 0
                    ' Pane bodies get a white background with the base_bg image over it and silver
                    ' text.
                    Me.DefaultPaneSettings.Appearance.BackColor = System.Drawing.Color.White
                    Me.DefaultPaneSettings.Appearance.BackColor2 = System.Drawing.Color.White
                    Me.DefaultPaneSettings.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    Me.DefaultPaneSettings.Appearance.ImageBackground = My.Resources.Resources.base_bg
                    Me.DefaultPaneSettings.Appearance.ForeColor = System.Drawing.Color.Silver
                    Me.DefaultPaneSettings.BorderStyleCaption = Infragistics.Win.UIElementBorderStyle.None
                    ' Inactive captions use the same 85 to 75 grey gradient as the tab area, with
                    ' the status_bg image and an 11-point Calibri font; active captions below use
                    ' a lighter 95 to 85 pair.
                    Me.DefaultPaneSettings.CaptionAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
                    Me.DefaultPaneSettings.CaptionAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
                    Me.DefaultPaneSettings.CaptionAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                    Me.DefaultPaneSettings.CaptionAppearance.ForeColor = System.Drawing.Color.DarkGray
                    Me.DefaultPaneSettings.CaptionAppearance.ImageBackground = My.Resources.Resources.status_bg
                    Me.DefaultPaneSettings.CaptionAppearance.BorderColor = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.CaptionAppearance.BorderColor2 = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.CaptionAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.CaptionAppearance.FontData.SizeInPoints = 11
                    Me.DefaultPaneSettings.CaptionAppearance.FontData.Name = "Calibri"
                    Me.DefaultPaneSettings.ActiveCaptionAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer))
                    Me.DefaultPaneSettings.ActiveCaptionAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
                    Me.DefaultPaneSettings.ActiveCaptionAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    Me.DefaultPaneSettings.ActiveCaptionAppearance.ForeColor = System.Drawing.Color.Silver
                    Me.DefaultPaneSettings.ActiveCaptionAppearance.ImageBackground = My.Resources.Resources.status_bg
                    Me.DefaultPaneSettings.ActiveCaptionAppearance.BorderColor = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.ActiveCaptionAppearance.BorderColor = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.ActiveCaptionAppearance.BorderColor2 = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.ActiveCaptionAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
                    ' The selected sliding group, plain tabs, selected tabs and active tabs each
                    ' get the border and background values below. Selected and active tabs share
                    ' the RGB 40,55,65 back colour and silver text.
                    Me.DefaultPaneSettings.SelectedSlidingGroupAppearance.BorderColor = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.SelectedSlidingGroupAppearance.BorderColor2 = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.SelectedSlidingGroupAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.TabAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    Me.DefaultPaneSettings.TabAppearance.BorderColor = System.Drawing.Color.Red
                    Me.DefaultPaneSettings.TabAppearance.BorderColor2 = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.TabAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.TabAppearance.ImageBackground = My.Resources.Resources.base_bg
                    Me.DefaultPaneSettings.TabAppearance.ForeColor = System.Drawing.Color.White
                    Me.DefaultPaneSettings.SelectedTabAppearance.BorderColor = System.Drawing.Color.Red
                    Me.DefaultPaneSettings.SelectedTabAppearance.BorderColor2 = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.SelectedTabAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.SelectedTabAppearance.ImageBackground = My.Resources.Resources.status_bg
                    Me.DefaultPaneSettings.SelectedTabAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer))
                    Me.DefaultPaneSettings.SelectedTabAppearance.ForeColor = System.Drawing.Color.Silver
                    Me.DefaultPaneSettings.ActiveTabAppearance.BorderColor = System.Drawing.Color.Red
                    Me.DefaultPaneSettings.ActiveTabAppearance.BorderColor2 = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.ActiveTabAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
                    Me.DefaultPaneSettings.ActiveTabAppearance.ImageBackground = My.Resources.Resources.status_bg
                    Me.DefaultPaneSettings.ActiveTabAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer))
                    Me.DefaultPaneSettings.ActiveTabAppearance.ForeColor = System.Drawing.Color.Silver
                    ' BackColor is assigned twice for the splitter bars; the later White is the
                    ' final value, with base_bg tiled over it.
                    Me.SplitterBarAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
                    Me.SplitterBarAppearance.ImageBackground = My.Resources.Resources.base_bg
                    Me.SplitterBarAppearance.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Tiled
                    Me.SplitterBarAppearance.BackColor = System.Drawing.Color.White
                    Me.UnpinnedTabAreaAppearance.ImageBackground = My.Resources.Resources.base_bg
                    Me.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.None
                    Me.CaptionButtonStyle = CType(4, UIElementButtonStyle)
                    ' Caption and tab images are given fixed pixel sizes.
                    Me.ImageSizeCaption = New Size(37, 37)
                    Me.ImageSizeTab = New Size(25, 25)

                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class


Namespace CreationFilters

    ''' <summary>
    ''' Creation filter for the explorer bar: it leaves child creation to the control and then draws
    ''' on each group header after its children exist.
    ''' </summary>
    Public Class ExplorerBarGroupHederFilter
        Implements Infragistics.Win.IUIElementCreationFilter

        Public Sub AfterCreateChildElements(ByVal parent As Infragistics.Win.UIElement) Implements Infragistics.Win.IUIElementCreationFilter.AfterCreateChildElements
            Dim g As Graphics = Nothing
            Try
                ' Only group header elements are touched. They get a Graphics from their control,
                ' a short crimson diagonal line from (1,1) to (10,10), and the element redrawn
                ' inside its borders.
                If TypeOf parent Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroupHeaderUIElement Then
                    g = parent.Control.CreateGraphics()
                    g.DrawLine(New Pen(Brushes.Crimson), 1, 1, 10, 10)

                    parent.Draw(g, parent.RectInsideBorders, True, Infragistics.Win.AlphaBlendMode.Disabled)
                End If

            Catch ex As Exception
                ' Errors are shown to the user as a message box with the full exception text.
                MsgBox(ex.ToString)
            Finally
                ' The Graphics is disposed in Finally, so it is released whether or not drawing
                ' failed.
                If g IsNot Nothing Then g.Dispose()
            End Try
        End Sub

        Public Function BeforeCreateChildElements(ByVal parent As Infragistics.Win.UIElement) As Boolean Implements Infragistics.Win.IUIElementCreationFilter.BeforeCreateChildElements
            ' Returning False lets the control create the header's child elements the usual way
            ' before AfterCreateChildElements runs.
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Draw filter for explorer bar group headers: headers request one phase, in which a bottom
    ''' border is drawn in dark blue-grey and crimson.
    ''' </summary>
    Public Class ExplorerBarGroupHederDrawFilter
        Implements Infragistics.Win.IUIElementDrawFilter

        Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
            ' DrawElement returns True in both branches, which tells the control the phase was
            ' handled, so its default drawing for any filtered phase is skipped.
            If drawPhase = CType(65536, Infragistics.Win.DrawPhase) And TypeOf drawParams.Element Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroupHeaderUIElement Then

                Dim explorerBar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
                explorerBar = CType(drawParams.Element, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroupHeaderUIElement).ExplorerBar
                drawParams.DrawBorders(CType(4, Infragistics.Win.UIElementBorderStyle), Windows.Forms.Border3DSide.Bottom, Color.FromArgb(46, 63, 71), Color.Crimson, drawParams.Element.RectInsideBorders, drawParams.Element.RectInsideBorders)

                Return True
            Else
                Return True
            End If
        End Function

        Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter
            ' Each element asked about gets high-quality smoothing, ClearType grid-fit text and
            ' high-quality compositing on the shared Graphics, before the phase is chosen.
            drawParams.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
            drawParams.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
            drawParams.Graphics.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality

            ' Group headers ask for phase 65536, which DrawElement acts on; every other element
            ' asks for 32768.
            If TypeOf drawParams.Element Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroupHeaderUIElement Then
                Return CType(65536, Infragistics.Win.DrawPhase)
            Else
                Return CType(32768, Infragistics.Win.DrawPhase)
            End If

        End Function
    End Class

End Namespace

Partial Public Class DockDrawFilter
    Implements IUIElementDrawFilter

    ''' <summary>
    ''' Tab item buttons and pane captions request phase 128, and caption text areas request phase
    ''' 2048. Every other element returns phase 0 and is not filtered.
    ''' </summary>
    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter
        If TypeOf drawParams.Element Is Infragistics.Win.UltraWinTabs.TabItemButtonUIElement Then
            Return CType(128, DrawPhase)

        ElseIf TypeOf drawParams.Element Is Infragistics.Win.UltraWinDock.PaneCaptionUIElement Then
            Return CType(128, DrawPhase)

        ElseIf TypeOf drawParams.Element Is Infragistics.Win.UltraWinDock.PaneCaptionTextAreaUIElement Then
            Return CType(2048, DrawPhase)

        Else
            Return CType(0, DrawPhase)
        End If
    End Function

    ''' <summary>
    ''' The themed background of tab item buttons and pane captions (phase 128) and the image of
    ''' caption text areas (phase 2048) are skipped, so the flat theme colours show alone.
    ''' </summary>
    Public Function DrawElement(ByVal drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
        ' Since only phases 128 and 2048 are ever requested, this returns True for every call the
        ' control makes; any other phase would return False and keep its default drawing.
        Return drawPhase = CType(128, DrawPhase) OrElse drawPhase = CType(2048, DrawPhase)
    End Function

End Class
