' Builds a fixed-width dropdown button from a Panel that hosts one child control filling it, and
' that child receives the mouse and paint events. A caller first binds a toolbar and popup key
' through SetMenu. A press on the child checks both and then opens that popup just below the
' button, at the child's left edge. Hover and press handlers only set two flags and request a
' repaint, while the paint handler draws a framed body, an optional icon, a divider and a down
' arrow.
Imports System.Windows.Forms
Imports System.Drawing
Imports Infragistics.Win.UltraWinToolbars

<Serializable()> _
Public Class IFormButtonDropdown
    Inherits Panel
#Region "Members"
    ''' <summary>
    ''' Stays Nothing until SetMenu is called, and MouseDown opens nothing while it is Nothing.
    ''' </summary>
    Private iTools As IToolbar = Nothing
    Private iToolsKey As String = ""
    ''' <summary>
    ''' Docked to fill the panel, it covers the whole client area except any padding. WithEvents
    ''' lets the Handles clauses below attach to it.
    ''' </summary>
    Private WithEvents MyButton As Control = New Control
    Private Property IsPressed As Boolean = False
    Private Property IsHovered As Boolean = False
    ''' <summary>
    ''' Optional icon drawn at its own size at (8, 5), left of the divider; Nothing draws no icon.
    ''' </summary>
    Public Property Image As Bitmap = Nothing
#End Region

#Region "Enums"
    Enum ButtonState As Integer
        base = 1
        hover = 2
        pressed = 3
    End Enum   
#End Region

    ''' <summary>
    ''' Only stores the references; whether Key names an existing tool is checked on each mouse
    ''' press, not here.
    ''' </summary>
    Public Sub SetMenu(t As IToolbar, Key As String)
        iTools = t
        iToolsKey = Key
    End Sub

#Region "Constructors"
    Public Sub New()
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, False)
        Me.BackgroundImageLayout = ImageLayout.Tile
        BackgroundImage = My.Resources.gray_bg
        Me.Controls.Add(Me.MyButton)
        Me.MyButton.Dock = DockStyle.Fill
        Me.MyButton.BackgroundImageLayout = ImageLayout.Tile
        Me.MyButton.BackgroundImage = My.Resources.gray_bg
    End Sub
#End Region

