''' <summary>
''' A control implementing Infragistics.Win.Misc.UltrSplitter control that has Explorer Bar design theme.
''' </summary>
''' <remarks></remarks>
Public Class IFormSplitter
    Inherits Infragistics.Win.Misc.UltraSplitter

    ''' <summary>
    ''' UseOsThemes is shadowed only to change its design-time attributes. It is hidden from the
    ''' property grid and is not written by the designer serializer, but code can still read and set
    ''' it. The Layout handler forces it to False on every layout pass anyway.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)>
    Public Overridable Shadows Property UseOsThemes() As Infragistics.Win.DefaultableBoolean
        Get
            Return MyBase.UseOsThemes
        End Get
        Set(ByVal value As Infragistics.Win.DefaultableBoolean)
            MyBase.UseOsThemes = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the designer in the same way as UseOsThemes. Layout also assigns False here, so
    ''' a value set from code lasts only until the next layout pass.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Overridable Shadows Property UseAppStyling() As Infragistics.Win.DefaultableBoolean
        Get
            Return MyBase.UseAppStyling
        End Get
        Set(ByVal value As Infragistics.Win.DefaultableBoolean)
            MyBase.UseAppStyling = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden because Layout rewrites BackColor, BackGradientStyle and BorderColor of this
    ''' Appearance on every pass. Its BorderColor is also the colour the draw filter reads for the
    ''' left and right edge lines, and the mouse enter and leave handlers change it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always), System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Overridable Shadows Property Appearance() As Infragistics.Win.Appearance
        Get
            Return MyBase.Appearance
        End Get
        Set(ByVal value As Infragistics.Win.Appearance)
            MyBase.Appearance = value
        End Set
    End Property

    ''' <summary>
    ''' The button appearances are hidden from the designer, and this class never assigns them, so
    ''' they keep whatever the base control provides.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)>
    Public Overridable Shadows Property ButtonAppearance() As Infragistics.Win.Appearance
        Get
            Return MyBase.ButtonAppearance
        End Get
        Set(ByVal value As Infragistics.Win.Appearance)
            MyBase.ButtonAppearance = value
        End Set
    End Property

    ''' <summary>
    ''' Collapsed-state appearance, hidden like the others; this class never assigns it.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    Public Overridable Shadows Property CollapsedAppearance() As Infragistics.Win.Appearance
        Get
            Return MyBase.CollapsedAppearance
        End Get
        Set(ByVal value As Infragistics.Win.Appearance)
            MyBase.CollapsedAppearance = value
        End Set
    End Property

    ''' <summary>
    ''' Collapsed button appearance, hidden like the others; this class never assigns it.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    Public Overridable Shadows Property CollapsedButtonAppearance() As Infragistics.Win.Appearance
        Get
            Return MyBase.CollapsedButtonAppearance
        End Get
        Set(ByVal value As Infragistics.Win.Appearance)
            MyBase.CollapsedButtonAppearance = value
        End Set
    End Property

    ''' <summary>
    ''' Hot-tracking button appearance, hidden from the designer; this class does not set it, unlike
    ''' HotTrackingAppearance.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    Public Overridable Shadows Property HotTrackingButtonAppearance() As Infragistics.Win.Appearance
        Get
            Return MyBase.HotTrackingButtonAppearance
        End Get
        Set(ByVal value As Infragistics.Win.Appearance)
            MyBase.HotTrackingButtonAppearance = value
        End Set
    End Property

    ''' <summary>
    ''' Layout sets this appearance's back and border colours on every pass, and also turns
    ''' UseHotTracking on so the appearance takes effect. That makes any designer value pointless,
    ''' so the property is hidden.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Overridable Shadows Property HotTrackingAppearance() As Infragistics.Win.Appearance
        Get
            Return MyBase.HotTrackingAppearance
        End Get
        Set(ByVal value As Infragistics.Win.Appearance)
            MyBase.HotTrackingAppearance = value
        End Set
    End Property

    ''' <summary>
    ''' Layout forces this to None. The solid left and right lines painted by
    ''' IFormSplitterDrawFilter take the place of the normal border.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always), System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Overridable Shadows Property BorderStyle() As Infragistics.Win.UIElementBorderStyle
        Get
            Return MyBase.BorderStyle
        End Get
        Set(ByVal value As Infragistics.Win.UIElementBorderStyle)
            MyBase.BorderStyle = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        ' The filter is attached once per instance. Without it the splitter element gets no side
        ' lines, because BorderStyle is set to None.
        Me.DrawFilter = New IFormSplitterDrawFilter() ' filtr must be installed 

    End Sub

    ''' <summary>
    ''' Runs on every layout pass, so the styling is reapplied on each resize or relayout and
    ''' overwrites values set earlier from code. For example, if a layout happens while the pointer
    ''' is over the splitter, the darker colour from MouseEnter goes back to 215,215,215.
    ''' </summary>
    Private Sub IFormSplitter_Layout(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UseAppStyling = Infragistics.Win.DefaultableBoolean.False

        ' These edits change fields of the Appearance object held by the base control rather than
        ' assigning a new Appearance.
        Me.Appearance.BackColor = Color.FromArgb(235, 235, 235)
        Me.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Appearance.BorderColor = Color.FromArgb(215, 215, 215)

        ' Hot tracking must be on for the HotTrackingAppearance colours set below to be used while
        ' the pointer is over the splitter.
        Me.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.HotTrackingAppearance.BackColor = Color.FromArgb(0, 94, 141)
        Me.HotTrackingAppearance.BorderColor = Color.FromArgb(0, 94, 141)

        Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    End Sub

    ''' <summary>
    ''' The draw filter reads Appearance.BorderColor at paint time, so the side lines take this
    ''' darker colour on the next repaint while the pointer is over the control.
    ''' </summary>
    Private Sub IFormSplitter_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.Appearance.BorderColor = Color.FromArgb(0, 74, 121)
    End Sub

    ''' <summary>
    ''' Restores the same resting colour that Layout assigns; if one is changed, change the other
    ''' too, or the colour after a mouse leave will differ from the colour after a layout.
    ''' </summary>
    Private Sub IFormSplitter_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Me.Appearance.BorderColor = Color.FromArgb(215, 215, 215)
    End Sub

End Class

''' <summary>
''' Interface for drawing something in UIElement form drawing phase. This is usefull to draw on the screen different from Infrsgistic Control (buttons, separators, etc.)
''' </summary>
''' <remarks>Necessary to add contruncor with adding 
''' Me.DrawFilter = New IFormSplitterDrawFilter() ' filtr must be installed in the IF parent container (constructor in IFormSplitter)</remarks>
Public Class IFormSplitterDrawFilter
    Implements Infragistics.Win.IUIElementDrawFilter

