' Builds a fixed 275 by 65 message-center strip: a 61-pixel image button on the left and, painted
' to its right, four count badges with labels in a two-by-two grid. Callers push counts through
' write-only properties, and each setter repaints only its own badge. Translate picks the button
' images for the active language and relabels the groups. Selection state is held by the parent
' and copied to the child button, and both draw a strip along their bottom edge. The parent and
' the button both listen to the shared style-change source and repaint when it fires.
Imports Ixleza.Controls.IMDIStyle
Public Class IMDIMessageCenter
    Inherits Control
    Implements ITranslatable

    ' Implement the translatable interface
    Public Property AutoTranslate As Boolean = True
    ''' <summary>
    ''' Does nothing in the designer or when AutoTranslate is off. Images are swapped before the
    ''' labels, so the button still follows the language if a label lookup throws. Invalidate(True)
    ''' runs even after a caught error and repaints the child button too.
    ''' </summary>
    Public Sub Translate() Implements ITranslatable.Translate
        If DesignMode = False And AutoTranslate = True Then
            RenderImages()
            Try
                ' The default label text is passed as the lookup argument, so these keys match the
                ' initial values of the label properties below.
                LabelPrivate = TSaver.TranslateObject("Moje")
                LabelPublic = TSaver.TranslateObject("Veřejné")
                LabelImportant = TSaver.TranslateObject("Pozor")
                LabelSystem = TSaver.TranslateObject("Systém")
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            Me.Invalidate(True)
        End If
    End Sub

    ' Labels of indicators
    Private Property LabelPrivate As String = "Moje"
    ''' <summary>
    ''' Read only by the paint routines, which draw each label left-aligned in its text rectangle
    ''' and trim it with an ellipsis when it does not fit.
    ''' </summary>
    Private Property LabelPublic As String = "Veřejné"
    Private Property LabelImportant As String = "Pozor"
    Private Property LabelSystem As String = "Systém"

    ''' <summary>
    ''' Every instance subscribes to the same shared style source through WithEvents. Setting this
    ''' field to Nothing on Disposed removes the handler, so a disposed control no longer reacts to
    ''' style changes.
    ''' </summary>
    Private WithEvents StyleControlEvents As StyleControl = IMDIStyle.StyleControlEvents
    Private Sub StyleControlEvents_StyleChanged() Handles StyleControlEvents.StyleChanged
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Declaring a Click event here means consumers handling Click through this type get the
    ''' button's clicks, re-raised with the button as sender.
    ''' </summary>
    Private WithEvents BtnScheduler As New MessageCenterButton
    ' New click event for button (rewrap default click behavior)
    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' The shortcut is only stored on the button, which prints its name in its top-left corner. No
    ''' key handling for it appears here.
    ''' </summary>
    Public Property Shortcut As Windows.Forms.Shortcut
        Set(value As Windows.Forms.Shortcut)
            BtnScheduler.Shortcut = value
        End Set
        Get
            Return BtnScheduler.Shortcut
        End Get
    End Property

    ' Element States of button
    Private Property iSelectionState As ButtonSelectionStates = ButtonSelectionStates._base
    ' Number of new messages
    Private iMessagesPublic As Integer = 0
    ''' <summary>
    ''' Counts have no getters. Each setter invalidates just its badge rectangle, and painting shows
    ''' any count above 99 as "99+".
    ''' </summary>
    Private iMessagesPrivate As Integer = 0
    Private iMessagesImportant As Integer = 0
    Private iMessagesSystem As Integer = 0

