' ITab is a tab control with a fixed look and a numeric badge on each tab. The constructor
' installs TabDrawFilter, and the Layout handler sets fonts, colours, margins and spacing again on
' every layout pass. Many base properties are shadowed and hidden from the property grid, and
' several setters ignore the value and write a fixed one, so the look cannot be changed from
' outside. The TabIndicator indexer keeps badge counts in iTabIndicators and swaps the tab image.
' TabDrawFilter reads that same list directly while painting, to draw the count, the tab borders
' and the orange bar on the selected tab.
Imports System.ComponentModel
Imports System.Drawing.Text
Imports Infragistics.Win
Imports Appearance = Infragistics.Win.Appearance
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTabs
Imports System.Windows.Forms

Public Class ITab
    Inherits ITabControl

    ''' <summary>
    ''' Only the draw filter is set here; all styling happens in ITab_Layout, which runs each time
    ''' the control lays itself out.
    ''' </summary>
    Public Sub New()
        DrawFilter = New TabDrawFilter()
    End Sub

    ''' <summary>
    ''' Badge counts keyed by tab key. The indexer writes them, and TabDrawFilter reads them
    ''' directly, since a nested class can reach this private field. Entries are never removed;
    ''' setting a count to zero keeps the key with the value 0.
    ''' </summary>
    Private iTabIndicators As New SortedList(Of String, Integer)
    Default Public Property TabIndicator(ByVal Tab As String) As Integer
        Get
            ' In design mode the getter always reads 0 and the setter does nothing, so the
            ' designer never shows or stores badges.
            If Me.DesignMode Then
                Return 0
            End If
            If iTabIndicators.ContainsKey(Tab) Then
                Return iTabIndicators(Tab)
            End If
            Return 0
        End Get
        Set(ByVal value As Integer)
            If Me.DesignMode Then
                Exit Property
            End If
            ' Tabs.Exists looks the tab up by key. If no tab matches, nothing is stored and a
            ' message box names the missing key.
            If Me.Tabs.Exists(Tab) Then
                If iTabIndicators.ContainsKey(Tab) Then
                    iTabIndicators(Tab) = value
                Else
                    iTabIndicators.Add(Tab, value)
                End If
                ' A count above zero shows the numb resource as the tab image, and the filter
                ' draws the number near the right edge. For example, TabIndicator("orders") = 3
                ' stores 3, sets the image and repaints. Setting 0 or a negative count clears the
                ' image, and the filter then draws nothing.
                If iTabIndicators.ContainsKey(Tab) Then
                    If iTabIndicators(Tab) > 0 Then
                        Me.Tabs.Item(Tab).Appearance.Image = My.Resources.numb
                    Else
                        Me.Tabs.Item(Tab).Appearance.Image = Nothing
                    End If
                Else
                    Me.Tabs.Item(Tab).Appearance.Image = Nothing
                End If
                ' This forces a repaint so TabDrawFilter draws the new count at once.
                Me.Invalidate()
            Else
                MsgBox("Tab " & Tab & " not found.")
            End If
        End Set
    End Property

    Private Sub ITab_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Each layout pass writes these values again, so any change made in code or in the
        ' designer is overwritten the next time the control lays out.
        Appearance.FontData.Name = "Calibri"
        Appearance.FontData.SizeInPoints = 9
        Me.TextRenderingMode = TextRenderingMode.GDIPlus

        Me.TabPadding = New Size(10, 8)
        ' This goes through the shadowing Style property below, which always writes the same
        ' numeric style whatever it is given.
        Me.Style = CType(5, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.InterTabSpacing = 0
        Me.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowAutoSize
        Me.Appearance.BackColor = Color.WhiteSmoke

        Me.SelectedTabAppearance.FontData.Bold = DefaultableBoolean.False
        Me.SelectedTabAppearance.BackColor = Color.Gainsboro

        ' TabPageMargins is read-only here, so the margins are changed by setting the fields of
        ' the base object rather than by replacing it.
        Me.TabPageMargins.Left = 0
        Me.TabPageMargins.Top = 1
        Me.TabPageMargins.Bottom = 0
        Me.TabPageMargins.Right = 0

        Me.TabHeaderAreaAppearance.BackColor = Color.WhiteSmoke

        ' All border colours match the WhiteSmoke background, and hot-track and selected borders
        ' are transparent, so the built-in borders disappear. The only visible lines are those
        ' TabDrawFilter draws.
        Me.Appearance.BorderColor = Color.WhiteSmoke
        Me.Appearance.BorderColor2 = Color.WhiteSmoke
        Me.Appearance.BorderColor3DBase = Color.WhiteSmoke
        Me.HotTrackAppearance.BorderColor = Color.Transparent
        Me.HotTrackAppearance.BorderColor2 = Color.Transparent
        Me.HotTrackAppearance.BorderColor3DBase = Color.Transparent

        Me.SelectedTabAppearance.BorderColor = Color.Transparent
        Me.SelectedTabAppearance.BorderColor2 = Color.Transparent
        Me.SelectedTabAppearance.BorderColor3DBase = Color.Transparent

        Me.ActiveTabAppearance.BorderColor = Color.WhiteSmoke
        Me.ActiveTabAppearance.BorderColor2 = Color.WhiteSmoke
        Me.ActiveTabAppearance.BorderColor3DBase = Color.WhiteSmoke

        Me.TabButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.Appearance.Image = Nothing
        ' The tab image sits at the right, in a 38x16 box. This is the same area where the filter
        ' draws the badge number, starting 37 pixels in from the tab's right edge.
        Me.ImageSize = New Size(38, 16)
        Me.Appearance.ImageHAlign = HAlign.Right

    End Sub

    ''' <summary>
    ''' Browsable(False) hides each of these shadowed properties from the property grid, while
    ''' EditorBrowsable(Always) keeps them visible to code completion.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows ReadOnly Property TabPageMargins() As Margins
        Get
            Return MyBase.TabPageMargins
        End Get
    End Property

    ''' <summary>
    ''' The getter always reports style 5, and the setter ignores value and writes 5 to the base, so
    ''' callers cannot change the tab style.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Overloads Property Style() As Infragistics.Win.UltraWinTabControl.UltraTabControlStyle
        Get
            Return CType(5, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        End Get
        Set(ByVal value As Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
            MyBase.Style = CType(5, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        End Set
    End Property

    ''' <summary>
    ''' The same pattern as Style: the button style is pinned to 4 both when read and when written.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Overloads Property TabButtonStyle() As Infragistics.Win.UIElementButtonStyle
        Get
            Return CType(4, Infragistics.Win.UIElementButtonStyle)
        End Get
        Set(ByVal value As Infragistics.Win.UIElementButtonStyle)
            MyBase.TabButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        End Set
    End Property

    ''' <summary>
    ''' These appearance properties just pass through to the base, but ITab_Layout writes its
    ''' colours over them again on the next layout.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property Appearance() As Appearance
        Get
            Return MyBase.Appearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.Appearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property SelectedTabAppearance() As Appearance
        Get
            Return MyBase.SelectedTabAppearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.SelectedTabAppearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property ActiveTabAppearance() As Appearance
        Get
            Return MyBase.ActiveTabAppearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.ActiveTabAppearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property ScrollTrackAppearance() As Appearance
        Get
            Return MyBase.ScrollTrackAppearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.ScrollTrackAppearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property ClientAreaAppearance() As Appearance
        Get
            Return MyBase.ClientAreaAppearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.ClientAreaAppearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property CloseButtonAppearance() As Appearance
        Get
            Return MyBase.CloseButtonAppearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.CloseButtonAppearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property HotTrackAppearance() As Appearance
        Get
            Return MyBase.HotTrackAppearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.HotTrackAppearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property HotTrackCloseButtonAppearance() As Appearance
        Get
            Return MyBase.HotTrackCloseButtonAppearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.HotTrackCloseButtonAppearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property PressedCloseButtonAppearance() As Appearance
        Get
            Return MyBase.PressedCloseButtonAppearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.PressedCloseButtonAppearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property TabHeaderAreaAppearance() As Appearance
        Get
            Return MyBase.TabHeaderAreaAppearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.TabHeaderAreaAppearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property TabListButtonAppearance() As Appearance
        Get
            Return MyBase.TabListButtonAppearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.TabListButtonAppearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property ScrollButtonAppearance() As Appearance
        Get
            Return MyBase.ScrollButtonAppearance
        End Get
        Set(ByVal value As Appearance)
            MyBase.ScrollButtonAppearance = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property TabPadding() As Size
        Get
            Return MyBase.TabPadding
        End Get
        Set(ByVal value As Size)
            MyBase.TabPadding = value
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property TabSize() As Size
        Get
            Return MyBase.TabSize
        End Get
        Set(ByVal value As Size)
            MyBase.TabSize = value
        End Set
    End Property

    ''' <summary>
    ''' The getter reads False and the setter always turns app styling off in the base, whatever
    ''' value is given.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property UseAppStyling() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            MyBase.UseAppStyling = False
        End Set
    End Property

    ''' <summary>
    ''' The getter always reads False, and the setter writes DefaultableBoolean.Default to the base,
    ''' whatever value is given.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property UseMnemonics() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            MyBase.UseMnemonics = DefaultableBoolean.Default
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property UseOsThemes() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            MyBase.UseOsThemes = DefaultableBoolean.Default
        End Set
    End Property

    ''' <summary>
    ''' The view style is pinned to Office2003 both when read and when written.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property ViewStyle() As Infragistics.Win.UltraWinTabControl.ViewStyle
        Get
            Return Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        End Get
        Set(ByVal value As Infragistics.Win.UltraWinTabControl.ViewStyle)
            MyBase.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        End Set
    End Property

    ''' <summary>
    ''' Tab spacing and row spacing read as 0, and their setters always write 0, whatever value is
    ''' given.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property InterTabSpacing() As DefaultableInteger
        Get
            Return 0
        End Get
        Set(ByVal value As DefaultableInteger)
            MyBase.InterTabSpacing = 0
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Always)> _
    Public Shadows Property InterRowSpacing() As DefaultableInteger
        Get
            Return 0
        End Get
        Set(ByVal value As DefaultableInteger)
            MyBase.InterRowSpacing = 0
        End Set
    End Property

    ''' <summary>
    ''' The draw filter hooks three drawing phases. It draws borders and the selection bar before
    ''' each tab button, switches text rendering before the caption image, and draws the badge count
    ''' after the caption text.
    ''' </summary>
    Public Class TabDrawFilter
        Implements Infragistics.Win.IUIElementDrawFilter
        Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter
            ' Tab buttons are filtered both before and after drawing, which are separate flag
            ' values combined by addition. However, DrawElement only handles BeforeDrawElement.
            If TypeOf drawParams.Element Is TabItemButtonUIElement Then
                Return DrawPhase.AfterDrawElement + DrawPhase.BeforeDrawElement
            End If

            If TypeOf drawParams.Element Is ImageAndTextUIElementEx Then
                Return DrawPhase.BeforeDrawImage
            End If

            If TypeOf drawParams.Element Is ImageAndTextUIElement.ImageAndTextDependentTextUIElement Then
                Return DrawPhase.AfterDrawImageAndText
            End If

            ' Nothing converts to the zero DrawPhase, so no phase is filtered for any other
            ' element.
            Return Nothing
        End Function

        Public Function DrawElement(ByVal drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement
            ' An exception anywhere in the custom drawing is caught and dropped, and the method
            ' still returns False, so the control's own painting goes ahead.
            Try
                If drawPhase = DrawPhase.BeforeDrawElement Then
                    If TypeOf drawParams.Element Is Infragistics.Win.UltraWinTabs.TabItemButtonUIElement Then
                        Dim TabItem As Infragistics.Win.UltraWinTabs.TabItemButtonUIElement = CType(drawParams.Element, Infragistics.Win.UltraWinTabs.TabItemButtonUIElement)
                        Dim tabItemControl As Infragistics.Win.UltraWinTabControl.UltraTabControl = CType(TabItem.Control, Infragistics.Win.UltraWinTabControl.UltraTabControl)
                        Dim tabControlBase As Infragistics.Win.UltraWinTabControl.UltraTabControlBase = tabItemControl
                        ' The UltraTab is found by the tab item's index, which gives the filter
                        ' the tab's selection state and key.
                        Dim tab As Infragistics.Win.UltraWinTabControl.UltraTab = tabControlBase.Tabs(TabItem.TabItem.Index)
                        If tab IsNot Nothing Then
                            ' The selected tab gets a grey right border, and also a left border
                            ' unless it is the first tab. A 3-pixel OrangeRed line then runs along
                            ' its top edge, from Rect.X to Rect.X + Width.
                            If tab.Selected Then
                                drawParams.DrawBorders(UIElementBorderStyle.Solid, Border3DSide.Right, Color.FromArgb(210, 210, 210), drawParams.Element.Rect, drawParams.Element.ClipRect)
                                Dim tabRect As Drawing.Rectangle = drawParams.Element.Rect
                                If tab.Index > 0 Then
                                    drawParams.DrawBorders(UIElementBorderStyle.Solid, Border3DSide.Left, Color.FromArgb(210, 210, 210), tabRect, tabRect)
                                End If
                                Using Pen As New Drawing.Pen(System.Drawing.Brushes.OrangeRed, 3)
                                    drawParams.Graphics.DrawLine(Pen, drawParams.Element.Rect.X, drawParams.Element.Rect.Y, _
                                           drawParams.Element.Rect.X + drawParams.Element.Rect.Width, _
                                           drawParams.Element.Rect.Y)
                                End Using
                            Else
                                ' Unselected tabs are only decorated while some tab is selected.
                                ' The tab just left of the selected one gets only a WhiteSmoke
                                ' left edge, because the selected tab draws the divider between
                                ' them. For example, if tab 2 is selected, tab 1 gets the
                                ' WhiteSmoke edge, and tab 0 gets a light grey right divider plus
                                ' the WhiteSmoke left edge.
                                If tabControlBase.SelectedTab IsNot Nothing Then
                                    If tab.Index = tabControlBase.SelectedTab.Index - 1 Then
                                        drawParams.DrawBorders(UIElementBorderStyle.Solid, Border3DSide.Left, Color.WhiteSmoke, drawParams.Element.Rect, drawParams.Element.ClipRect)
                                    Else
                                        drawParams.DrawBorders(UIElementBorderStyle.Solid, Border3DSide.Right, Color.FromArgb(230, 230, 230), drawParams.Element.Rect, drawParams.Element.ClipRect)
                                        drawParams.DrawBorders(UIElementBorderStyle.Solid, Border3DSide.Left, Color.WhiteSmoke, drawParams.Element.Rect, drawParams.Element.ClipRect)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                ' This switches the Graphics to single-bit grid-fit text just before the caption
                ' image and text are drawn.
                If drawPhase = DrawPhase.BeforeDrawImage And TypeOf drawParams.Element Is ImageAndTextUIElementEx Then
                    drawParams.Graphics.TextRenderingHint = TextRenderingHint.SingleBitPerPixelGridFit
                End If

                If drawPhase = DrawPhase.AfterDrawImageAndText Then
                    If TypeOf drawParams.Element Is ImageAndTextUIElement.ImageAndTextDependentTextUIElement Then
                        ' The caption text element sits inside a tab button, so GetAncestor finds
                        ' that button to reach the tab and its control.
                        Dim TabItem As Infragistics.Win.UltraWinTabs.TabItemButtonUIElement = CType(drawParams.Element.GetAncestor(GetType(Infragistics.Win.UltraWinTabs.TabItemButtonUIElement)), Infragistics.Win.UltraWinTabs.TabItemButtonUIElement)
                        Dim tabItemControl As Infragistics.Win.UltraWinTabControl.UltraTabControl = CType(TabItem.Control, Infragistics.Win.UltraWinTabControl.UltraTabControl)
                        Dim tabControlBase As Infragistics.Win.UltraWinTabControl.UltraTabControlBase = tabItemControl
                        Dim tab As Infragistics.Win.UltraWinTabControl.UltraTab = tabControlBase.Tabs(TabItem.TabItem.Index)

                        Dim indicate As Integer = 0
                        ' The control is cast to ITab to read the badge counts. With any other
                        ' control the cast throws, the exception is caught above, and no badge is
                        ' drawn.
                        If CType(tabItemControl, ITab).iTabIndicators.ContainsKey(tab.Key) Then
                            indicate = CType(tabItemControl, ITab).iTabIndicators(tab.Key)
                        End If
                        If indicate > 0 Then
                            ' The badge box starts 37 pixels left of the tab's right edge and is
                            ' 26 pixels wide. For a tab at X=100 with width 120, it covers X 183
                            ' to 209 and is centred across the tab's full height plus 2.
                            Dim tabLoc As New Drawing.Point(TabItem.Rect.X + TabItem.Rect.Width - 37, 0)
                            Using strDrawFormat As New StringFormat
                                strDrawFormat.Alignment = StringAlignment.Center
                                strDrawFormat.LineAlignment = StringAlignment.Center
                                strDrawFormat.Trimming = StringTrimming.None

                                Dim rect As New RectangleF(tabLoc, New SizeF(26, TabItem.Rect.Height + 2))
                                ' GetFont creates a new Font on each call, so the caller must
                                ' dispose it, as this Using block does.
                                Using badgeFont As Font = GetFont(), badgeBrush As New SolidBrush(Color.Black)
                                    drawParams.Graphics.DrawString(CStr(indicate), badgeFont, badgeBrush, rect, strDrawFormat)
                                End Using
                            End Using
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try
            ' Returning False tells the control to go on with its normal drawing, so the filter
            ' only adds to what is drawn and never replaces it.
            Return False
        End Function

        Private Function GetFlags() As TextFormatFlags
            Dim flags As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
            Return flags
        End Function
        Private Function GetFont() As System.Drawing.Font
            ' This is the same Calibri 9-point face that ITab_Layout sets on the control, so the
            ' badge digits match the tab captions.
            Dim font As Font = New System.Drawing.Font("Calibri", 9, FontStyle.Regular, GraphicsUnit.Point)
            Return font
        End Function
    End Class

End Class
