' Draws and handles one self-painted tab that stands for an MDI child form, whose caption it shows
' and whose Close it calls. State (active or inactive) and two hover flags, one for the whole tab
' and one for the close-button area, are set by mouse events and by SetActive/SetInactive; each
' change calls Invalidate so the Paint handler redraws. Paint picks one of three looks, and each
' look draws background caps and texture, caption text and a cross image. A mouse press inside the
' base area brings the form to front. A click whose press landed in the close area closes the
' form.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text


Public Class IMDITabsSubControlerItem
    Inherits Panel

    ''' <summary>
    ''' The child form this tab represents; Text and the paint code read its caption each time, and
    ''' Disposed sets it back to Nothing.
    ''' </summary>
    Public WithEvents Form As IForm

    ''' <summary>
    ''' A tab for one child form; a form that is no IForm throws.
    ''' </summary>
    Public Sub New(ByVal f As Form)
        Form = CType(f, IForm)
        ' All drawing happens in the Paint handler with no separate background erase, and it is
        ' double-buffered to avoid flicker.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub
    Enum ScrollVisibility
        FullVisible
        PartialVisible
        Invisible
    End Enum
    ''' <summary>
    ''' A plain auto-property; the painting and mouse handling in this class do not depend on it.
    ''' </summary>
    Property ScrollState As ScrollVisibility

    Public ReadOnly Property Text As String
        Get
            Return Form.Text
        End Get
    End Property
