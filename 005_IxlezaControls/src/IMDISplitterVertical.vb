' Styles an Infragistics splitter as a 10-pixel-wide docking bar whose background follows the
' shared IMDIStyle theme. It draws a centred grip and an optional top-left corner. The constructor
' subscribes to the shared StyleControlEvents, so each style change reloads the background and
' repaints the bar. Layout reapplies the same settings on every pass. CornerType chooses the
' texture painted behind the corner image, and setting it repaints the bar.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinDock

Public Class IMDISplitterVertical : Inherits UltraSplitter : Implements IDockingArea

#Region " System Rotines "

    Private WithEvents StyleControlEvents As IMDIStyle.StyleControl
    Private Sub StyleControlEvents_StyleChanged() Handles StyleControlEvents.StyleChanged
        Appearance.ImageBackground = IMDIStyle.ImageBackground
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' The value is read through IDockingArea; the panel in this library returns 995.
    ''' </summary>
    Public ReadOnly Property PriorityLevel() As Integer Implements IDockingArea.PriorityLevel
        Get
            Return 2
        End Get
    End Property

    Public Sub New()

        StyleControlEvents = IMDIStyle.StyleControlEvents
        ' By default only the grip is drawn until CornerType is set.
        iCornerType = CornerTypes.NoCorner

    End Sub

    Private Sub IMDISplitterVertical_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout

        'US Don't use any border on this splitter (Horizontal, Vertical)
        Me.DoubleBuffered = True
        ' Opaque stops the background from being erased before painting.
        Me.SetStyle(ControlStyles.Opaque Or ControlStyles.OptimizedDoubleBuffer, True)

        Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.Default
        Appearance.ImageBackground = IMDIStyle.ImageBackground
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UseAppStyling = False

        Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.None

        Me.CollapseUIType = Infragistics.Win.Misc.CollapseUIType.Default

        Me.Width = 10

    End Sub
    Private Sub IMDISplitterVertical_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Using bPic As Bitmap = My.Resources.tecky_svisle
            ' Offsets come from the control size, so the grip stays centred in the whole
            ' splitter on full and partial repaints alike.
            Dim lX As Integer = (Me.ClientSize.Width - bPic.Width) \ 2
            ' With a client height of 300 and a 40-pixel grip, lY = 130.
            Dim lY As Integer = (Me.ClientSize.Height - bPic.Height) \ 2
            e.Graphics.DrawImageUnscaled(bPic, lX, lY)
        End Using

        ' The corner image sets the size of the filled rectangle, so the texture shows only
        ' through the image's transparent pixels.
        Using SubcontrolerLeftCorn As Bitmap = IMDIStyle.ImageSubcontrolerLeftCorn

            Select Case Me.CornerType

                ' NoCorner, which can also be written as Top, draws nothing extra.
                Case CornerTypes.NoCorner
                Case CornerTypes.InactiveTab

                    Using bTexture As Bitmap = My.Resources.gray_bg, hHdrBrush As New TextureBrush(bTexture)
                        e.Graphics.FillRectangle(hHdrBrush, New Rectangle(0, 0, SubcontrolerLeftCorn.Width, SubcontrolerLeftCorn.Height))
                    End Using
                    e.Graphics.DrawImageUnscaled(SubcontrolerLeftCorn, 0, 0)

                Case CornerTypes.MainMenuBG

                    Using bTexture As Bitmap = My.Resources.status_bg, hHdrBrush As New TextureBrush(bTexture)
                        e.Graphics.FillRectangle(hHdrBrush, New Rectangle(0, 0, SubcontrolerLeftCorn.Width, SubcontrolerLeftCorn.Height))
                    End Using
                    e.Graphics.DrawImageUnscaled(SubcontrolerLeftCorn, 0, 0)

            End Select

        End Using

    End Sub

    ''' <summary>
    ''' The aliases share the integer values of the first three members, so Filled is painted like
    ''' MainMenuBG and ImageSelect like InactiveTab.
    ''' </summary>
    Public Enum CornerTypes As Integer
        NoCorner
        MainMenuBG
        InactiveTab
        ' Jmena z hlavniho okna 020 (MainFormV9): bez zalozek vyplneny roh, se zalozkami roh zalozky.
        Top = NoCorner
        Filled = MainMenuBG
        ImageSelect = InactiveTab
    End Enum

    Private iCornerType As CornerTypes
    Public Property CornerType() As CornerTypes
        Get
            Return iCornerType
        End Get
        Set(ByVal value As CornerTypes)
            ' Invalidate makes the new corner appear without waiting for a resize.
            iCornerType = value
            Me.Invalidate()
        End Set
    End Property

    Private Sub IMDISplitterVertical_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.Invalidate()
    End Sub

#End Region

End Class