#Region "Updating and initialization"

    ''' <summary>
    ''' RenderImages is called here so the button has all three images before its first paint. The
    ''' button sits at the origin, and its 61-pixel width matches the x offset of the message
    ''' background in Paint.
    ''' </summary>
    Sub New()
        MyBase.New()

        ' The Layout handler forces this width again, together with the height of 65.
        Me.Width = 275
        ' Set styles
        Me.SetStyle(Windows.Forms.ControlStyles.ContainerControl, True)

        Me.BackgroundImage = My.Resources.Resources.base_bg
        Me.DoubleBuffered = True

        With BtnScheduler
            Me.Controls.Add(BtnScheduler)
            .Left = 0
            .Top = 0
        End With

        RenderImages()
    End Sub

    ''' <summary>
    ''' Each language maps to one set of three resources: the _2 image is the normal face, _1 is
    ''' hover and _3 is pressed.
    ''' </summary>
    Private Sub RenderImages()

        With BtnScheduler
            Select Case TSaver.ActiveLanguage
                Case TSaver.Languages.cs
                    .Image = My.Resources.msg_CZ_2
                    .ImageHover = My.Resources.msg_CZ_1
                    .ImagePressed = My.Resources.msg_CZ_3
                Case TSaver.Languages.de
                    .Image = My.Resources.msg_DE_2
                    .ImageHover = My.Resources.msg_DE_1
                    .ImagePressed = My.Resources.msg_DE_3
                Case TSaver.Languages.en
                    .Image = My.Resources.msg_EN_2
                    .ImageHover = My.Resources.msg_EN_1
                    .ImagePressed = My.Resources.msg_EN_3
                Case TSaver.Languages.hu
                    .Image = My.Resources.msg_HU_2
                    .ImageHover = My.Resources.msg_HU_1
                    .ImagePressed = My.Resources.msg_HU_3
                Case TSaver.Languages.pl
                    .Image = My.Resources.msg_PL_2
                    .ImageHover = My.Resources.msg_PL_1
                    .ImagePressed = My.Resources.msg_PL_3
                Case TSaver.Languages.sk
                    .Image = My.Resources.msg_SK_2
                    .ImageHover = My.Resources.msg_SK_1
                    .ImagePressed = My.Resources.msg_SK_3
                ' Any language without its own set gets the cs images.
                Case Else
                    .Image = My.Resources.msg_CZ_2
                    .ImageHover = My.Resources.msg_CZ_1
                    .ImagePressed = My.Resources.msg_CZ_3
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Runs on every layout pass, so sizes set by the designer, docking or anchoring are
    ''' overridden. All badge coordinates assume this 275 by 65 area.
    ''' </summary>
    Private Sub IMDIMessageCenter_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Me.Width = 275
        Me.Height = 65
    End Sub
    ''' <summary>
    ''' Disposes the child button, detaches the shared style handler and disposes the shared font.
    ''' After this, GetFont returns a disposed font.
    ''' </summary>
    Private Sub IMDIMessageCenter_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' fix to properly dispose scheduler buton
        BtnScheduler.Dispose()
        StyleControlEvents = Nothing
        iFont.Dispose()
    End Sub

    ''' <summary>
    ''' The parent draws its strip across its full width, and the button draws its own strip, so
    ''' both are updated together.
    ''' </summary>
    Public Property Selected As ButtonSelectionStates
        Get
            Return iSelectionState
        End Get
        Set(value As ButtonSelectionStates)
            iSelectionState = value
            BtnScheduler.Selected = value
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Only the badge rectangle is invalidated, because the label beside it does not change with
    ''' the count.
    ''' </summary>
    Public WriteOnly Property MessagesPublic As Integer
        Set(value As Integer)
            iMessagesPublic = value
            Me.Invalidate(RegionIndicatorPublic)
        End Set
    End Property
    Public WriteOnly Property MessagesPrivate As Integer
        Set(value As Integer)
            iMessagesPrivate = value
            Me.Invalidate(RegionIndicatorPrivate)
        End Set
    End Property
    Public WriteOnly Property MessagesImportant As Integer
        Set(value As Integer)
            iMessagesImportant = value
            Me.Invalidate(RegionIndicatorImportatnt)
        End Set
    End Property
    Public WriteOnly Property MessagesSystem As Integer
        Set(value As Integer)
            iMessagesSystem = value
            Me.Invalidate(RegionIndicatorSystem)
        End Set
    End Property

#End Region

#Region "Drawing and events"

    ''' <summary>
    ''' Paint order is the message background at x = 61, to the right of the button, then the four
    ''' groups, then the selection strip last so it lies on top. The _base state draws no strip.
    ''' </summary>
    Private Sub MyContainer_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Background of messages
        Using bm As Bitmap = My.Resources.zpravy_bg
            e.Graphics.DrawImageUnscaled(bm, 61, 0)
        End Using
        ' Background of groups of messages
        ' Public messages
        Call PaintGroupPublic(e)
        ' Private messages
        Call PaintGroupPrivate(e)
        ' System messages
        Call PaintGroupSystem(e)
        ' Important messages
        Call PaintGroupImportatnt(e)
        Select Case iSelectionState
            Case ButtonSelectionStates.selected
                Using bm As Bitmap = IMDIStyle.ImageMainButtonActiveStripLarge
                    ' The strip is bottom-aligned: with Height 65, a strip 4 pixels tall would
                    ' start at y = 61.
                    e.Graphics.DrawImageUnscaled(bm, 0, Me.Height - bm.Height, Me.Width, bm.Height)
                End Using
            Case ButtonSelectionStates.selecting
                Using bm As Bitmap = My.Resources.strip_selected1gray
                    e.Graphics.DrawImageUnscaled(bm, 0, Me.Height - bm.Height, Me.Width, bm.Height)
                End Using
        End Select
    End Sub

    ''' <summary>
    ''' Sets quality modes, draws the badge background one pixel left of the count box, centers the
    ''' count in it, then draws the label in the text box to its right.
    ''' </summary>
    Private Sub PaintGroupPublic(ByVal pe As PaintEventArgs)
        pe.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        pe.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        pe.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality

        ' Background indicator
        Using bmp As Bitmap = My.Resources.zpravy_pocet
            pe.Graphics.DrawImageUnscaled(bmp, RegionIndicatorPublic.Left - 1, RegionIndicatorPublic.Top)
        End Using

        ' Draw number of messages
        Dim flags As TextFormatFlags = GetFlags()
        flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        Dim colorNormal As Color = Color.White
        ' Of the four groups, only the public one grays its count when it is zero or negative. The
        ' others always draw white.
        If (Me.iMessagesPublic > 0) Then
            colorNormal = Color.White
        Else
            colorNormal = Color.Silver
        End If

        ' For example, 150 is drawn as "99+" and 42 as "42".
        If Me.iMessagesPublic > 99 Then
            TextRenderer.DrawText(pe.Graphics, "99+", GetFont, RegionIndicatorPublic, colorNormal, flags)
        Else
            ' The integer count is converted implicitly to the text argument of DrawText.
            TextRenderer.DrawText(pe.Graphics, Me.iMessagesPublic, GetFont, RegionIndicatorPublic, colorNormal, flags)
        End If

        ' Draw label
        flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        TextRenderer.DrawText(pe.Graphics, LabelPublic, GetFont, RegionIndicatorPublicText, Color.White, flags)
    End Sub
    ''' <summary>
    ''' Same layout as the public group, one row lower at y = 36. The count is always white, and
    ''' GetFlags is passed directly, giving the same centered flags.
    ''' </summary>
    Private Sub PaintGroupPrivate(ByVal pe As PaintEventArgs)
        pe.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        pe.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        pe.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality

        ' Background indicator
        Using bmp As Bitmap = My.Resources.zpravy_pocet
            pe.Graphics.DrawImageUnscaled(bmp, RegionIndicatorPrivate.Left - 1, RegionIndicatorPrivate.Top)
        End Using
        ' Draw number of messages
        Dim flags As TextFormatFlags = GetFlags()
        flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis


        If Me.iMessagesPrivate > 99 Then
            TextRenderer.DrawText(pe.Graphics, "99+", GetFont, RegionIndicatorPrivate, Color.White, GetFlags)
        Else
            TextRenderer.DrawText(pe.Graphics, Me.iMessagesPrivate, GetFont, RegionIndicatorPrivate, Color.White, GetFlags)
        End If

        ' Draw label
        flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        TextRenderer.DrawText(pe.Graphics, LabelPrivate, GetFont, RegionIndicatorPrivateText, Color.White, flags)
    End Sub
    ''' <summary>
    ''' Unlike the first two groups, the quality modes are set after the badge background has been
    ''' drawn, so they apply only to the text.
    ''' </summary>
    Private Sub PaintGroupSystem(ByVal pe As PaintEventArgs)
        ' Background indicator
        Using bmp As Bitmap = My.Resources.zpravy_pocet
            pe.Graphics.DrawImageUnscaled(bmp, RegionIndicatorSystem.Left - 1, RegionIndicatorSystem.Top)
        End Using
        ' Draw number of messages
        pe.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        pe.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        pe.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality

        Dim flags As TextFormatFlags = GetFlags()
        flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis

        If Me.iMessagesSystem > 99 Then
            TextRenderer.DrawText(pe.Graphics, "99+", GetFont, RegionIndicatorSystem, Color.White, flags)
        Else
            TextRenderer.DrawText(pe.Graphics, Me.iMessagesSystem, GetFont, RegionIndicatorSystem, Color.White, flags)
        End If
        ' Draw label
        flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        TextRenderer.DrawText(pe.Graphics, LabelSystem, GetFont, RegionIndicatorSystemText, Color.White, flags)
    End Sub
    ''' <summary>
    ''' Drawn in the right column, top row, at y = 12.
    ''' </summary>
    Private Sub PaintGroupImportatnt(ByVal pe As PaintEventArgs)
        ' Background indicator
        Using bmp As Bitmap = My.Resources.zpravy_pocet
            pe.Graphics.DrawImageUnscaled(bmp, RegionIndicatorImportatnt.Left - 1, RegionIndicatorImportatnt.Top)
        End Using
        ' Draw number of messages
        pe.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        pe.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        pe.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality

        Dim flags As TextFormatFlags = GetFlags()
        flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis

        If Me.iMessagesImportant > 99 Then
            TextRenderer.DrawText(pe.Graphics, "99+", GetFont, RegionIndicatorImportatnt, Color.White, flags)
        Else
            TextRenderer.DrawText(pe.Graphics, Me.iMessagesImportant, GetFont, RegionIndicatorImportatnt, Color.White, flags)
        End If
        ' Draw label
        flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        TextRenderer.DrawText(pe.Graphics, LabelImportant, GetFont, RegionIndicatorImportantText, Color.White, flags)
    End Sub

    ''' <summary>
    ''' Centered both ways with word ellipsis. Used for the count text in the badges.
    ''' </summary>
    Private Function GetFlags() As TextFormatFlags
        Dim flags As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis

        Return flags
    End Function
    ''' <summary>
    ''' One font is shared by every paint call and is owned by the control. It is not wrapped in
    ''' Using during painting and is disposed only on Disposed.
    ''' </summary>
    Private ReadOnly iFont As New Font("Calibri", 9, FontStyle.Regular, GraphicsUnit.Point)
    Private Function GetFont() As Font
        Return iFont
    End Function

    ''' <summary>
    ''' Badge grid: the count boxes are 28 by 16 at x = 85 and 185, on rows y = 12 and 36. Each text
    ''' box starts 2 pixels after its count box ends (85 + 28 = 113, so text starts at 115).
    ''' </summary>
    Private ReadOnly Property RegionIndicatorPublic() As Rectangle
        Get
            Return New Rectangle(New Point(85, 12), New System.Drawing.Size(28, 16))
        End Get
    End Property
    Private ReadOnly Property RegionIndicatorPublicText() As Rectangle
        Get
            Return New Rectangle(New Point(115, 12), New System.Drawing.Size(70, 16))
        End Get
    End Property
    Private ReadOnly Property RegionIndicatorPrivate() As Rectangle
        Get
            Return New Rectangle(New Point(85, 36), New System.Drawing.Size(28, 16))
        End Get
    End Property
    Private ReadOnly Property RegionIndicatorPrivateText() As Rectangle
        Get
            Return New Rectangle(New Point(115, 36), New System.Drawing.Size(70, 16))
        End Get
    End Property
    Private ReadOnly Property RegionIndicatorImportatnt() As Rectangle
        Get
            Return New Rectangle(New Point(185, 12), New System.Drawing.Size(28, 16))
        End Get
    End Property
    Private ReadOnly Property RegionIndicatorImportantText() As Rectangle
        Get
            Return New Rectangle(New Point(215, 12), New System.Drawing.Size(70, 16))
        End Get
    End Property
    Private ReadOnly Property RegionIndicatorSystem() As Rectangle
        Get
            Return New Rectangle(New Point(185, 36), New System.Drawing.Size(28, 16))
        End Get
    End Property
    Private ReadOnly Property RegionIndicatorSystemText() As Rectangle
        Get
            Return New Rectangle(New Point(215, 36), New System.Drawing.Size(70, 16))
        End Get
    End Property
    ''' <summary>
    ''' Forwards the button's click through this control's own Click event.
    ''' </summary>
    Private Sub BtnScheduler_Click(sender As Object, e As EventArgs) Handles BtnScheduler.Click
        RaiseEvent Click(sender, e)
    End Sub