#Region "STATES"
    ''' <summary>
    ''' The values start at 1, so a new item's State is 0. Paint then matches no case and draws
    ''' nothing until SetActive or SetInactive is called.
    ''' </summary>
    Private Enum ItemState
        inactive = 1
        active = 2
    End Enum
    Private State As ItemState
    ''' <summary>
    ''' Only the active value returns True; any other state falls off the end and returns the
    ''' default False.
    ''' </summary>
    Private ReadOnly Property IsActive As Boolean
        Get
            Select Case State
                Case ItemState.active
                    Return True
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Both hover flags are cleared so a state change never carries an old highlight into the next
    ''' paint.
    ''' </summary>
    Public Sub SetActive()
        State = ItemState.active
        iIsHoveredBase = False
        iIsHoveredClose = False
        Me.Invalidate()
    End Sub
    Public Sub SetInactive()
        State = ItemState.inactive
        iIsHoveredBase = False
        iIsHoveredClose = False
        Me.Invalidate()
    End Sub

    Private iIsHoveredBase As Boolean
    Private ReadOnly Property IsHoveredBase As Boolean
        Get
            Return iIsHoveredBase
        End Get
    End Property
    Private iIsHoveredClose As Boolean
    Private ReadOnly Property IsHoveredClose As Boolean
        Get
            Return iIsHoveredClose
        End Get
    End Property
    ''' <summary>
    ''' The flag is only set and repainted when it changes, which avoids redundant invalidations.
    ''' </summary>
    Private Sub IMDITabsControlerItem_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        If Not IsHoveredBase Then
            iIsHoveredBase = True
            Me.Invalidate()
        End If
    End Sub
    Private Sub IMDITabsControlerItem_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        ' Hover flags are only cleared on leave while inactive. An active tab may keep them set,
        ' but Paint ignores them in that state, and SetInactive clears them.
        If State = ItemState.inactive AndAlso (IsHoveredBase Or IsHoveredClose) Then
            iIsHoveredBase = False
            iIsHoveredClose = False
            Me.Invalidate()
        End If
    End Sub
    Private Sub IMDITabsSubControlerItem_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        ' MouseHover fires after the pointer rests, so the cross highlight is updated on rest
        ' rather than on every move. MousePosition is in screen coordinates, hence PointToClient.
        If Me.RegionCloseButton.Contains(Me.PointToClient(MousePosition)) Then
            If Not IsHoveredClose Then
                iIsHoveredClose = True
                Me.Invalidate()
            End If
        Else
            If IsHoveredClose Then
                iIsHoveredClose = False
                Me.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Click gets no coordinates, so the press location is kept here for me_Click to test against
    ''' the regions.
    ''' </summary>
    Private LastMousePos As Point = Nothing
    Private Sub me_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        LastMousePos = e.Location
        If Me.RegionBase.Contains(e.Location) Then
            If (Not Form Is Nothing) Then
                Form.BringToFront()
            End If
        ElseIf Me.RegionCloseButton.Contains(e.Location) Then
        End If
    End Sub
    Private Sub me_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        If Me.RegionBase.Contains(LastMousePos) Then
        ElseIf Me.RegionCloseButton.Contains(LastMousePos)
            ' The form closes only when the press that led to this click was inside the close
            ' area.
            Form.Close()

        End If
    End Sub
#End Region

#Region "PAINTING"
    Private Sub IMDITabsControlerItem_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' An active tab always uses the active look whatever the hover flags say. An inactive tab
        ' switches to the hover look if either flag is set.
        Select Case State
            Case ItemState.active
                PaintActive(e)
            Case ItemState.inactive
                If Not IsHoveredBase And Not IsHoveredClose Then
                    PaintInactive(e)
                Else
                    PaintHover(e)
                End If
        End Select
    End Sub

    Private Sub PaintActive(ByVal pe As System.Windows.Forms.PaintEventArgs)
        ' Each My.Resources access creates a new image, so PaintBackground can dispose the three
        ' images after drawing.
        PaintBackground(pe, My.Resources.S_zalozka_gray_background, My.Resources.S_zalozka_gray_left, My.Resources.S_zalozka_gray_right)
        PaintText(pe, Color.Black)
        PaintCloseButton(pe, True)
    End Sub
    Private Sub PaintInactive(ByVal pe As System.Windows.Forms.PaintEventArgs)
        PaintBackground(pe, My.Resources.S_zalozka_background, My.Resources.S_zalozka_left, My.Resources.S_zalozka_right)
        Dim border As New Pen(Color.FromArgb(150, 40, 20), 1)
        PaintText(pe, Color.White)
        PaintCloseButton(pe, False)
        border.Dispose()
    End Sub
    Private Sub PaintHover(ByVal pe As System.Windows.Forms.PaintEventArgs)
        PaintBackground(pe, My.Resources.S_zalozka_hover_background, My.Resources.S_zalozka_hover_left, My.Resources.S_zalozka_hover_right)
        PaintText(pe, Color.White)
        ' In the hover look the cross is highlighted only when the pointer rests over the close
        ' area.
        PaintCloseButton(pe, IsHoveredClose)
    End Sub
    ''' <summary>Draws the two caps and the texture between them, then disposes the three images.</summary>
    Private Sub PaintBackground(ByVal pe As System.Windows.Forms.PaintEventArgs, ByVal bg As Image, ByVal capLeft As Image, ByVal capRight As Image)
        Using tb As New TextureBrush(bg)
            ' Caps are fixed at 3x33 px and the texture fills between them. For Width 150 and
            ' Padding.Right 0, the left cap covers 0..3, the fill 3..147 and the right cap
            ' 147..150.
            pe.Graphics.DrawImage(capLeft, 0, 0, 3, 33)
            pe.Graphics.DrawImage(capRight, Me.Width - 3 - Me.Padding.Right, 0, 3, 33)
            pe.Graphics.FillRectangle(tb, New Rectangle(New Point(3, 0), New Size(Me.Width - 6 - Me.Padding.Right, Me.Height)))
        End Using
        ' Disposing the images here means callers must pass freshly created images, never shared
        ' ones.
        bg.Dispose()
        capLeft.Dispose()
        capRight.Dispose()
    End Sub
    Private Sub PaintText(ByVal pe As System.Windows.Forms.PaintEventArgs, ByVal Color As System.Drawing.Color)
        pe.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        pe.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        pe.Graphics.CompositingQuality = CompositingQuality.HighQuality
        Dim f As Drawing.Rectangle = RegionBase
        Dim fnt As Drawing.Font = GetFont()
        ' The rectangle starts 10 px right of RegionBase but keeps its width, so centered text
        ' sits 10 px right of the base center and may run 10 px into the close area; WordEllipsis
        ' trims long captions.
        TextRenderer.DrawText(pe.Graphics, Form.Text, fnt, New Drawing.Rectangle(f.X + 10, Me.RegionBase.Y, Me.RegionBase.Width, Me.RegionBase.Height), Color, GetFlags)
        ' GetFont returns a new Font on every paint, so it is disposed here.
        fnt.Dispose()
    End Sub
    Private Sub PaintCloseButton(ByVal pe As System.Windows.Forms.PaintEventArgs, ByVal Active As Boolean)
        Dim Image As Image = Nothing
        If Active Then
            Image = My.Resources.S_cross_hov
        Else
            Image = My.Resources.S_cross
        End If
        Dim a As Rectangle = RegionCloseButton
        ' The cross is drawn at its natural size, 16 px from the right edge and 6 px down, which
        ' places it inside RegionCloseButton (Width-30 to Width).
        pe.Graphics.DrawImage(Image, New Rectangle(Me.Width - 16, 6, Image.Width, Image.Height))
        Image.Dispose()
    End Sub
#End Region

#Region "GRAPHICS"
    Private Function GetFlags() As TextFormatFlags
        Dim flags As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        Return flags
    End Function
    Private Function GetFont() As Drawing.Font
        Dim Style As Drawing.FontStyle = FontStyle.Regular
        ' Calibri 10 pt regular; if that font is missing, GDI+ substitutes another one.
        Return New System.Drawing.Font("Calibri", 10, Style, GraphicsUnit.Point)
    End Function

    Private Sub IMDITabsSubControlerItem_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Form = Nothing
    End Sub

#End Region

#Region "COORDINATES OF REGIONS"
    ''' <summary>
    ''' For Width 150 and Padding.Right 10, the base spans x 0..110 and the close area spans
    ''' 120..150. Presses between 110 and 120 hit neither region, so they neither raise the form nor
    ''' close it.
    ''' </summary>
    Private ReadOnly Property RegionBase As Rectangle
        Get
            Return New Rectangle(0, 0, Me.Width - Me.Padding.Right - 30, 32)
        End Get
    End Property
    Private ReadOnly Property RegionCloseButton As Rectangle
        Get
            Return New Rectangle(Me.Width - 30, 0, 30, 32)
        End Get
    End Property
#End Region

End Class