#Region "IUIEFilter"
    ''' <summary>
    ''' For the splitter control element in the AfterDrawElement phase, it draws solid lines on the
    ''' left and right sides over what the base already drew, using the splitter's current
    ''' Appearance.BorderColor inside RectInsideBorders, then returns False. For every other element
    ''' and phase it returns True, which reports the phase as handled. For the BeforeDrawBorders
    ''' phase requested in GetPhasesToFilter, that means the default borders of those elements are
    ''' not drawn.
    ''' </summary>
    Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
        Dim sp As Infragistics.Win.Misc.UltraSplitterControlUIElement
        ' sp is filled only when the element is the splitter control element; on every other path
        ' it stays Nothing and is not read.
        sp = Nothing

        If drawPhase = Infragistics.Win.DrawPhase.AfterDrawElement Then
            If (TypeOf (drawParams.Element) Is Infragistics.Win.Misc.UltraSplitterControlUIElement) Then

                sp = CType(drawParams.Element, Infragistics.Win.Misc.UltraSplitterControlUIElement)

                ' The two Border3DSide flags are combined with Or so a single call draws both
                ' vertical edges. The top and bottom edges are left without a line.
                drawParams.DrawBorders(Infragistics.Win.UIElementBorderStyle.Solid, Border3DSide.Left Or Border3DSide.Right, sp.Splitter.Appearance.BorderColor, sp.RectInsideBorders, sp.RectInsideBorders)

                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Chooses, per element, which phase reaches DrawElement: AfterDrawElement for the splitter
    ''' control element, and BeforeDrawBorders for any other element the filter is asked about.
    ''' </summary>
    Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter

        If (TypeOf (drawParams.Element) Is Infragistics.Win.Misc.UltraSplitterControlUIElement) Then
            Return Infragistics.Win.DrawPhase.AfterDrawElement
        Else
            Return Infragistics.Win.DrawPhase.BeforeDrawBorders
        End If

    End Function

#End Region

End Class
