' Draws a narrow vertical scroll bar from nested panels: an up button and a down button docked at
' the ends, a track filling the space between them, and a draggable thumb inside the track. The
' thumb's height is the share of the track given by LargeChange over Maximum. The reported value
' comes from the thumb's top position through ValuePerPixel. Dragging, the buttons and the Value
' setter all move the thumb first, then call OnValueChanged to read the value back from its
' position. LastEventValue holds that value and suppresses repeated ValueChanged events, and a
' resize recomputes the thumb size before re-placing the thumb from LastEventValue.
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing

Public Class IMDITabsScrollBar : Inherits Panel

#Region "Declarations"

    Private WithEvents Track As New Panel
    Private WithEvents Thumb As New IMDITabsScrollBarThumb
    Private WithEvents ButtonScrollUp As New Panel
    Private WithEvents ButtonScrollDown As New Panel
    Private WithEvents AutoScrollTimer As New Timer

    Private cursorX As Integer
    ''' <summary>
    ''' Vertical offset of the press point inside the thumb, kept so a drag moves the thumb by the
    ''' cursor's travel instead of jumping its top to the cursor.
    ''' </summary>
    Private CursorY As Integer
    Private Dragging As Boolean

    Public Event ValueChanged(ByVal Value As Integer)

    ''' <summary>
    ''' Last value reported through ValueChanged; Value returns it, and it starts at 0 to match the
    ''' thumb's initial top of 0.
    ''' </summary>
    Private LastEventValue As Integer = 0

    Private iLargeChange As Integer = 10
    Private iSmallChange As Integer = 3

    Private iMinimum As Integer = 0
    Private iMaximum As Integer = 100

#End Region

#Region "Constructor"

    Public Sub New()

        ButtonScrollUp.Height = 14
        ButtonScrollUp.Dock = DockStyle.Top
        ButtonScrollUp.BackColor = Color.Gray
        ButtonScrollUp.BackgroundImage = My.Resources.sroller_top_arrow
        ButtonScrollUp.BackgroundImageLayout = ImageLayout.Center
        Me.Controls.Add(ButtonScrollUp)

        ButtonScrollDown.Height = 14
        ButtonScrollDown.Dock = DockStyle.Bottom
        ButtonScrollDown.BackColor = Color.Gray
        ButtonScrollDown.BackgroundImage = My.Resources.sroller_bottom_arrow
        ButtonScrollDown.BackgroundImageLayout = ImageLayout.Center
        Me.Controls.Add(ButtonScrollDown)

        Track.Dock = DockStyle.Fill
        Track.BackColor = Color.FromArgb(144, 144, 144)
        Me.Controls.Add(Track)
        ' Bringing the fill-docked track to the front of the z-order makes it docked last, so it
        ' takes only the space left between the two buttons.
        Track.BringToFront()

        Thumb.Height = 50
        Thumb.BackColor = Color.DimGray
        Track.Controls.Add(Thumb)

        Me.DoubleBuffered = True

    End Sub

#End Region

#Region "Paint and Resize"

    Private Sub IMDITabsSrollBar_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles MyClass.Layout
        ' The width is reset to 15 on every layout pass, and a padding of 1 keeps the docked
        ' children off the outer pixel ring where the Paint handler draws the border.
        Me.Width = 15
        Me.BorderStyle = BorderStyle.None
        Me.Padding = New System.Windows.Forms.Padding(1)
    End Sub

    Private Sub RefreshThumbSize()
        Thumb.Left = 0
        Thumb.Width = Track.Width
        ' With Maximum 100, LargeChange 10 and a 200-pixel track, ThumbRelation is 10 and the
        ' thumb becomes 20 pixels tall.
        Dim ThumbRelation As Double = (100 / Maximum) * (LargeChange)
        Thumb.Height = (Track.Height * (ThumbRelation / 100))
    End Sub

#End Region

