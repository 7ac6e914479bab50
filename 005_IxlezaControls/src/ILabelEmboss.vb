' Draws a label caption twice with a small offset, once in an emboss colour and once in the fore
' colour, so the text looks raised or sunken. The base label's own Text is kept empty and the
' caption lives in a separate field, which OnPaint renders itself after the base has painted the
' background and image. GetFlags and GetFont turn the Infragistics appearance into TextRenderer
' flags and a GDI font. Painting and the auto-size width measurement both use them, so measured
' and drawn text agree. Each appearance setter invalidates the control so the next paint picks up
' the change.
Imports System.ComponentModel
Imports System.Windows.Forms

<ToolboxItem(True)> _
Partial Public Class ILabelEmboss
    Inherits Infragistics.Win.Misc.UltraLabel
    Public Enum EmbossModeList
        UP = 0
        Down = 1
        ''' <summary>
        ''' Emboss and Normal share UP's value and PredefinedMode5 shares Down's, so the two Case
        ''' branches in OnPaint match every member of the enum.
        ''' </summary>
        Emboss = UP
        ' Jak je jmenuji formulare kontaktniho centra (016).
        Normal = UP
        PredefinedMode5 = Down
    End Enum

    ''' <summary>
    ''' Starts in Down mode: the emboss colour is drawn offset and the fore colour is drawn over it.
    ''' </summary>
    Private iMode As EmbossModeList = EmbossModeList.Down
    ''' <summary>
    ''' Offsets are fractional but the rectangles are integer, so CInt rounds the sums: an X of 10
    ''' plus 1.2 becomes 11, an effective shift of one pixel.
    ''' </summary>
    Private iXOffset As Single = 1.2F
    Private iYOffset As Single = 1.2F
    ''' <summary>
    ''' Opaque white is the default emboss colour.
    ''' </summary>
    Private iEmossColor As Color = Color.FromArgb(255, 255, 255)
    Private iCaption As String
    Private iAutoSize As Boolean = False

    Public Property XOffset() As Single
        Get
            Return iXOffset
        End Get
        Set(ByVal value As Single)
            iXOffset = value
            Invalidate()
        End Set
    End Property

    Public Property YOffset() As Single
        Get
            Return iYOffset
        End Get
        Set(ByVal value As Single)
            iYOffset = value
            Invalidate()
        End Set
    End Property

    Public Property EmbossMode() As EmbossModeList
        Get
            Return iMode
        End Get
        Set(ByVal value As EmbossModeList)
            iMode = value
            Invalidate()
        End Set
    End Property

    Public Property EmbossColor() As Color
        Get
            Return iEmossColor
        End Get
        Set(ByVal value As Color)
            iEmossColor = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Text always reads as empty and always stores empty in the base, so the UltraLabel paints no
    ''' text of its own and only the two caption draws in OnPaint appear; the shown text goes
    ''' through Caption.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return ""
        End Get
        Set(ByVal value As String)
            MyBase.Text = ""
        End Set
    End Property

    Public Property Caption() As String
        Get
            Return iCaption
        End Get
        Set(ByVal value As String)
            iCaption = value
            Invalidate()
            ' The resize handler is called directly so AutoSize re-measures the width for the new
            ' caption even though the control's size has not changed.
            ILabelEmboss_Resize(New Object, New EventArgs)
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        ' The base paints first so background, borders and image sit under the text drawn below.
        MyBase.OnPaint(pe)

        pe.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        pe.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        pe.Graphics.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality

        Dim iRectNormal As Rectangle
        ' With an image, the text area skips the image's width plus a 2-pixel gap on the image's
        ' side; for other alignments the whole display rectangle is used.
        If Not Me.Appearance.Image Is Nothing Then
            'Has an image associated with it. Get that area from the boundaries
            Select Case Me.Appearance.ImageHAlign
                Case Infragistics.Win.HAlign.Left
                    iRectNormal = New Rectangle(New Point(Me.DisplayRectangle.Location.X + Me.ImageSize.Width + 2, Me.DisplayRectangle.Location.Y), New Size(Me.DisplayRectangle.Size.Width - Me.ImageSize.Width - 2, Me.DisplayRectangle.Size.Height))
                Case Infragistics.Win.HAlign.Right
                    iRectNormal = New Rectangle(New Point(Me.DisplayRectangle.Location.X, Me.DisplayRectangle.Location.Y), New Size(Me.DisplayRectangle.Size.Width - Me.ImageSize.Width - 2, Me.DisplayRectangle.Size.Height))
                Case Else
                    'Consider like its not here
                    iRectNormal = New Rectangle(New Point(Me.DisplayRectangle.Location.X, Me.DisplayRectangle.Location.Y), New Size(Me.DisplayRectangle.Size.Width, Me.DisplayRectangle.Size.Height))
            End Select
        Else
            'Has no image
            iRectNormal = Me.DisplayRectangle
        End If

        'Then shift/modify by the margins
        iRectNormal.Width -= (Me.Padding.Width * 2)
        ' The padding width and height are taken off both sides before moving the origin in: a
        ' 100x20 display area with padding 3x2 becomes a rectangle at (3,2) sized 94x16.
        iRectNormal.X += Me.Padding.Width
        iRectNormal.Height -= (Me.Padding.Height * 2)
        iRectNormal.Y += Me.Padding.Height

        'Then create the additional rectangle
        Dim iRectEmboss As Rectangle = New Rectangle(New Point(CInt(iRectNormal.Location.X + iXOffset), CInt(iRectNormal.Location.Y + iYOffset)), New Size(CInt(iRectNormal.Size.Width - iXOffset), CInt(iRectNormal.Size.Height - iYOffset)))
        ' Tracing the emboss rectangle built from that example: (3+1.2, 2+1.2) rounds to (4,3),
        ' and (94-1.2, 16-1.2) rounds to 93x15. The font is disposed once both draws are done.
        Using iFont As Font = GetFont()
            Select Case iMode
                ' Drawing order matters because the later draw covers the earlier one: here the
                ' emboss colour goes down first at the offset, and the fore colour lands on top at
                ' the normal position, leaving the emboss visible below and to the right.
                Case EmbossModeList.Down
                    'First draw the text
                    TextRenderer.DrawText(pe.Graphics, iCaption, iFont, iRectEmboss, iEmossColor, GetFlags)
                    TextRenderer.DrawText(pe.Graphics, iCaption, iFont, iRectNormal, Appearance.ForeColor, GetFlags)

                ' The reverse order puts the emboss colour at the normal position and the fore
                ' colour on top at the offset.
                Case EmbossModeList.UP
                    'First draw the text
                    TextRenderer.DrawText(pe.Graphics, iCaption, iFont, iRectNormal, iEmossColor, GetFlags)
                    TextRenderer.DrawText(pe.Graphics, iCaption, iFont, iRectEmboss, Appearance.ForeColor, GetFlags)
            End Select
        End Using

    End Sub

    ''' <summary>
    ''' Builds the flags from horizontal alignment, then vertical alignment, then trimming and
    ''' wrapping. For example, Center, Middle, default trimming and WrapText off give
    ''' HorizontalCenter, VerticalCenter, WordBreak and SingleLine combined. An HAlign not listed
    ''' leaves the horizontal part at zero, which is left-aligned.
    ''' </summary>
    Private Function GetFlags() As TextFormatFlags
        Dim iFlags As TextFormatFlags
        Select Case Appearance.TextHAlign
            Case Infragistics.Win.HAlign.Center
                iFlags = TextFormatFlags.HorizontalCenter
            Case Infragistics.Win.HAlign.Default
                iFlags = TextFormatFlags.HorizontalCenter
            Case Infragistics.Win.HAlign.Left
                iFlags = TextFormatFlags.Default
            Case Infragistics.Win.HAlign.Right
                iFlags = TextFormatFlags.Right
        End Select
        Select Case Appearance.TextVAlign
            Case Infragistics.Win.VAlign.Default
                iFlags = iFlags Or TextFormatFlags.VerticalCenter
            Case Infragistics.Win.VAlign.Bottom
                iFlags = iFlags Or TextFormatFlags.Bottom
            Case Infragistics.Win.VAlign.Top
                ' Top alignment is the zero flag, so this adds nothing.
                iFlags = iFlags Or TextFormatFlags.Default
            Case Infragistics.Win.VAlign.Middle
                iFlags = iFlags Or TextFormatFlags.VerticalCenter
        End Select

        Select Case Appearance.TextTrimming
            Case Infragistics.Win.TextTrimming.Default
                iFlags = iFlags Or TextFormatFlags.WordBreak
            Case Else
                iFlags = iFlags Or TextFormatFlags.WordEllipsis
        End Select
        ' SingleLine keeps the caption on one line even when WordBreak was added above.
        If WrapText = False Then
            iFlags = iFlags Or TextFormatFlags.SingleLine
        End If
        Return iFlags
    End Function

    ''' <summary>
    ''' Bold is used only when the appearance sets it explicitly to True. A size of 0 means unset
    ''' and falls back to 8 points. Other sizes are rounded to a whole point by CType, so 10.5
    ''' becomes 10 under banker's rounding. The caller owns the returned font and must dispose it.
    ''' </summary>
    Private Function GetFont() As Font
        Dim iFont As Font
        Dim iFontStyle As FontStyle
        If Me.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True Then
            iFontStyle = FontStyle.Bold
        Else
            iFontStyle = FontStyle.Regular
        End If
        Dim iSize As Integer

        iSize = 8
        If Appearance Is Nothing Then
            iSize = 8
        ElseIf Appearance.FontData.SizeInPoints = 0 Then
            iSize = 8
        Else
            iSize = CType(Appearance.FontData.SizeInPoints, Integer)
        End If

        iFont = New Font(Appearance.FontData.Name, iSize, iFontStyle, GraphicsUnit.Point)
        Return iFont
    End Function

    Public Sub q(ByVal container As IContainer)
        container.Add(Me)

        InitializeComponent()
    End Sub

    Public Sub q()

        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As IContainer)
        ' The parameterless constructor runs first so InitializeComponent happens before the
        ' control joins the container; a Nothing container only skips that registration.
        MyClass.New()

        If (container IsNot Nothing) Then
            container.Add(Me)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Setting the value re-runs the resize handler, so turning AutoSize on fits the width at once.
    ''' </summary>
    Public Property AutoSize() As Boolean
        Get
            Return iAutoSize
        End Get
        Set(ByVal value As Boolean)
            iAutoSize = value
            ILabelEmboss_Resize(New Object, New EventArgs)
        End Set
    End Property

    ''' <summary>
    ''' When AutoSize is on, the width becomes the caption's measured width plus the padding on both
    ''' sides, while the height is left alone. The measurement uses the current size as the proposed
    ''' size and the same flags as painting. Assigning Width raises Resize again whenever the width
    ''' actually changes.
    ''' </summary>
    Private Sub ILabelEmboss_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If AutoSize Then
            Using iFont As Font = GetFont()
                Me.Width = TextRenderer.MeasureText(iCaption, iFont, Me.Size, GetFlags()).Width + (Me.Padding.Width * 2)
            End Using
        End If
    End Sub
End Class