#End Region

#Region "Subclass - main button"

    ''' <summary>
    ''' A 61 by 65 owner-drawn image button with hover and pressed faces, a selection strip and
    ''' optional shortcut text. The parent supplies its images and selection state.
    ''' </summary>
    Private Class MessageCenterButton
        Inherits Control

        ''' <summary>
        ''' Uses the same shared style source as the parent and is detached the same way on
        ''' Disposed.
        ''' </summary>
        Private WithEvents StyleControlEvents As StyleControl = IMDIStyle.StyleControlEvents
        Private Sub StyleControlEvents_StyleChanged() Handles StyleControlEvents.StyleChanged
            Me.Invalidate()
        End Sub

        ''' <summary>
        ''' All three images must be set before the first paint, because the paint handler draws
        ''' whichever one matches the current mouse state.
        ''' </summary>
        Public Property Image As Image
        Public Property ImageHover As Image
        Public Property ImagePressed As Image
        Public Property Shortcut As Windows.Forms.Shortcut = Windows.Forms.Shortcut.None

        Private Sub MessageCenterButton_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
            StyleControlEvents = Nothing
        End Sub

        ''' <summary>
        ''' Set by the mouse handlers below. Paint gives pressed priority over hover.
        ''' </summary>
        Private Property IsPressed As Boolean = False
        Private Property IsHovered As Boolean = False
        Private Property iSelectionState As ButtonSelectionStates = ButtonSelectionStates._base

        Public Property Selected As ButtonSelectionStates
            Get
                Return iSelectionState
            End Get
            Set(value As ButtonSelectionStates)
                iSelectionState = value
                Me.Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' AllPaintingInWmPaint with OptimizedDoubleBuffer paints off-screen in one pass. The
        ''' 65-pixel height matches the parent's forced height.
        ''' </summary>
        Sub New()
            ' Set styles
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
            ' Set default size
            Me.Width = 61
            Me.Height = 65
        End Sub

        ' Layout handler
        Private Sub CaptionButton_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
            ' Set background
            If Me.BackgroundImage Is Nothing Then Me.BackgroundImage = My.Resources.base_bg
        End Sub

        ' Mouse

        Private Sub CaptionButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
            ' Any mouse button sets the pressed face.
            Me.IsPressed = True
            Me.Invalidate()
        End Sub

        Private Sub CaptionButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
            ' Release clears the pressed face even if the pointer has already left the button.
            Me.IsPressed = False
            Me.Invalidate()
        End Sub

        Private Sub CaptionButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
            Me.IsHovered = True
            Me.Invalidate()
        End Sub

        Private Sub CaptionButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
            Me.IsHovered = False
            Me.Invalidate()
        End Sub

        ' Painting

        Private Sub CaptionButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
            ' Not hovered and not pressed shows Image, hovered and not pressed shows ImageHover,
            ' and pressed shows ImagePressed whether hovered or not.
            Select Case Me.IsHovered

                Case False

                    Select Case Me.IsPressed

                        Case False
                            e.Graphics.DrawImageUnscaled(Image, 0, 0)

                        Case True
                            e.Graphics.DrawImageUnscaled(ImagePressed, 0, 0)

                    End Select

                Case True

                    Select Case Me.IsPressed
                        Case False
                            e.Graphics.DrawImageUnscaled(ImageHover, 0, 0)
                        Case True
                            e.Graphics.DrawImageUnscaled(ImagePressed, 0, 0)
                    End Select

            End Select

            ' In the selected state the strip's vertical position comes from the strip_selected
            ' resource's height, while the style image is what gets drawn. Both bitmaps are
            ' disposed after use.
            Select Case iSelectionState
                Case ButtonSelectionStates.selected
                    Using bm As Bitmap = IMDIStyle.ImageMainButtonActiveStrip
                        Using sel As Bitmap = My.Resources.strip_selected
                            e.Graphics.DrawImageUnscaled(bm, 0, Me.Height - sel.Height, Me.Width, sel.Height)
                        End Using
                    End Using
                    Exit Select
                Case ButtonSelectionStates.selecting
                    Using bm As Bitmap = My.Resources.strip_selected_gray
                        e.Graphics.DrawImageUnscaled(bm, 0, Me.Height - bm.Height, Me.Width, bm.Height)
                    End Using
            End Select

            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
            e.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality

            ' The enum name is printed in gray, for example Shortcut.F5 appears as "F5", in the 15
            ' by 15 box at the top-left.
            If Shortcut <> Windows.Forms.Shortcut.None Then
                ' A new 7-point font is made for each paint and released by Using, unlike the
                ' parent's shared font.
                Using fnt As Font = GetMenuFont()
                    TextRenderer.DrawText(e.Graphics, Shortcut.ToString, fnt, RGShortcut, Color.Gray, GetMenuFlags)
                End Using
            End If
        End Sub

        Private ReadOnly Property RGShortcut() As Rectangle
            Get
                Return New Rectangle(2, 0, 15, 15)
            End Get
        End Property
        Private Function GetMenuFont() As Font
            Dim myFont As New Font("Calibri", 7, FontStyle.Regular, GraphicsUnit.Point)
            Return myFont
        End Function
        ''' <summary>
        ''' Centered with no ellipsis, so shortcut names longer than the 15-pixel box are simply
        ''' clipped to it.
        ''' </summary>
        Private Function GetMenuFlags() As TextFormatFlags
            Dim flags As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
            Return flags
        End Function

        ' Enum

        Public Enum ButtonState
            ' States
            base = 1
            ''' <summary>
            ''' Numbering starts at 1.
            ''' </summary>
            hover = 2
            pressed = 3
        End Enum

    End Class
#End Region
End Class