#Region "Thumb Drag"

    Private Sub Control_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Thumb.MouseDown
        Dragging = True
        cursorX = e.X
        CursorY = e.Y
    End Sub

    Private Sub Control_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Thumb.MouseUp
        Dragging = False
    End Sub

    Private ReadOnly Property ValuePerPixel As Double
        Get
            ' The thumb top can travel over Track.Height minus Thumb.Height pixels, and that span
            ' maps to values 0 through Maximum minus LargeChange; in the example above, 90 / 180
            ' gives 0.5 per pixel.
            Dim TrackScrollHeigth As Integer = Track.Height - Thumb.Height
            Dim ValueTrack As Integer = Maximum - LargeChange
            Return (ValueTrack / TrackScrollHeigth)
        End Get
    End Property

    Private Sub OnValueChanged()

        Dim ThumbValue As Integer = 0

        ' Both ends are mapped exactly so rounding never keeps the value short of 0 or of Maximum
        ' minus LargeChange; in between, a top of 60 at 0.5 per pixel gives 30.
        If Thumb.Top = 0 Then
            ThumbValue = 0
        ElseIf Thumb.Top = (Track.Height - Thumb.Height) Then
            ThumbValue = Maximum - LargeChange
        Else
            ThumbValue = Thumb.Top * ValuePerPixel
        End If

        ' ValueChanged fires only when the value read back from the thumb differs from the last
        ' one reported, so moves that land on the same value raise nothing.
        If LastEventValue <> ThumbValue Then
            LastEventValue = ThumbValue
            RaiseEvent ValueChanged(ThumbValue)
        End If

    End Sub

    Private Sub Control_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Thumb.MouseMove
        If Dragging Then
            Dim c As Control = DirectCast(sender, Control)
            ' The new top is the old top plus the cursor's travel since the press, clamped so the
            ' thumb stays inside the track.
            If c.Top + e.Y - CursorY < 0 Then
                c.Top = 0
            ElseIf c.Top + e.Y - CursorY > Track.Height - Thumb.Height Then
                c.Top = Track.Height - Thumb.Height
            Else
                c.Top = c.Top + e.Y - CursorY
            End If

            OnValueChanged()

        End If
    End Sub

    Public Property Value() As Integer
        Get
            Return LastEventValue
        End Get
        Set(ByVal value As Integer)

            ' The requested value becomes a thumb top, is clamped to the track, and is then read
            ' back through OnValueChanged, so Value ends up as the value of that pixel position;
            ' at 2 per pixel, 31 gives top 16 and is read back as 32.
            Dim TopPositionFromValue As Integer = value / ValuePerPixel
            ' A step smaller than one pixel still moves the thumb by one pixel.
            If TopPositionFromValue = Thumb.Top AndAlso value <> LastEventValue Then TopPositionFromValue += Math.Sign(value - LastEventValue)

            If TopPositionFromValue <= 0 Then
                Thumb.Top = 0
            ElseIf TopPositionFromValue >= (Track.Height - Thumb.Height) Then
                Thumb.Top = Track.Height - Thumb.Height
            Else
                Thumb.Top = TopPositionFromValue
            End If

            OnValueChanged()

        End Set
    End Property

#End Region

#Region "Paint/Resize Handlers"

    Private Sub IMDITabsSrollBar_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyClass.Paint
        Using BorderPen As New Pen(Color.FromArgb(120, 120, 120))
            e.Graphics.DrawRectangle(BorderPen, New Rectangle(0, 0, Me.Width - 1, Me.Height - 1))
        End Using
    End Sub

    Private Sub IMDITabsSrollBar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.Resize
        Me.RefreshThumbSize()
        ' The thumb is re-placed only when there is a positive scroll span, so ValuePerPixel never
        ' divides by a zero or negative span; otherwise the thumb sits at the top.
        If Track.Height > Thumb.Height AndAlso Maximum > LargeChange Then
            Me.Value = LastEventValue
        Else
            Thumb.Top = 0
        End If
        Me.Invalidate(True)
    End Sub

#End Region

#Region "Change Properties"

    ''' <summary>
    ''' Setting any of these properties only resizes the thumb; its position is re-derived from the
    ''' current value on the next Resize.
    ''' </summary>
    Public Property LargeChange() As Integer
        Get
            Return iLargeChange
        End Get
        Set(ByVal value As Integer)
            iLargeChange = value
            RefreshThumbSize()
        End Set
    End Property

    Public Property SmallChange() As Integer
        Get
            Return iSmallChange
        End Get
        Set(ByVal value As Integer)
            iSmallChange = value
            RefreshThumbSize()
        End Set
    End Property

    Public Property Minimum() As Integer
        Get
            Return iMinimum
        End Get
        Set(ByVal value As Integer)
            iMinimum = value
            RefreshThumbSize()
        End Set
    End Property

    Public Property Maximum() As Integer
        Get
            Return iMaximum
        End Get
        Set(ByVal value As Integer)
            iMaximum = value
            RefreshThumbSize()
        End Set
    End Property

#End Region

#Region "Scroll Buttons"

    ''' <summary>
    ''' Each press steps once by SmallChange, and the Value setter clamps the result to the track
    ''' and may round it to a pixel position.
    ''' </summary>
    Private Sub ButtonScrollUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonScrollUp.MouseDown
        Me.Value = Me.Value - SmallChange
    End Sub

    Private Sub ButtonScrollDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonScrollDown.MouseDown
        Me.Value = Me.Value + SmallChange
    End Sub

    Private Sub ButtonScrollDown_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ButtonScrollDown.Scroll
        ' The step follows the direction of the scroll, and an event whose old and new values are
        ' equal changes nothing.
        If e.NewValue > e.OldValue Then
            Me.Value = Me.Value + SmallChange
        ElseIf e.NewValue < e.OldValue Then
            Me.Value = Me.Value - SmallChange
        End If
    End Sub

#End Region

End Class
