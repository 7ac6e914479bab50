' Draws a 63-pixel-high pane header in white on a dark background. The header has a circle bitmap
' holding a short value in an auto-sized font, a title line, and a smaller description below it.
' The title, HeaderText, takes part in TSaver translation: HeaderTextChanged feeds Me_TextChanged,
' which records the first non-empty title as OriginValue. It marks the label dynamic if the title
' changes again before Translate runs. Translate loads or saves the title for static labels, and a
' Ctrl+left-click opens frmTranslator in on-demand mode.
Imports System.Drawing.Text

Public Class IPaneLabel : Inherits System.Windows.Forms.Control : Implements ITranslatable
    'US Do not translate with ILabel
    Public Property AutoTranslate As Boolean
    ''' <summary>
    ''' Set by the first Translate call. From then on Me_TextChanged ignores changes, so titles
    ''' assigned during or after translation never count as dynamic.
    ''' </summary>
    Private Property Translated As Boolean

    ''' <summary>
    ''' True when the title was set to a second, different value before translation. Such labels are
    ''' never looked up in TSaver and cannot be translated on demand.
    ''' </summary>
    Private Property DynamicValue As Boolean

    'US Origin text
    Private Property OriginValue As String

    '------------------------------------------------------------------------------------------------------
    ' Initialize
    '------------------------------------------------------------------------------------------------------
    Public Sub New()

        AutoTranslate = True
        Translated = False
        DynamicValue = False
        OriginValue = ""

    End Sub

    '------------------------------------------------------------------------------------------------------
    ' Translate
    '------------------------------------------------------------------------------------------------------
    Public Sub Translate() Implements ITranslatable.Translate

        ' Set before any assignment below, so the HeaderText changes made here are not taken as
        ' new origin values.
        Translated = True

        'Translate current value
        If Not Me.DesignMode And AutoTranslate Then

            'u DynamicValue
            Select Case DynamicValue

                'u Static value
                Case False

                    'W Base Language
                    If TSaver.BasicLanguage = TSaver.ActiveLanguage Then
                        'Base Language
                        HeaderText = OriginValue
                    Else
                        Select Case TSaver.EnableTranslationMode

                            Case TSaver.TranslatorMode._Translate,
                                TSaver.TranslatorMode._ShowUntranslated,
                                TSaver.TranslatorMode._ShowTranslated,
                                TSaver.TranslatorMode._TranslateOnDemand

                                ' The key "headertext" is the same one the on-demand dialog uses,
                                ' so edits made there are found here.
                                HeaderText = TSaver.LoadObject(Me, "headertext", HeaderText)

                            Case TSaver.TranslatorMode._WriteUntranslated

                                ' Only records the current title; what is shown stays as it is.
                                TSaver.SaveObject(Me, "headertext", HeaderText)
                        End Select
                    End If

                    'u DynamicValue
                Case True

                    'He Translate Mode
                    If TSaver.EnableTranslationMode = TSaver.TranslatorMode._ShowTranslated Then
                        ' In show-translated mode a dynamic label displays "[D]" in place of its
                        ' title; in the other modes its title is left alone.
                        HeaderText = "[D]"
                    End If

            End Select

        End If
    End Sub

    '------------------------------------------------------------------------------------------------------
    ' Set the base Language value u,w
    'US Values can be changed several times after initialization (after loading etc...)
    '
    ' Does not guarantee that the base language is set. It takes the first non empty
    ' as the base language. Do not use the same translation engine globaly with forms
    ' where the base language is set in several spots in the same form.
    '
    '------------------------------------------------------------------------------------------------------
    Private Sub Me_TextChanged() Handles MyClass.HeaderTextChanged

        ' Example: setting HeaderText to "Orders" stores it as OriginValue. Setting it later to
        ' "Orders (3)" before Translate marks the label dynamic, while setting "Orders" again
        ' changes nothing.
        If Not Me.DesignMode And AutoTranslate And Not Translated Then

            If OriginValue.Length = 0 And HeaderText.Length > 0 Then
                'Set origin and display values
                OriginValue = HeaderText
            ElseIf OriginValue.Length > 0 AndAlso OriginValue <> HeaderText Then
                DynamicValue = True
            End If

        End If
    End Sub

    '------------------------------------------------------------------------------------------------------
    ' Translate on Demand
    '------------------------------------------------------------------------------------------------------
    Private Sub ILabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyClass.MouseDown

        'Translate on Demand
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then

            'u DynamicValue
            If AutoTranslate And DynamicValue = False Then

                'Show translator dialog
                If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then

                    ' Reached only for a left click with Ctrl alone held, because ModifierKeys is
                    ' compared for equality. The dialog works on the text for OriginValue.
                    Dim Dialog As New frmTranslator(Me, "headertext", OriginValue)
                    If Dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        ' After OK, the title is reloaded for the active language under the
                        ' "headertext" key.
                        HeaderText = TSaver.LoadObjectOnDemand(Me, "headertext", OriginValue, TSaver.ActiveLanguage, True)
                    End If
                    Dialog.Dispose()

                End If

            ElseIf AutoTranslate And e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                'Msgbox
                MsgBox("Dynamic control. Can't be translated outside a code.")
            End If

        End If

    End Sub

    '------------------------------------------------------------------------------------------------------
    ' Set caption
    '------------------------------------------------------------------------------------------------------
    Public Property HeaderText() As String
        Get
            Return iHeaderText
        End Get
        Set(value As String)
            iHeaderText = value
            ' Invalidate repaints the header, and the event drives the origin and dynamic
            ' bookkeeping in Me_TextChanged.
            Me.Invalidate()
            RaiseEvent HeaderTextChanged()
        End Set
    End Property
    Private iHeaderText As String = ""

    Public Property HeaderDescription() As String
        Get
            Return iHeaderDescription
        End Get
        Set(value As String)
            iHeaderDescription = value
            ' This setter raises no change event; the description and value are never translated.
            Me.Invalidate()
        End Set
    End Property
    Private iHeaderDescription As String = ""

    Public Property HeaderValue() As String
        Get
            Return iHeaderValue
        End Get
        Set(value As String)
            iHeaderValue = value
            Me.Invalidate()
        End Set
    End Property
    Private iHeaderValue As String = ""

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    <System.ComponentModel.Browsable(False)>
    Public Overrides Property BackColor As System.Drawing.Color
        Get
            Return MyBase.BackColor
        End Get
        Set(value As System.Drawing.Color)
            MyBase.BackColor = value
        End Set
    End Property

    Public Event HeaderTextChanged()

    ''' <summary>
    ''' Hidden from the property grid. The value is kept by the base control but is not drawn by
    ''' Paint.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(Value As String)
            MyBase.Text = Value
            ' Setting Text raises HeaderTextChanged too, but the handler reads only HeaderText, so
            ' it re-checks the current title rather than adopting Text.
            RaiseEvent HeaderTextChanged()
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    Public Overrides Property BackgroundImage As System.Drawing.Image
        Get

            Return MyBase.BackgroundImage

        End Get
        Set(value As System.Drawing.Image)
            MyBase.BackgroundImage = value
        End Set
    End Property

    ''' <summary>
    ''' Runs on every layout pass: it forces the dark background and pins the height to 63, so the
    ''' rows drawn in Paint always fit.
    ''' </summary>
    Private Sub IPaneLabel_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout
        Me.BackColor = Drawing.Color.FromArgb(40, 55, 65)
        If Me.Height <> 63 Then
            Me.Height = 63
        End If
    End Sub

    Private Sub IPaneLabel_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        'Draw circle
        Using bCircle As Bitmap = My.Resources.DockPaneCircle
            ' The circle sits at (10,10); the 43x43 value rectangle at (12,10) is drawn over it.
            e.Graphics.DrawImageUnscaled(bCircle, 10, 10)
        End Using

        'Ready text renderer
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SingleBitPerPixel
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality

        'Draw header value
        Dim RVal As New Rectangle(12, 10, 43, 43)
        ' The value font starts at 10 points and grows toward 18 while the text measures no wider
        ' than 38 pixels, which leaves a margin inside the 43-pixel box.
        Using ValueFont As Font = GetFont(HeaderValue, 38, 10, 18)
            TextRenderer.DrawText(e.Graphics, HeaderValue, ValueFont, RVal, Drawing.Color.White, GetFlags())
        End Using

        'Draw header text
        Dim RT As New Rectangle(60, 10, Me.Width - 50, 22)
        ' WordEllipsis shortens a title longer than its row with an ellipsis instead of wrapping
        ' it.
        Dim Flag1 As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        Using TextFont As Font = GetFont(13)
            TextRenderer.DrawText(e.Graphics, HeaderText, TextFont, RT, Drawing.Color.White, Flag1)
        End Using

        'Draw header description
        Dim RD As New Rectangle(62, RT.Top + RT.Height, Me.Width - 50, 18)
        ' The description row starts at y 32, directly under the 22-pixel title row, and ends at
        ' 50, inside the 63-pixel height.
        Dim Flag2 As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        Using DescriptionFont As Font = GetFont(9)
            TextRenderer.DrawText(e.Graphics, HeaderDescription, DescriptionFont, RD, Drawing.Color.White, Flag2)
        End Using

    End Sub

    ''' <summary>
    ''' Centres the value both ways in its box and ends over-long text with an ellipsis.
    ''' </summary>
    Private Function GetFlags() As TextFormatFlags
        Dim Flags As TextFormatFlags
        Flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        Return Flags
    End Function

    ''' <summary>
    ''' Grows the font one point at a time from StartSize, stopping at the first size whose text is
    ''' wider than TextWidth or that exceeds MaxSize, and returns that font. If the text is already
    ''' at least TextWidth wide at StartSize, the StartSize font is returned. Example: with
    ''' StartSize 10 and MaxSize 18, text that stays within 38 pixels at every size ends at 19
    ''' points. The caller must dispose the returned font.
    ''' </summary>
    Private Function GetFont(ByVal Text As String, ByVal TextWidth As Integer, ByVal StartSize As Integer, ByVal MaxSize As Integer) As Font

        Dim FontName As String
        Dim FontStyle As FontStyle
        Dim FontSize As Integer

        FontName = "Calibri"
        FontStyle = FontStyle.Regular
        FontSize = StartSize

        Dim SimpleFont As New Font(FontName, FontSize, FontStyle, GraphicsUnit.Point)
        Dim Lenght As Size = TextRenderer.MeasureText(Text, SimpleFont)

        If Lenght.Width < TextWidth Then

            While TextRenderer.MeasureText(Text, SimpleFont).Width <= TextWidth And FontSize <= MaxSize

                FontSize += 1
                ' Each discarded size is disposed here, so only the returned font is left for the
                ' caller.
                SimpleFont.Dispose()
                SimpleFont = New Font(FontName, FontSize, FontStyle, GraphicsUnit.Point)

            End While

        End If

        Return SimpleFont

    End Function

    ''' <summary>
    ''' Fixed-size variant: returns a new regular Calibri font, sized in points, which the caller
    ''' must dispose.
    ''' </summary>
    Private Function GetFont(ByVal Size As Integer) As Font

        Dim FontName As String
        Dim FontStyle As FontStyle
        Dim FontSize As Integer

        FontName = "Calibri"
        FontStyle = FontStyle.Regular
        FontSize = Size

        Dim SimpleFont As New Font(FontName, FontSize, FontStyle, GraphicsUnit.Point)

        Return SimpleFont

    End Function

End Class
