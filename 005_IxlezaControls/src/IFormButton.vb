''' <summary>
''' A custom WinForms button that draws itself from three-part bitmaps (left cap, tiled middle,
''' right cap) and takes part in a text-translation scheme run through TSaver. The mouse handlers
''' only flip the IsHovered and IsPressed flags and invalidate, and the Paint handler reads those
''' flags together with Enabled to pick the bitmap set and text color. The bitmap set comes from
''' SetImages, which runs once on the first Layout pass and again each time ColorModel is assigned.
''' For translation, TextChanged records the first non-empty caption as OriginValue and marks later
''' different captions as dynamic. Translate then replaces the caption from TSaver according to the
''' active mode. In on-demand mode, a Ctrl+left-click opens frmTranslator for the caption.
''' </summary>
Public Class IFormButton
    Inherits Control
    Implements ITranslatable
    ''' <summary>
    ''' When False, Translate, the TextChanged tracking and the Ctrl+click translator all do
    ''' nothing, so the caption stays exactly as the code set it.
    ''' </summary>
    Public Property AutoTranslate As Boolean = True
    ''' <summary>
    ''' Set at the start of every Translate call, even when nothing is replaced. After that,
    ''' TextChanged stops tracking, so captions written by the translation itself are not taken as
    ''' dynamic values.
    ''' </summary>
    Private Property Translated As Boolean = False
    ''' <summary>
    ''' Becomes True when the caption changes to something other than OriginValue before Translate
    ''' runs. Such captions are never looked up or offered to the on-demand translator.
    ''' </summary>
    Private Property DynamicValue As Boolean = False
    ''' <summary>
    ''' First non-empty caption seen. Translate restores it for the basic language, and the
    ''' on-demand dialog and lookup use it instead of the current caption.
    ''' </summary>
    Private Property OriginValue As String = ""

    Public Sub Translate() Implements ITranslatable.Translate
        Me.Translated = True
        If Not Me.DesignMode And AutoTranslate Then
            ' Dynamic captions are left alone, except in ShowTranslated mode, where they are
            ' replaced by the marker "[D]".
            Select Case Me.DynamicValue
                Case True
                    If TSaver.EnableTranslationMode = TSaver.TranslatorMode._ShowTranslated Then
                        Me.Text = "[D]"
                        Exit Sub
                    End If
                Case Else
                    ' For the basic language the recorded original is restored rather than looked
                    ' up. If no caption was ever set, OriginValue is still empty and so is the
                    ' result.
                    If TSaver.BasicLanguage = TSaver.ActiveLanguage Then
                        Me.Text = Me.OriginValue
                    Else
                        Select Case TSaver.EnableTranslationMode
                            Case TSaver.TranslatorMode._Translate, _
                                TSaver.TranslatorMode._ShowUntranslated, _
                                TSaver.TranslatorMode._ShowTranslated, _
                                TSaver.TranslatorMode._TranslateOnDemand
                                ' Each of these four modes replaces the caption with whatever
                                ' TSaver.LoadObject returns for this control and the key "text",
                                ' given the current caption.
                                Me.Text = TSaver.LoadObject(Me, "text", Me.Text)
                            Case TSaver.TranslatorMode._WriteUntranslated
                                ' In this mode the current caption is only handed to
                                ' TSaver.SaveObject, and the displayed text does not change.
                                TSaver.SaveObject(Me, "text", Me.Text)
                        End Select
                    End If
            End Select
        End If
    End Sub
    Private Sub Me_TextChanged() Handles Me.TextChanged
        If Not Me.DesignMode And AutoTranslate And Not Me.Translated Then
            ' Example: the first assignment "OK" is stored as OriginValue. A later "Cancel" before
            ' Translate sets DynamicValue, and setting "OK" again does not clear it.
            If Me.OriginValue.Length = 0 And Me.Text.Length > 0 Then
                Me.OriginValue = Me.Text
            ElseIf Me.OriginValue.Length > 0 AndAlso Me.OriginValue <> Me.Text Then
                Me.DynamicValue = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs alongside CaptionButton_MouseDown for the same event. Form.ModifierKeys must equal
    ''' Keys.Control exactly, so Ctrl+Shift or Ctrl+Alt does not open the dialog.
    ''' </summary>
    Private Sub ILabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            If AutoTranslate And Not Me.DynamicValue Then
                If e.Button = Windows.Forms.MouseButtons.Left And Form.ModifierKeys = Keys.Control Then
                    ' The dialog gets the control, the key "text" and the original caption. Only
                    ' on OK is the caption reloaded for the active language through
                    ' LoadObjectOnDemand.
                    Dim f As New frmTranslator(Me, "text", Me.OriginValue)
                    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Me.Text = TSaver.LoadObjectOnDemand(Me, "text", Me.OriginValue, TSaver.ActiveLanguage, True)
                    End If
                    f.Dispose()
                End If
            ElseIf AutoTranslate And e.Button = Windows.Forms.MouseButtons.Left And Form.ModifierKeys = Keys.Control Then
                ' Dynamic captions get a message instead of the dialog, because no stored original
                ' identifies them.
                MsgBox("Dynamic control. Can't be translated outside a code.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' WinForms does not route mouse events to a disabled control, so in on-demand mode every
    ''' layout pass re-enables the button to keep the Ctrl+click reachable.
    ''' </summary>
    Private Sub Me_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Only three distinct values exist (1 to 3). Every other member is an alias equal to one of
    ''' them, so the three Case branches in SetImages cover every member.
    ''' </summary>
    Public Enum ColorModels
        Silver = 1
        Blue = 2
        SeaGrass = 3
        ' Jmena modelu z designeru jinych verzi ovladace.
        [Default] = Silver
        Office2007 = Blue
        Office12 = Blue
        VS2010 = SeaGrass
        Green = 3
        Default1 = Silver
        Enhanced = Blue
        DarkTheme = Silver
        ' Jmena z designeru casti Ceny (043).
        Office = Blue
        OfficeOrange = Blue
        ' Jmena z designeru 020.
        Office2007Blue = Blue
        Office2007Black = Silver
        Office2010Black = Silver
        ' Jmena z panelu autorizace uvolneni (020 dpReleaseAutorization); cerveny model tu neni.
        QatarWhite = Silver
        QatarGreen = SeaGrass
        QatarRed = Blue
        ' Jmena z designeru 022.
        Vertical = Silver
        Office2010Blue = Blue
    End Enum

    Public Enum ButtonState
        base = 1
        hover = 2
        pressed = 3
    End Enum

    ''' <summary>
    ''' Until the first Layout pass, the btn3 images loaded by the constructor are shown. That first
    ''' pass replaces them with the set for this model.
    ''' </summary>
    Private iColorModel As ColorModels = ColorModels.Silver

    Public Property ColorModel() As ColorModels
        Get
            Return iColorModel
        End Get
        Set(ByVal Value As ColorModels)
            ' SetImages(True) bypasses the ImagesNotSet guard, so a model change takes effect even
            ' after the first layout has already loaded images.
            iColorModel = Value
            SetImages(True)
            Me.Invalidate()
        End Set
    End Property

    Private Property IsPressed() As Boolean

    Private Property IsHovered() As Boolean

    ''' <summary>
    ''' Overridden only to add Invalidate, so a new caption, including one written by Translate, is
    ''' repainted at once.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal Value As String)
            MyBase.Text = Value
            Me.Invalidate()
        End Set
    End Property

    Private iImage As Bitmap = Nothing

    ''' <summary>
    ''' When set, the icon is drawn scaled to 16x16 at (6,6) and the text area shifts right by 16
    ''' pixels.
    ''' </summary>
    Public Property Image() As Bitmap
        Get
            Return iImage
        End Get
        Set(ByVal Value As Bitmap)
            iImage = Value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' ImagesNotSet = True makes the first Layout call load the images for the chosen color model.
    ''' Double buffering avoids flicker from redrawing the three parts, and the transparent back
    ''' color lets the parent show around the caps.
    ''' </summary>
    Public Sub New()
        IsPressed = False
        IsHovered = False

        ImgBaseLeft = My.Resources.btn3_normal_l
        ImgBaseRight = My.Resources.btn3_normal_r
        ImgBaseMid = My.Resources.btn3_normal_m

        ImgHoverLeft = My.Resources.btn3_hov_l
        ImgHoverRight = My.Resources.btn3_hov_r
        ImgHoverMid = My.Resources.btn3_hov_m

        ImgPressedLeft = My.Resources.btn3_press_l
        ImgPressedRight = My.Resources.btn3_press_r
        ImgPressedMid = My.Resources.btn3_press_m

        ImgFocusedLeft = My.Resources.btn3_focus_l
        ImgFocusedRight = My.Resources.btn3_focus_r
        ImgFocusedMid = My.Resources.btn3_focus_m

        ImgDisabledLeft = My.Resources.btn3_disa_l
        ImgDisabledRight = My.Resources.btn3_disa_r
        ImgDisabledMid = My.Resources.btn3_disa_m

        ForeColorBase = Color.Black
        ForeColorDisabled = Color.Gray
        ForeColorHover = Color.Black

        ImagesNotSet = True

        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.SetStyle(ControlStyles.Selectable, True)
        Me.BackColor = Color.Transparent

    End Sub

    ''' <summary>
    ''' Raised only from MouseClick, so keyboard activation does not raise it. The MouseEventArgs
    ''' from the click are passed through as plain EventArgs.
    ''' </summary>
    Public Event Click(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub MyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseClick
        RaiseEvent Click(sender, e)
    End Sub

    ''' <summary>
    ''' Any mouse button sets the pressed look, and only MouseUp on this control clears it.
    ''' </summary>
    Private Sub CaptionButton_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        IsPressed = True
        Me.Invalidate()
    End Sub

    Private Sub CaptionButton_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        IsPressed = False
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Hover state is paired with MouseLeave, and each change forces a repaint through Invalidate.
    ''' </summary>
    Private Sub CaptionButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        IsHovered = True
        Me.Invalidate()
    End Sub

    Private Sub CaptionButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        IsHovered = False
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Each visual state has a left cap, a right cap and a middle tile. Paint reads the base,
    ''' hover, pressed and disabled sets.
    ''' </summary>
    Private Property ImgBaseLeft As Bitmap
    Private Property ImgBaseRight As Bitmap
    Private Property ImgBaseMid As Bitmap
    Private Property ImgHoverLeft As Bitmap
    Private Property ImgHoverRight As Bitmap
    Private Property ImgHoverMid As Bitmap
    Private Property ImgPressedLeft As Bitmap
    Private Property ImgPressedRight As Bitmap
    Private Property ImgPressedMid As Bitmap
    Private Property ImgFocusedLeft As Bitmap
    Private Property ImgFocusedRight As Bitmap
    Private Property ImgFocusedMid As Bitmap
    Private Property ImgDisabledLeft As Bitmap
    Private Property ImgDisabledRight As Bitmap
    Private Property ImgDisabledMid As Bitmap

    Private Property ForeColorBase As Color
    Private Property ForeColorDisabled As Color
    Private Property ForeColorHover As Color

    ''' <summary>
    ''' Precedence: disabled wins over everything, and pressed images are used whether or not the
    ''' pointer hovers. The text color follows hover instead: a hovered, pressed button uses
    ''' ForeColorHover.
    ''' </summary>
    Private Sub MyButton_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Dim clr As Color = ForeColorBase

        '
        ' Render frame
        '
        If Me.Enabled() Then
            If Not Me.IsHovered Then
                If Not Me.IsPressed Then
                    ' Each bitmap is cloned and the clone is disposed after drawing. Caps are 4
                    ' pixels wide. Example: with Width 100, the left cap covers x 0 to 3 and the
                    ' right cap x 96 to 99.
                    Using Left As Bitmap = DirectCast(ImgBaseLeft.Clone, Bitmap)
                        e.Graphics.DrawImageUnscaled(Left, 0, 0, 4, 27)
                    End Using
                    Using Right As Bitmap = DirectCast(ImgBaseRight.Clone, Bitmap)
                        e.Graphics.DrawImageUnscaled(Right, Me.Width - 4, 0, 4, 27)
                    End Using
                    ' The TextureBrush tiles the middle image across the gap between the caps.
                    ' With Width 100 it fills x 4 to 95, a width of 92, always 27 pixels high.
                    Using Mid As Bitmap = DirectCast(ImgBaseMid.Clone, Bitmap), brush As New TextureBrush(Mid)
                        e.Graphics.FillRectangle(brush, 4, 0, Me.Width - 8, 27)
                    End Using

                    clr = ForeColorBase
                Else
                    Using Left As Bitmap = DirectCast(ImgPressedLeft.Clone, Bitmap)
                        e.Graphics.DrawImageUnscaled(Left, 0, 0, 4, 27)
                    End Using
                    Using Right As Bitmap = DirectCast(ImgPressedRight.Clone, Bitmap)
                        e.Graphics.DrawImageUnscaled(Right, Me.Width - 4, 0, 4, 27)
                    End Using
                    Using Mid As Bitmap = DirectCast(ImgPressedMid.Clone, Bitmap), brush As New TextureBrush(Mid)
                        e.Graphics.FillRectangle(brush, 4, 0, Me.Width - 8, 27)
                    End Using

                    clr = ForeColorBase
                End If
            Else
                If Not Me.IsPressed Then
                    Using Left As Bitmap = DirectCast(ImgHoverLeft.Clone, Bitmap)
                        e.Graphics.DrawImageUnscaled(Left, 0, 0, 4, 27)
                    End Using
                    Using Right As Bitmap = DirectCast(ImgHoverRight.Clone, Bitmap)
                        e.Graphics.DrawImageUnscaled(Right, Me.Width - 4, 0, 4, 27)
                    End Using
                    Using Mid As Bitmap = DirectCast(ImgHoverMid.Clone, Bitmap), brush As New TextureBrush(Mid)
                        e.Graphics.FillRectangle(brush, 4, 0, Me.Width - 8, 27)
                    End Using

                    clr = ForeColorHover
                Else
                    Using Left As Bitmap = DirectCast(ImgPressedLeft.Clone, Bitmap)
                        e.Graphics.DrawImageUnscaled(Left, 0, 0, 4, 27)
                    End Using
                    Using Right As Bitmap = DirectCast(ImgPressedRight.Clone, Bitmap)
                        e.Graphics.DrawImageUnscaled(Right, Me.Width - 4, 0, 4, 27)
                    End Using
                    Using Mid As Bitmap = DirectCast(ImgPressedMid.Clone, Bitmap), brush As New TextureBrush(Mid)
                        e.Graphics.FillRectangle(brush, 4, 0, Me.Width - 8, 27)
                    End Using

                    clr = ForeColorHover
                End If
            End If
        Else
            ' A disabled button ignores the hover and pressed flags and draws only the disabled
            ' set with ForeColorDisabled.
            Using Left As Bitmap = DirectCast(ImgDisabledLeft.Clone, Bitmap)
                e.Graphics.DrawImageUnscaled(Left, 0, 0, 4, 27)
            End Using
            Using Right As Bitmap = DirectCast(ImgDisabledRight.Clone, Bitmap)
                e.Graphics.DrawImageUnscaled(Right, Me.Width - 4, 0, 4, 27)
            End Using
            Using Mid As Bitmap = DirectCast(ImgDisabledMid.Clone, Bitmap), brush As New TextureBrush(Mid)
                e.Graphics.FillRectangle(brush, 4, 0, Me.Width - 8, 27)
            End Using

            clr = ForeColorDisabled
        End If

        '
        ' Render icon if it is available
        '
        Dim rectText As Rectangle
        Dim rectIcon As Rectangle

        If iImage IsNot Nothing Then
            rectIcon = New Rectangle(6, 6, 16, 16)
            e.Graphics.DrawImage(iImage, rectIcon)
        Else
            ' An empty rectangle gives a zero width, so the text rectangle below starts at the
            ' default offset.
            rectIcon = New Rectangle(0, 0, 0, 0)
        End If

        ' Text rendering follows the shared Settings.TextRendering value, while smoothing and
        ' compositing are fixed here.
        e.Graphics.TextRenderingHint = Settings.TextRendering
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        e.Graphics.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality

        ' Example: with Width 100 and no icon, the text box is x 6, width 88. With an icon it is x
        ' 22, width 72, and the height is always 28.
        rectText = New Rectangle(6 + rectIcon.Width, 0, Me.Width - rectIcon.Width - 12, 28)
        Using fnt As Font = GetFont()
            TextRenderer.DrawText(e.Graphics, Me.Text, fnt, rectText, clr, GetFlags())
        End Using
    End Sub

    Private Function GetFlags() As TextFormatFlags
        ' Text is centered both ways, and WordEllipsis truncates captions too long for the box at
        ' a word boundary.
        Return TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
    End Function

    ''' <summary>
    ''' Returns a new Font on each call, so the caller must dispose it, as Paint does with Using.
    ''' </summary>
    Private Function GetFont() As Font
        Return New Font("Calibri", 11, FontStyle.Regular, GraphicsUnit.Point)
    End Function

    ''' <summary>
    ''' Every layout pass pins the height to 28 whatever the designer or code set. Images are loaded
    ''' only on the first pass unless a model change forces them.
    ''' </summary>
    Private Sub IFormButton_Layout(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Me.Height = 28
        SetImages(False)
    End Sub

    Private ImagesNotSet As Boolean

    ''' <summary>
    ''' ForceSet bypasses the once-only guard. Silver uses the btn2 images with black text, Blue the
    ''' btn3 images and SeaGrass the btn images, both with white text. Any other value leaves the
    ''' current images and colors but still clears ImagesNotSet.
    ''' </summary>
    Private Sub SetImages(ByVal ForceSet As Boolean)
        If Me.ImagesNotSet Or ForceSet Then
            Select Case iColorModel
                Case ColorModels.Silver
                    ImgBaseLeft = My.Resources.btn2_normal_l
                    ImgBaseRight = My.Resources.btn2_normal_r
                    ImgBaseMid = My.Resources.btn2_normal_m
                    ImgHoverLeft = My.Resources.btn2_hov_l
                    ImgHoverRight = My.Resources.btn2_hov_r
                    ImgHoverMid = My.Resources.btn2_hov_m
                    ImgPressedLeft = My.Resources.btn2_press_l
                    ImgPressedRight = My.Resources.btn2_press_r
                    ImgPressedMid = My.Resources.btn2_press_m
                    ImgFocusedLeft = My.Resources.btn2_focus_l
                    ImgFocusedRight = My.Resources.btn2_focus_r
                    ImgFocusedMid = My.Resources.btn2_focus_m
                    ImgDisabledLeft = My.Resources.btn2_disa_l
                    ImgDisabledRight = My.Resources.btn2_disa_r
                    ImgDisabledMid = My.Resources.btn2_disa_m
                    ForeColorBase = Color.Black
                    ForeColorHover = Color.Black
                    ForeColorDisabled = Color.DarkGray
                Case ColorModels.Blue
                    ImgBaseLeft = My.Resources.btn3_normal_l
                    ImgBaseRight = My.Resources.btn3_normal_r
                    ImgBaseMid = My.Resources.btn3_normal_m
                    ImgHoverLeft = My.Resources.btn3_hov_l
                    ImgHoverRight = My.Resources.btn3_hov_r
                    ImgHoverMid = My.Resources.btn3_hov_m
                    ImgPressedLeft = My.Resources.btn3_press_l
                    ImgPressedRight = My.Resources.btn3_press_r
                    ImgPressedMid = My.Resources.btn3_press_m
                    ImgFocusedLeft = My.Resources.btn3_focus_l
                    ImgFocusedRight = My.Resources.btn3_focus_r
                    ImgFocusedMid = My.Resources.btn3_focus_m
                    ImgDisabledLeft = My.Resources.btn3_disa_l
                    ImgDisabledRight = My.Resources.btn3_disa_r
                    ImgDisabledMid = My.Resources.btn3_disa_m
                    ForeColorBase = Color.White
                    ForeColorHover = Color.White
                    ForeColorDisabled = Color.Gainsboro
                Case ColorModels.SeaGrass
                    ImgBaseLeft = My.Resources.btn_normal_l
                    ImgBaseRight = My.Resources.btn_normal_r
                    ImgBaseMid = My.Resources.btn_normal_m
                    ImgHoverLeft = My.Resources.btn_hov_l
                    ImgHoverRight = My.Resources.btn_hov_r
                    ImgHoverMid = My.Resources.btn_hov_m
                    ImgPressedLeft = My.Resources.btn_press_l
                    ImgPressedRight = My.Resources.btn_press_r
                    ImgPressedMid = My.Resources.btn_press_m
                    ImgFocusedLeft = My.Resources.btn_focus_l
                    ImgFocusedRight = My.Resources.btn_focus_r
                    ImgFocusedMid = My.Resources.btn_focus_m
                    ImgDisabledLeft = My.Resources.btn_disa_l
                    ImgDisabledRight = My.Resources.btn_disa_r
                    ImgDisabledMid = My.Resources.btn_disa_m
                    ForeColorBase = Color.White
                    ForeColorHover = Color.White
                    ForeColorDisabled = Color.Gainsboro
            End Select

            ImagesNotSet = False
        End If
    End Sub

    Private Sub IFormButtonBlue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
    End Sub

    Private Sub IFormButtonBlue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
    End Sub
End Class
