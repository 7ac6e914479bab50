' Implements a Panel-based drop-down segment that opens a popup menu from an IToolbar when
' pressed. SetMenu must supply the toolbar and the tool key before the first click; otherwise
' MouseDown only shows a warning. Once the popup is shown, the segment stays pressed until the
' toolbar raises AfterToolCloseup. Paint draws only the tiled skin, an optional image and a left
' border, with no caption. A hidden child control filling the panel supplies the horizontal anchor
' for the popup.
Imports Infragistics.Win.Misc
Imports System.Drawing.Imaging
Imports Infragistics.Win.UltraWinToolbars

Public Class IFormMainBarSearchButtonSegment
    Inherits Panel

    Public Enum ButtonState
        base = 1
        hover = 2
        pressed = 3
    End Enum

    ''' <summary>
    ''' Declared WithEvents, so the AfterToolCloseup handler below follows whichever toolbar SetMenu
    ''' assigns.
    ''' </summary>
    Private WithEvents iTools As IToolbar = Nothing
    Private iToolsKey As String = ""
    ''' <summary>
    ''' Stores both values without checking them; they are validated only when the mouse is pressed.
    ''' </summary>
    Public Sub SetMenu(ByVal t As IToolbar, ByVal Key As String)
        iTools = t
        iToolsKey = Key
    End Sub
    ''' <summary>
    ''' Docked to fill the panel, so its Location.X is the left edge of the panel's content area and
    ''' is used as the popup's X offset.
    ''' </summary>
    Private WithEvents MyButton As Control = New Control

#Region " State Properties - Serialization Hidden "
    Private _IsPressed As Boolean = False
    Private Property IsPressed() As Boolean
        Get
            Return _IsPressed
        End Get
        Set(ByVal value As Boolean)
            _IsPressed = value
        End Set
    End Property
    Private _IsHovered As Boolean = False
    Private Property IsHovered() As Boolean
        Get
            Return _IsHovered
        End Get
        Set(ByVal value As Boolean)
            _IsHovered = value
        End Set
    End Property
#End Region

    Public Overrides Property [Text]() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            Invalidate()
        End Set
    End Property
    Private iImage As Bitmap = Nothing
    Public Property Image() As Bitmap
        Get
            Return iImage
        End Get
        Set(ByVal value As Bitmap)
            iImage = value
            Invalidate()
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        DoubleBuffered = True
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, False)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.gray_bg

        ' The child is hidden, so mouse events reach the panel itself rather than the docked
        ' control.
        Controls.Add(MyButton)
        MyButton.Visible = False
        MyButton.Dock = DockStyle.Fill
        MyButton.BackgroundImageLayout = ImageLayout.Tile
        MyButton.BackgroundImage = My.Resources.gray_bg
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.gray_bg
    End Sub


    Public Event Click(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Shadows the base Click event and is raised only from a mouse click.
    ''' </summary>
    Private Sub MyButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.MouseClick
        RaiseEvent Click(sender, e)
    End Sub

    ''' <summary>
    ''' Warns and stops if the toolbar or key is missing. Otherwise it opens the popup just below
    ''' the panel: a panel at screen (500, 40) with Height 28 puts the popup at (500, 68).
    ''' </summary>
    Private Sub CaptionButton_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDown
        If iTools Is Nothing Then
            MsgBox("Internal toolbar not set", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf Not iTools.Tools.Exists(iToolsKey) Then
            MsgBox("Internal toolbar menu key not found (key=" & iToolsKey & ")", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        iTools.ShowPopup(iToolsKey, Me, PointToScreen(New Point(MyButton.Location.X, Height)))

        ' The pressed state is set only after ShowPopup returns and is cleared by the close-up
        ' handler, not by a mouse-up.
        IsPressed = True
        Invalidate()
    End Sub

    ''' <summary>
    ''' Intentionally empty, so releasing the mouse leaves the segment drawn as pressed while the
    ''' popup is open.
    ''' </summary>
    Private Sub CaptionButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
    End Sub

    Private Sub CaptionButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        IsHovered = True
        Invalidate()
    End Sub

    Private Sub CaptionButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        IsHovered = False
        Invalidate()
    End Sub

    ''' <summary>
    ''' Uses the same flag selection as the search button, but tiles the middle bitmap across the
    ''' full width with no right cap and draws no caption.
    ''' </summary>
    Private Sub MyButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim textcolor As Color = Color.Black
        If IsHovered = False And IsPressed = False Then
            Using m As Bitmap = My.Resources.btn2_normal_m
                Using bb As New TextureBrush(m)
                    e.Graphics.FillRectangle(bb, 0, 0, Me.Width, 27)
                End Using
            End Using
            textcolor = Color.Black


            '----------------------------------
        ElseIf IsHovered = False And IsPressed = True Then
            Using m As Bitmap = My.Resources.btn2_press_m
                Using bb As New TextureBrush(m)
                    e.Graphics.FillRectangle(bb, 0, 0, Me.Width, 27)
                End Using
            End Using
            textcolor = Color.Black


            '----------------------------------
        ElseIf IsHovered = True And IsPressed = False Then
            Using m As Bitmap = My.Resources.btn2_hov_m
                Using bb As New TextureBrush(m)
                    e.Graphics.FillRectangle(bb, 0, 0, Me.Width, 27)
                End Using
            End Using
            textcolor = Color.Black


            '----------------------------------
        ElseIf IsHovered = True And IsPressed = True Then
            Using m As Bitmap = My.Resources.btn2_press_m
                Using bb As New TextureBrush(m)
                    e.Graphics.FillRectangle(bb, 0, 0, Me.Width, 27)
                End Using
            End Using
            textcolor = Color.Black

        End If

        Dim iRecImage As Rectangle
        If Not iImage Is Nothing Then
            ' The image sits at x = 7 here, one pixel further right than on the search button.
            iRecImage = New Rectangle(7, 6, 16, 16)
            e.Graphics.DrawImage(iImage, iRecImage)
        Else
            iRecImage = New Rectangle(0, 0, 0, 0)
        End If

        Using leftBorderPen As New Pen(Color.FromArgb(200, 200, 200), 1)
            ' The left border runs from y = 1 to Height - 2.
            e.Graphics.DrawLine(leftBorderPen, 0, 1, 0, Me.Height - 2)
        End Using

    End Sub

    Private Function GetFlags() As TextFormatFlags
        Return TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
    End Function

    Private Function GetFont() As Font
        Return New Font("Calibri", 11, FontStyle.Regular, GraphicsUnit.Point)
    End Function


    ''' <summary>
    ''' Fires for any close-up on the assigned toolbar without checking which tool closed, and
    ''' returns the segment to its unpressed look.
    ''' </summary>
    Private Sub iTools_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles iTools.AfterToolCloseup
        IsPressed = False
        Invalidate()
    End Sub

End Class