#Region "Control Functions"
    Private Sub CaptionButton_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Forces the width on every layout pass, so a width set elsewhere does not stick. Example:
        ' Padding.Left 4 and Padding.Right 4 give 58 pixels, leaving the child 50.
        Me.Width = 50 + Me.Padding.Left + Me.Padding.Right
    End Sub

    Private Sub MyButton_Layout(sender As Object, e As LayoutEventArgs) Handles MyButton.Layout

    End Sub
  
    Private Sub CaptionButton_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyButton.MouseDown
        ' Both guards show a message and return before IsPressed is set, so a button with no
        ' toolbar or an unknown key never appears pressed.
        If iTools Is Nothing Then
            MsgBox("Internal toolbar not set", MsgBoxStyle.Exclamation)
            Return
        End If
        If Not iTools.Tools.Exists(iToolsKey) Then
            MsgBox("Internal toolbar menu key not found (key=" & iToolsKey & ")", MsgBoxStyle.Exclamation)
            Return
        End If
        IsPressed = True
        Invalidate()
        ' The anchor is the child's left edge, which under Dock Fill equals Padding.Left, at the
        ' bottom of the client area, converted to screen coordinates. Example: Padding.Left 4 and
        ' client height 30 give client point (4, 30).
        iTools.ShowPopup(iToolsKey, Me, PointToScreen(New Point(Me.MyButton.Location.X, Me.ClientSize.Height)))
    End Sub

    Private Sub CaptionButton_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyButton.MouseUp
        IsPressed = False
        Invalidate()
    End Sub

    Private Sub CaptionButton_MouseEnter(sender As Object, e As System.EventArgs) Handles MyButton.MouseEnter
        IsHovered = True
        Invalidate()
    End Sub

    Private Sub CaptionButton_MouseLeave(sender As Object, e As System.EventArgs) Handles MyButton.MouseLeave
        IsHovered = False
        Invalidate()
    End Sub

    Private Sub MyButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyButton.Paint
        Try
            If Not IsHovered Then
                If Not IsPressed Then
 
                    ' Three-piece frame 28 pixels high: a 3-pixel left cap at x 0, a 3-pixel right
                    ' cap at Width - 3, and the 1-pixel slice tiled by a TextureBrush across the
                    ' Width - 6 pixels between them. With a 50-pixel child the middle spans x 3 to
                    ' 46.
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_left
                        e.Graphics.DrawImageUnscaled(imageMap, 0, 0, 3, 28)
                    End Using
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_right
                        e.Graphics.DrawImageUnscaled(imageMap, MyButton.Width - 3, 0, 3, 28)
                    End Using
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_1px
                        Using myBrush2 As New TextureBrush(imageMap)
                            e.Graphics.FillRectangle(myBrush2, 3, 0, MyButton.Width - 6, 28)
                        End Using
                    End Using
                Else
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_left
                        e.Graphics.DrawImageUnscaled(imageMap, 0, 0, 3, 28)
                    End Using
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_right
                        e.Graphics.DrawImageUnscaled(imageMap, MyButton.Width - 3, 0, 3, 28)
                    End Using
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_1px
                        Using myBrush2 As New TextureBrush(imageMap)
                            e.Graphics.FillRectangle(myBrush2, 3, 0, MyButton.Width - 6, 28)
                        End Using
                    End Using
                End If
            Else
                If Not IsPressed Then
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_left
                        e.Graphics.DrawImageUnscaled(imageMap, 0, 0, 3, 28)
                    End Using
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_right
                        e.Graphics.DrawImageUnscaled(imageMap, MyButton.Width - 3, 0, 3, 28)
                    End Using
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_1px
                        Using myBrush2 As New TextureBrush(imageMap)
                            e.Graphics.FillRectangle(myBrush2, 3, 0, MyButton.Width - 6, 28)
                        End Using
                    End Using
                Else
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_left
                        e.Graphics.DrawImageUnscaled(imageMap, 0, 0, 3, 28)
                    End Using
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_right
                        e.Graphics.DrawImageUnscaled(imageMap, MyButton.Width - 3, 0, 3, 28)
                    End Using
                    Using imageMap As Bitmap = My.Resources.but_pro_ico_1px
                        Using myBrush2 As New TextureBrush(imageMap)
                            e.Graphics.FillRectangle(myBrush2, 3, 0, MyButton.Width - 6, 28)
                        End Using
                    End Using
                End If
            End If

            ' Draw a dropdown
            Using imageMap As Bitmap = My.Resources.ico_sipka_dwn
                ' Placed 12 pixels in from the right edge and 12 down. With a 50-pixel child the
                ' arrow starts at x 38, right of the divider at x 34 and left of the right cap at
                ' x 47.
                e.Graphics.DrawImageUnscaled(imageMap, MyButton.Width - 12, 12, imageMap.Width, imageMap.Height)
            End Using

            ' Draw an image
            If Image IsNot Nothing Then
                e.Graphics.DrawImageUnscaled(Image, 8, 5, Image.Width, Image.Height)
            End If

            ' Draw a divider line
            Using p As New Pen(Brushes.Silver)
                ' Runs from y 5 to the panel's Height - 6, so a 28-pixel-high panel gets a line
                ' from 5 to 22.
                e.Graphics.DrawLine(p, 34, 5, 34, Me.Height - 6)
            End Using

        Catch ex As Exception
            ' A drawing failure, such as a missing resource, is shown in a message box and ends
            ' that paint pass instead of propagating.
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    Private Function GetFlags() As System.Windows.Forms.TextFormatFlags
        Dim flags As System.Windows.Forms.TextFormatFlags
        ' Centers text both ways and trims at a word boundary with an ellipsis when it does not
        ' fit.
        flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis

        Return flags
    End Function

    Private Function GetFont() As System.Drawing.Font
        Dim myFont As System.Drawing.Font
        Dim fontStyle As System.Drawing.FontStyle
        fontStyle = FontStyle.Regular
        ' Returns a new Font on each call; the caller owns it and must dispose it.
        myFont = New Font("Calibri", 11, fontStyle, System.Drawing.GraphicsUnit.Point)
        Return myFont
    End Function

#End Region

End Class
