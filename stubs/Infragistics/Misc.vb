' Stand-in for Infragistics.Win.Misc (UltraLabel, UltraPanel, UltraButton, UltraGroupBox,
' UltraSplitter, UltraDropDownButton ...), written from what the project's files call. Each is
' the like Windows Forms control with the extra members accepted or applied.
Imports System.ComponentModel

Namespace Infragistics.Win.Misc

    Public Enum CollapseUIType
        [Default] = 0 : None : ShowButton : ShowButtonNoCollapse
    End Enum
    Public Enum GroupBoxViewStyle
        [Default] = 0 : Office2000 : OfficeXP : Office2003 : VisualStudio2005 : XP : Office2007 : Rectangular
        WindowsVista
        WindowsXPCommand
    End Enum
    Public Enum GroupBoxBorderStyle
        [Default] = 0 : None : RectangularSolid : RectangularAlphaBlend : Rounded4 : RoundedSolid : RoundedSharp : Flat : VisualStudioLike : MonthCalendar
    End Enum
    Public Enum GroupBoxHeaderPosition
        [Default] = 0 : TopOnBorder : TopInsideBorder : TopOutsideBorder : BottomOnBorder : LeftOnBorder : RightOnBorder
    End Enum
    Public Enum SplitterButtonStyle
        [Default] = 0 : Borderless : Flat
    End Enum
    Public Enum Style
        [Default] = 0 : Button : SplitButton : DropDown
    End Enum
    Public Enum SplitButtonStyle
        [Default] = 0 : Button : SplitButton : DropDown
    End Enum

    Public Class UltraLabel
        Inherits Label
        ''' <summary>Back colour as the designer writes it; an empty colour leaves the control's own.</summary>
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                ' An empty colour keeps the current back colour. Windows Forms raises an
                ' ArgumentException for a transparent colour that a control does not support, and
                ' it is swallowed here, so the colour stays unchanged.
                If value = Color.Empty Then Return
                Try
                    BackColor = value
                Catch ex As ArgumentException
                End Try
            End Set
        End Property
        Private ReadOnly _app As AppearanceHolder
        Public Event PropertyChanged As PropertyChangedEventHandler
        Public Sub New()
            _app = New AppearanceHolder(Me)
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app.Value
            End Get
            Set(value As Appearance)
                _app.Value = value
            End Set
        End Property
        ''' <summary>
        ''' These settings are only stored in this stub; Infragistics uses them when it draws the
        ''' label.
        ''' </summary>
        Public Property HotTrackAppearance As New Appearance
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseHotTracking As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property CreationFilter As IUIElementCreationFilter
        Public Property TextRenderingMode As TextRenderingMode
        Public Property WrapText As Boolean = True
        Public Property ImageSize As Size = New Size(16, 16)
        Public Property BorderStyleInner As UIElementBorderStyle
        Public Property AlphaBlendMode As AlphaBlendMode
        Public Property StyleSetName As String = ""
        Public Property StyleLibraryName As String = ""
        Public Property InnerBorderPadding As Size
        Public Property UIElement As New UIElement
        ''' <summary>Space around the text, the same on both sides of each direction.</summary>
        Public Shadows Property Padding As Size
            Get
                Return New Size(MyBase.Padding.Left, MyBase.Padding.Top)
            End Get
            Set(value As Size)
                MyBase.Padding = New Padding(value.Width, value.Height, value.Width, value.Height)
            End Set
        End Property
        Private _border As UIElementBorderStyle
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return _border
            End Get
            Set(value As UIElementBorderStyle)
                _border = value
                MyBase.BorderStyle = If(value = UIElementBorderStyle.None OrElse value = UIElementBorderStyle.Default, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Property BorderStyleOuter As UIElementBorderStyle
            Get
                Return _border
            End Get
            Set(value As UIElementBorderStyle)
                BorderStyle = value
            End Set
        End Property
        ''' <summary>
        ''' Only a Text change raises PropertyChanged here; Infragistics raises it for its other
        ''' properties too.
        ''' </summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(New PropChangeInfo(Me, "Text", Nothing)))
        End Sub
    End Class

    Public Class UltraPanel
        Inherits Panel
        ''' <summary>Back colour as the designer writes it; an empty colour leaves the control's own.</summary>
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                If value = Color.Empty Then Return
                Try
                    BackColor = value
                Catch ex As ArgumentException
                End Try
            End Set
        End Property
        Private ReadOnly _app As AppearanceHolder
        Public Sub New()
            _app = New AppearanceHolder(Me)
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app.Value
            End Get
            Set(value As Appearance)
                _app.Value = value
            End Set
        End Property
        ''' <summary>The area holding the panel's controls: the panel itself here.</summary>
        Public ReadOnly Property ClientArea As Control
            Get
                Return Me
            End Get
        End Property
        ''' <summary>
        ''' These are only stored here; Infragistics applies them to the panel's look and its scroll
        ''' bars.
        ''' </summary>
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property StyleSetName As String = ""
        Public Property HorizontalScrollbarAppearance As New Appearance
        Public Property VerticalScrollbarAppearance As New Appearance
        Public Property ScrollBarLook As Object
        Public Event PaintClient As PaintEventHandler
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            RaiseEvent PaintClient(Me, e)
        End Sub
        Private _border As UIElementBorderStyle
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return _border
            End Get
            Set(value As UIElementBorderStyle)
                _border = value
                MyBase.BorderStyle = If(value = UIElementBorderStyle.None OrElse value = UIElementBorderStyle.Default, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
    End Class

    Public Class UltraButton
        Inherits Button
        ''' <summary>Back colour as the designer writes it; an empty colour leaves the control's own.</summary>
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                If value = Color.Empty Then Return
                Try
                    BackColor = value
                Catch ex As ArgumentException
                End Try
            End Set
        End Property
        Private ReadOnly _app As AppearanceHolder
        ''' <summary>
        ''' PropertyChanged is declared but never raised for this button, unlike Infragistics, which
        ''' raises it when a property changes.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler
        Public Sub New()
            _app = New AppearanceHolder(Me)
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app.Value
            End Get
            Set(value As Appearance)
                _app.Value = value
            End Set
        End Property
        ''' <summary>
        ''' These are only stored; Infragistics shows these appearances when the button is
        ''' hot-tracked, pressed or focused.
        ''' </summary>
        Public Property HotTrackAppearance As New Appearance
        Public Property PressedAppearance As New Appearance
        Public Property FocusAppearance As New Appearance
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseHotTracking As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property ShowFocusRect As Boolean = True
        Public Property ImageTransparentColor As Color
        Public Property ColorModel As Object
        Public Property BorderStyleOuter As UIElementBorderStyle
        Public Property BorderStyleInner As UIElementBorderStyle
        Public Property InnerBorderPadding As Size
        Public Property ShowOutline As Boolean = True
        Public Property WrapText As Boolean = True
        Public Property ImageSize As Size = New Size(16, 16)
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property TextRenderingMode As TextRenderingMode
        Public Property StyleSetName As String = ""
        Public Property Style As Style
        ''' <summary>Space around the text and image, horizontal and vertical (set on the button's Padding).</summary>
        Public Shadows Property Padding As Size
            Get
                Return New Size(MyBase.Padding.Left, MyBase.Padding.Top)
            End Get
            Set(value As Size)
                MyBase.Padding = New Padding(value.Width, value.Height, value.Width, value.Height)
            End Set
        End Property
        Public Property PopupItem As Object
        Public Property UIElement As New UIElement
        Public Sub PerformClick2()
            OnClick(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A button whose arrow opens a menu (PopupItem as ContextMenuStrip or a popup tool).</summary>
    Public Class UltraDropDownButton
        Inherits UltraButton
        Public Event DroppingDown As CancelEventHandler
        Public Event ClosedUp As EventHandler
        Public Property ShowDropDownArrow As Boolean = True
        Public Property PopupItemKey As String
        Public Property Style As SplitButtonDisplayStyle
        Public Property PopupItemProvider As Object
        Public Property RightAlignPopup As DefaultableBoolean
        ''' <summary>
        ''' Any click on the button opens the menu here, and only a ContextMenuStrip is shown. A
        ''' popup tool given as PopupItem shows nothing, and ClosedUp is never raised, whereas
        ''' Infragistics raises ClosedUp when its popup closes.
        ''' </summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Dim menu = TryCast(PopupItem, ContextMenuStrip)
            If menu IsNot Nothing Then
                Dim c As New CancelEventArgs
                RaiseEvent DroppingDown(Me, c)
                If Not c.Cancel Then menu.Show(Me, New Point(0, Height))
            End If
        End Sub
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        ''' <summary>Back colour as the designer writes it; an empty colour leaves the control's own.</summary>
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                If value = Color.Empty Then Return
                Try
                    BackColor = value
                Catch ex As ArgumentException
                End Try
            End Set
        End Property
        Private ReadOnly _app As AppearanceHolder
        Public Sub New()
            _app = New AppearanceHolder(Me)
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app.Value
            End Get
            Set(value As Appearance)
                _app.Value = value
            End Set
        End Property
        Public Property HeaderAppearance As New Appearance
        Public Property ContentAreaAppearance As New Appearance
        ''' <summary>
        ''' These are only stored; the box keeps the Windows Forms group box look whatever view
        ''' style, header position or border style is set, while Infragistics draws them.
        ''' </summary>
        Public Property ViewStyle As GroupBoxViewStyle
        Public Property HeaderPosition As GroupBoxHeaderPosition
        Public Property HeaderBorderStyle As UIElementBorderStyle
        Public Property UseMnemonic As Boolean = True
        Public Property TextRenderingMode As TextRenderingMode
        Public Property BorderStyle As GroupBoxBorderStyle
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property Expanded As Boolean = True
        Public Property StyleSetName As String = ""
        Public Property ContentPadding As New Margins
    End Class

    Public Class UltraSplitter
        Inherits Splitter
        Public Property Appearance As New Appearance
        Public Property ButtonAppearance As New Appearance
        Public Property CollapsedAppearance As New Appearance
        Public Property CollapsedButtonAppearance As New Appearance
        Public Property HotTrackingButtonAppearance As New Appearance
        Public Property HotTrackingAppearance As New Appearance
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseHotTracking As DefaultableBoolean
        Public Property CollapseUIType As CollapseUIType
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property RestoreExtent As Integer
        ''' <summary>
        ''' Setting Collapsed only stores it; Infragistics collapses the splitter's neighbouring
        ''' control when it is True.
        ''' </summary>
        Public Property Collapsed As Boolean
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property ButtonExtent As Integer
    End Class

    Public Class UltraSplitterControlUIElement
        Inherits UIElement
        Public ReadOnly Property Splitter As UltraSplitter
            Get
                Return TryCast(Control, UltraSplitter)
            End Get
        End Property
    End Class
    Public Class SplitterButtonUIElement
        Inherits UIElement
    End Class

#Region "Desktop alert"
    Public Enum AnimationScrollDirection
        [Default] = 0 : DownToUp : UpToDown : LeftToRight : RightToLeft
    End Enum
    Public Enum MultipleWindowDisplayStyle
        [Default] = 0 : Ripple : Tiled
    End Enum
    Public Enum DesktopAlertLinkType
        Caption = 0 : Text : Footer : Hyperlink
    End Enum

    Public Class UltraDesktopAlertButton
        Public Property Key As String = ""
        Public Property Appearance As New Appearance
        Public Property ToolTipText As String = ""
    End Class

    ''' <summary>One shown alert window; a pinned one does not close by itself.</summary>
    Public Class UltraDesktopAlertWindowInfo
        Public Property Caption As String
        Public Property Text As String
        Public Property Image As Image
        Public Property Pinned As Boolean
        Public Property Window As Form
    End Class

    Public Class AlertButtonClickedEventArgs
        Inherits EventArgs
        Public Property Button As UltraDesktopAlertButton
        Public Property WindowInfo As UltraDesktopAlertWindowInfo
    End Class
    Public Class DesktopAlertClosedEventArgs
        Inherits EventArgs
        Public Property WindowInfo As UltraDesktopAlertWindowInfo
    End Class
    Public Class DesktopAlertLinkClickedEventArgs
        Inherits EventArgs
        Public Property LinkType As DesktopAlertLinkType
        Public Property WindowInfo As UltraDesktopAlertWindowInfo
    End Class

    ''' <summary>
    ''' Shows each alert as a small top-most window in the screen's lower right corner (later ones
    ''' stacked above), with the buttons of AlertButtons; it closes after AutoCloseDelay ms unless
    ''' pinned.
    ''' </summary>
    Public Class UltraDesktopAlert
        Inherits Component
        Public Event AlertButtonClicked(sender As Object, e As AlertButtonClickedEventArgs)
        Public Event DesktopAlertClosed(sender As Object, e As DesktopAlertClosedEventArgs)
        ''' <summary>
        ''' DesktopAlertLinkClicked is never raised in this stub, and the caption and text are plain
        ''' labels, whereas Infragistics raises it when a caption or text shown as a link is
        ''' clicked.
        ''' </summary>
        Public Event DesktopAlertLinkClicked(sender As Object, e As DesktopAlertLinkClickedEventArgs)
        Public Property ImageSize As New Size(32, 32)
        Public Property CaptionAreaAppearance As New Appearance
        Public Property Appearance As New Appearance
        ''' <summary>
        ''' This setting and the display style below are only stored. Alerts here appear and close
        ''' without animation and stack straight up from the corner, whatever these hold.
        ''' </summary>
        Public Property AnimationScrollDirectionAutoClose As AnimationScrollDirection
        Public Property MultipleWindowDisplayStyle As MultipleWindowDisplayStyle
        Public Property TreatCaptionAsLink As DefaultableBoolean
        Public Property TreatTextAsLink As DefaultableBoolean
        Public Property AutoCloseDelay As Integer = 5000
        Public ReadOnly Property AlertButtons As New List(Of UltraDesktopAlertButton)
        Private ReadOnly _open As New List(Of UltraDesktopAlertWindowInfo)

        Public Function Show(caption As String, text As String, image As Image) As UltraDesktopAlertWindowInfo
            Dim info As New UltraDesktopAlertWindowInfo With {.Caption = caption, .Text = text, .Image = image}
            Dim f As New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .TopMost = True, .ShowInTaskbar = False,
                                    .StartPosition = FormStartPosition.Manual, .Size = New Size(320, 120), .Text = caption}
            Dim pic As New PictureBox With {.Image = image, .SizeMode = PictureBoxSizeMode.Zoom, .Size = ImageSize, .Location = New Point(6, 6)}
            Dim lbl As New Label With {.Text = text, .Location = New Point(ImageSize.Width + 12, 6), .Size = New Size(300 - ImageSize.Width - 12, 60)}
            f.Controls.Add(pic) : f.Controls.Add(lbl)
            Dim x As Integer = 6
            For Each b In AlertButtons
                Dim btn As New Button With {.Size = New Size(24, 24), .Location = New Point(x, 66)}
                btn.Image = TryCast(b.Appearance.Image, Image)
                If btn.Image Is Nothing Then btn.Text = b.Key
                Dim thisButton = b
                AddHandler btn.Click, Sub() RaiseEvent AlertButtonClicked(Me, New AlertButtonClickedEventArgs With {.Button = thisButton, .WindowInfo = info})
                f.Controls.Add(btn)
                x += 28
            Next
            Dim area = Screen.PrimaryScreen.WorkingArea
            f.Location = New Point(area.Right - f.Width - 8, area.Bottom - (f.Height + 8) * (_open.Count + 1))
            info.Window = f
            _open.Add(info)
            AddHandler f.FormClosed, Sub()
                                         _open.Remove(info)
                                         RaiseEvent DesktopAlertClosed(Me, New DesktopAlertClosedEventArgs With {.WindowInfo = info})
                                     End Sub
            Dim t As New Timer With {.Interval = Math.Max(1, AutoCloseDelay)}
            AddHandler t.Tick, Sub()
                                   If info.Pinned Then Return
                                   t.Dispose()
                                   f.Close()
                               End Sub
            f.Show()
            t.Start()
            Return info
        End Function
    End Class
#End Region

End Namespace
