' Implements a Panel-based button that paints a skinned background chosen from its hover and
' pressed flags, an optional 16x16 image and a centred caption. Through ITranslatable it
' cooperates with TSaver. TextChanged records the first non-empty caption as the original value
' until Translate runs, and marks any later, different caption as dynamic. Translate then
' restores, loads or saves the caption depending on the language and the translation mode. Mouse
' events flip the IsPressed and IsHovered flags and call Invalidate, and the Paint handler reads
' those flags. In on-demand mode, a Ctrl+left click opens the translator dialog.
Imports Infragistics.Win.Misc
Imports System.Drawing.Imaging


Public Class IFormMainBarSearchButton
    Inherits System.Windows.Forms.Panel
    Implements ITranslatable

#Region "Translatable Interface"
    ''' <summary>
    ''' AutoTranslate gates every translation path. Translated stops the capture of caption changes
    ''' once Translate has run. DynamicValue marks a caption that code changed after the original
    ''' was captured.
    ''' </summary>
    Public Property AutoTranslate As Boolean = True
    Private Property Translated As Boolean = False
    Private Property DynamicValue As Boolean = False
    Private Property OriginValue As String = ""
#End Region


    Public Sub Translate() Implements ITranslatable.Translate
        ' This is set before any other check, even in design mode or with AutoTranslate off. As a
        ' result, no later Text change, including the ones made below, is recorded as an original
        ' or dynamic value.
        Translated = True

        If Not Me.DesignMode And AutoTranslate = True Then
            ' A dynamic caption is never looked up. In _ShowTranslated mode it is replaced by a
            ' visible marker; in every other mode it is left as it is.
            Select Case DynamicValue
                Case True
                    If TSaver.EnableTranslationMode = TSaver.TranslatorMode._ShowTranslated Then Text = "[D]"
                    Exit Sub
            End Select

            ' In the basic language the original caption is restored; this is empty if no text was
            ' set before Translate ran.
            If TSaver.BasicLanguage = TSaver.ActiveLanguage Then
                Text = OriginValue
            Else
                Select Case TSaver.EnableTranslationMode
                    ' Every reading mode asks TSaver for the "text" entry of this control and
                    ' passes the current caption along in the call.
                    Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._TranslateOnDemand
                        Text = TSaver.LoadObject(Me, "text", Text)

                    Case TSaver.TranslatorMode._WriteUntranslated
                        ' Writes the current caption out through TSaver and leaves Text unchanged.
                        TSaver.SaveObject(Me, "text", Text)
                End Select
            End If
        End If
    End Sub


    Private Sub Me_TextChanged() Handles MyBase.TextChanged
        ' Runs only before Translate. For example, if the designer sets "Search", OriginValue
        ' becomes "Search"; if code then sets "Found 3", DynamicValue becomes True and Translate
        ' will skip lookups.
        If Not Me.DesignMode And AutoTranslate = True And Translated = False Then
            If OriginValue.Length = 0 And Text.Length > 0 Then
                OriginValue = Text
            ElseIf OriginValue.Length > 0 AndAlso OriginValue <> Text Then
                DynamicValue = True
            End If
        End If
    End Sub

#Region " Private Methods "
    ''' <summary>
    ''' The modifier test compares for equality, so only Ctrl alone matches and Ctrl+Shift does not.
    ''' CaptionButton_MouseDown handles the same event, so the button also shows as pressed.
    ''' </summary>
    Private Sub ILabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            If AutoTranslate = True And DynamicValue = False Then
                If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                    Dim f As New frmTranslator(Me, "text", Text)
                    If f.ShowDialog() = DialogResult.OK Then Text = TSaver.LoadObjectOnDemand(Me, "text", Text, TSaver.ActiveLanguage, True)
                    ' A form shown with ShowDialog is not disposed when it closes, so it is
                    ' disposed explicitly here.
                    f.Dispose()
                End If
            ElseIf AutoTranslate = True Then
                If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                    MsgBox("Dynamic control. Can't be translated outside a code.")
                End If
            End If
        End If
    End Sub

    Private Sub Me_Layout(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout
        ' In on-demand mode the control is re-enabled on every layout pass, because a disabled
        ' control receives no MouseDown and so no Ctrl+click.
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            Me.Enabled = True
        End If
    End Sub

    Private Sub IFormButton_Layout(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Forces the height to 28 on every layout. Paint draws the skin 27 px tall and the caption
        ' box 28 px tall, which matches this height.
        Me.Height = 28
    End Sub
#End Region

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

    Public Enum ButtonState
        base = 1
        hover = 2
        pressed = 3
    End Enum

    ''' <summary>
    ''' Overridden so that any caption change triggers a repaint.
    ''' </summary>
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
    ''' <summary>
    ''' Stores the reference and repaints; this control never disposes the bitmap.
    ''' </summary>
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

        ' Double buffering avoids flicker while the tiled background and the skin are repainted on
        ' each Invalidate.
        DoubleBuffered = True
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, False)
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.gray_bg
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.gray_bg
    End Sub


    ''' <summary>
    ''' Shadows the base Click event and is raised only from MouseClick, so keyboard activation does
    ''' not fire it and e is actually a MouseEventArgs.
    ''' </summary>
    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub MyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseClick
        RaiseEvent Click(sender, e)
    End Sub

    Private Sub CaptionButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown

        IsPressed = True
        Invalidate()
    End Sub

    Private Sub CaptionButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        IsPressed = False
        Invalidate()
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
    ''' The flag pair selects the normal, pressed or hover skin, and pressed wins over hover. A 4 px
    ''' right cap is drawn at Width - 4, and the middle bitmap is tiled across the rest at a height
    ''' of 27. After that come the image, the left border and the caption.
    ''' </summary>
    Private Sub MyButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Dim textcolor As Color = Color.Black
        If IsHovered = False And IsPressed = False Then
            ' Using disposes each resource bitmap right after it is drawn.
            Using m As Bitmap = My.Resources.btn2_normal_r
                e.Graphics.DrawImageUnscaled(m, Me.Width - 4, 0, 4, 27)
            End Using
            Using m As Bitmap = My.Resources.btn2_normal_m
                Using bb As New TextureBrush(m)
                    e.Graphics.FillRectangle(bb, 0, 0, Me.Width - 4, 27)
                End Using
            End Using
            textcolor = Color.Black


            '----------------------------------
        ElseIf IsHovered = False And IsPressed = True Then
            Using m As Bitmap = My.Resources.btn2_press_r
                e.Graphics.DrawImageUnscaled(m, Me.Width - 4, 0, 4, 27)
            End Using
            Using m As Bitmap = My.Resources.btn2_press_m
                Using bb As New TextureBrush(m)
                    e.Graphics.FillRectangle(bb, 0, 0, Me.Width - 4, 27)
                End Using
            End Using
            textcolor = Color.Black


            '----------------------------------
        ElseIf IsHovered = True And IsPressed = False Then
            Using m As Bitmap = My.Resources.btn2_hov_r
                e.Graphics.DrawImageUnscaled(m, Me.Width - 4, 0, 4, 27)
            End Using
            Using m As Bitmap = My.Resources.btn2_hov_m
                Using bb As New TextureBrush(m)
                    e.Graphics.FillRectangle(bb, 0, 0, Me.Width - 4, 27)
                End Using
            End Using
            textcolor = Color.Black


            '----------------------------------
        ElseIf IsHovered = True And IsPressed = True Then
            Using m As Bitmap = My.Resources.btn2_press_r
                e.Graphics.DrawImageUnscaled(m, Me.Width - 4, 0, 4, 27)
            End Using
            Using m As Bitmap = My.Resources.btn2_press_m
                Using bb As New TextureBrush(m)
                    e.Graphics.FillRectangle(bb, 0, 0, Me.Width - 4, 27)
                End Using
            End Using
            textcolor = Color.Black

        End If

        ' A zero-sized rectangle when there is no image lets the caption box below use the full
        ' width. With Width = 100 and an image, the box is (22, 0, 72, 28); without one it is (6,
        ' 0, 88, 28).
        Dim iRecImage As Rectangle
        If Not iImage Is Nothing Then
            iRecImage = New Rectangle(6, 6, 16, 16)
            e.Graphics.DrawImage(iImage, iRecImage)
        Else
            iRecImage = New Rectangle(0, 0, 0, 0)
        End If

        ' A 1 px light-grey line on the left edge, from y = 1 to Height - 3.
        Using leftBorderPen As New Pen(Color.FromArgb(200, 200, 200), 1)
            e.Graphics.DrawLine(leftBorderPen, 0, 1, 0, Me.Height - 3)
        End Using

        ' The rendering quality settings are applied before the caption is drawn. The text hint
        ' comes from a shared setting.
        e.Graphics.TextRenderingHint = Ixleza.Controls.Settings.TextRendering
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        e.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
        Dim rText As New Rectangle(6 + iRecImage.Width, 0, Me.Width - iRecImage.Width - 12, 28)
        Using textFont As Font = GetFont()
            TextRenderer.DrawText(e.Graphics, Text, textFont, rText, textcolor, GetFlags)
        End Using
        '   use DrawText() for AA text
    End Sub

    ''' <summary>
    ''' Centres the caption both ways and trims it with an ellipsis at a word boundary when it does
    ''' not fit.
    ''' </summary>
    Private Function GetFlags() As TextFormatFlags
        Return TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
    End Function

    ''' <summary>
    ''' Returns a new Font on every call; Paint disposes it through Using.
    ''' </summary>
    Private Function GetFont() As Font
        Return New Font("Calibri", 11, FontStyle.Regular, GraphicsUnit.Point)
    End Function
End Class
