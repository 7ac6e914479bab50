' Draws a 32-pixel custom caption strip for a parent form. It shows a logo and centred caption
' text, window buttons docked on the right, and three selector buttons docked on the left. The
' nested button controls paint themselves from their own hover and pressed flags, and they copy
' the parent's background image so they blend into the header. A private toolbar holds the
' language popup menu, which the constructor builds. Choosing a language writes
' TSaver.ActiveLanguage and relabels the language button. The tools and fullscreen toggles keep
' state in two flags, raise events and swap icons, and F11 and F12 on the parent form call the
' same handlers. The handlers cast Parent to IForm or IMDIForm, so they expect the panel to sit
' directly on such a form.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Threading

''' <summary>
''' A Panel that also reports itself as a docking area through IDockingArea. Its child buttons and
''' its toolbar are all created in the constructor, so a new instance is usable without further
''' setup apart from being placed on a form.
''' </summary>
Public Class IMDIFormCaption
    Inherits Panel
    Implements Infragistics.Win.UltraWinDock.IDockingArea
    ''' <summary>
    ''' Owns the language popup menu and its option set. Its ToolClick event is handled below, and
    ''' its AfterToolCloseup event is watched by the language button after SetMenu hands it this
    ''' same instance.
    ''' </summary>
    Private WithEvents ITools As New IToolbar()
#Region "Defaults"
    ''' <summary>
    ''' A fixed value returned through IDockingArea. Nothing in this class reads it.
    ''' </summary>
    Public ReadOnly Property PriorityLevel As Integer Implements Infragistics.Win.UltraWinDock.IDockingArea.PriorityLevel
        Get
            Return 1000
        End Get
    End Property
    ''' <summary>
    ''' The text Paint draws inside RGCaption. It starts empty, so nothing is drawn there until
    ''' Caption is assigned.
    ''' </summary>
    Private iCaption As String = ""
#End Region

#Region "Implementation"
    ''' <summary>
    ''' The order of steps matters. The toolbar is tied to this panel and every button exists before
    ''' CreateBaseMenu runs, because AddLanguageOption calls BtnLangSelect.SetMenu.
    ''' </summary>
    Public Sub New()
        MyBase.new()
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.ContainerControl, True)
        ' Ties the toolbar to this panel as its container before any tools are added to it by
        ' CreateBaseMenu.
        ITools.DockWithinContainer = Me
        BtnClose = New CaptionButton
        BtnRestore = New CaptionButton
        BtnMinimize = New CaptionButton
        BtnFullscreen = New CaptionButton
        BtnTools = New CaptionButton
        BtnSettings = New CaptionButton
        BtnBranchSelect = New SelectorButton
        BtnWarehouseSelect = New SelectorButton
        BtnUser = New SelectorButton
        BtnLangSelect = New LanguageButton
        ' WinForms docks controls from the back of the z-order to the front, and each BringToFront
        ' below moves the newest button to the front. BtnClose therefore ends up outermost on the
        ' right. Reading leftwards from it come Restore, Minimize, Fullscreen, Tools, Settings and
        ' the language button.
        With(BtnClose)
            .Dock = DockStyle.Right
            .Image = My.Resources.top_iko_cancel1
            .ImageHover = My.Resources.top_iko_cancel2
            .ImagePressed = My.Resources.top_iko_cancel3
            Me.Controls.Add(BtnClose)
            .BringToFront()
        End With
        With(BtnRestore)
            .Dock = DockStyle.Right
            .Image = My.Resources.top_iko_win_back1
            .ImageHover = My.Resources.top_iko_win_back2
            .ImagePressed = My.Resources.top_iko_win_back3
            Me.Controls.Add(BtnRestore)
            .BringToFront()
        End With
        With(BtnMinimize)
            .Dock = DockStyle.Right
            .Image = My.Resources.top_iko_mini1
            .ImageHover = My.Resources.top_iko_mini2
            .ImagePressed = My.Resources.top_iko_mini3
            Me.Controls.Add(BtnMinimize)
            .BringToFront()
        End With
        With(BtnFullscreen)
            .Dock = DockStyle.Right
            .Image = My.Resources.top_iko_full1
            .ImageHover = My.Resources.top_iko_full2
            .ImagePressed = My.Resources.top_iko_full3
            Me.Controls.Add(BtnFullscreen)
            .BringToFront()
        End With
        With(BtnTools)
            .Dock = DockStyle.Right
            .Image = My.Resources.top_iko_tools1
            .ImageHover = My.Resources.top_iko_tools2
            .ImagePressed = My.Resources.top_iko_tools3
            Me.Controls.Add(BtnTools)
            .BringToFront()
        End With
        With(BtnSettings)
            .Dock = DockStyle.Right
            .Image = My.Resources.top_iko_set1
            .ImageHover = My.Resources.top_iko_set2
            .ImagePressed = My.Resources.top_iko_set3
            Me.Controls.Add(BtnSettings)
            .BringToFront()
        End With
        ' The width of 150 does not last. LanguageButton's own Layout handler sets Width back to
        ' 70 whenever it has a parent. The text is the enum member name in upper case, taken from
        ' ToString.
        With(BtnLangSelect)
            .Dock = DockStyle.Right
            .Width = 150
            .Text = TSaver.ActiveLanguage.ToString.ToUpper
            .SplitPipeLeft = True
            .SplitPipeRight = False
            .Padding = New Padding(2, 0, 2, 0)
            .MaximumSize = New Size(180, 50)
            Me.Controls.Add(BtnLangSelect)
            .BringToFront()
        End With

        ' The three selectors dock left after the 120-pixel left padding that Layout sets, which
        ' leaves room for the logo. Because of the BringToFront order, Branch sits leftmost, then
        ' Warehouse, then User. Width 150 is only a starting value: setting it raises Resize, and
        ' RefreshSize then recomputes the width from Text and padding while AutoSize is true.
        With(BtnBranchSelect)
            .Dock = DockStyle.Left
            .Width = 150
            .SplitPipeLeft = True
            .SplitPipeRight = False
            .Padding = New Padding(10, 0, 10, 0)
            .MaximumSize = New Size(180, 50)
            Me.Controls.Add(BtnBranchSelect)
            .BringToFront()
        End With
        With(BtnWarehouseSelect)
            .Dock = DockStyle.Left
            .Width = 150
            .SplitPipeLeft = True
            .SplitPipeRight = True
            .Padding = New Padding(10, 0, 10, 0)
            .MaximumSize = New Size(180, 50)
            Me.Controls.Add(BtnWarehouseSelect)
            .BringToFront()
        End With
        ' BtnUser gets a larger maximum width of 220. Its right edge is the left boundary of
        ' RGCaption, so a long user text narrows the caption strip.
        With(BtnUser)
            .Dock = DockStyle.Left
            .Width = 150
            .SplitPipeLeft = False
            .SplitPipeRight = True
            .Padding = New Padding(10, 0, 10, 0)
            .MaximumSize = New Size(220, 50)
            Me.Controls.Add(BtnUser)
            .BringToFront()
        End With
        ' Must run after BtnLangSelect is created, because the first AddLanguageOption call hands
        ' the new popup menu to it.
        CreateBaseMenu()
    End Sub
    Private Sub IMDIFormCaption_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Me.Controls.Remove(BtnClose)
        Me.Controls.Remove(BtnRestore)
        Me.Controls.Remove(BtnMinimize)
        Me.Controls.Remove(BtnFullscreen)
        Me.Controls.Remove(BtnTools)
        Me.Controls.Remove(BtnSettings)
        Me.Controls.Remove(BtnBranchSelect)
        Me.Controls.Remove(BtnWarehouseSelect)
    End Sub
#End Region

    ''' <summary>
    ''' The menu entries appear in the order of these calls. The first call also creates the popup
    ''' tool and the option set, and the later calls only add buttons.
    ''' </summary>
    Private Sub CreateBaseMenu()
        AddLanguageOption(TSaver.Languages.cs)
        AddLanguageOption(TSaver.Languages.sk)
        AddLanguageOption(TSaver.Languages.pl)
        AddLanguageOption(TSaver.Languages.en)
        AddLanguageOption(TSaver.Languages.de)
        AddLanguageOption(TSaver.Languages.hu)
    End Sub

    ''' <summary>
    ''' Every step first checks that its key does not already exist, so repeated calls with the same
    ''' language add nothing. The per-language key joins "Language_" with the enum through &amp;,
    ''' and VB's &amp; converts an enum to its underlying number rather than its name. A value of 2
    ''' gives "Language_2", which ITools_ToolClick later splits and parses back with Val.
    ''' </summary>
    Private Sub AddLanguageOption(ByVal Lang As TSaver.Languages)
        If Not ITools.Tools.Exists("LanguageSelector") Then
            ITools.Tools.Add(New Infragistics.Win.UltraWinToolbars.PopupMenuTool("LanguageSelector"))
            ' SetMenu runs only on the call that creates the popup, so the language button is
            ' bound to the menu once.
            BtnLangSelect.SetMenu(ITools, "LanguageSelector")
        End If
        ' All language buttons join this single option set, so their checked states form one
        ' group.
        If Not ITools.OptionSets.Exists("LanguageSelectorChoice") Then ITools.OptionSets.Add(False, "LanguageSelectorChoice")
        Dim LanguageMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = ITools.Tools("LanguageSelector")
        ' Assigned on every call with the same value, so calling again has no visible effect.
        LanguageMenu.SharedProps.Caption = "Volba jazyka"
        If Not ITools.Tools.Exists("Language_" & Lang) Then
            Dim NewButton As New Infragistics.Win.UltraWinToolbars.StateButtonTool("Language_" & Lang)
            NewButton.SharedProps.Caption = Lang.ToString.ToUpper
            ITools.Tools.Add(NewButton)
            LanguageMenu.Tools.AddTool("Language_" & Lang)
            NewButton.SharedProps.AppearancesSmall.PressedAppearance.BorderColor = Color.Transparent
            ' Attaching the option set ties this button's checked state to the other language
            ' buttons.
            NewButton.OptionSet = ITools.OptionSets("LanguageSelectorChoice")
            ' Only the language matching TSaver.ActiveLanguage at construction starts checked. If
            ' the active language is none of the six, no entry starts checked.
            If Lang = TSaver.ActiveLanguage Then NewButton.Checked = True
        End If
        LanguageMenu = Nothing
    End Sub

    ''' <summary>
    ''' Reacts only to tools whose key contains "Language_". It takes the text after the underscore,
    ''' for example "2" from "Language_2", and turns it into a number with Val. With Option Strict
    ''' off, that number converts implicitly to the language enum. The button then shows the new
    ''' value's enum name in upper case, so the menu and the button stay in step.
    ''' </summary>
    Private Sub ITools_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ITools.ToolClick
        If e.Tool.Key.Contains("Language_") Then
            TSaver.ActiveLanguage = Val(Split(e.Tool.Key, "_")(1))
            BtnLangSelect.Text = TSaver.ActiveLanguage.ToString.ToUpper
        End If
    End Sub

    ''' <summary>
    ''' Toggles only between Maximized and Normal. A minimized form, or a parent that is not an
    ''' IForm, is left unchanged.
    ''' </summary>
    Private Sub IMDIFormCaption_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick
        ' A left double-click is already handled in me_MouseDown.
        If TypeOf e Is MouseEventArgs AndAlso DirectCast(e, MouseEventArgs).Button = MouseButtons.Left Then Exit Sub
        If Me.Parent IsNot Nothing Then
            If TypeOf Me.Parent Is IForm Then
                Dim form As IForm = Me.Parent
                'collapse or expand
                If form.WindowState = FormWindowState.Maximized Then
                    form.WindowState = FormWindowState.Normal
                ElseIf form.WindowState = FormWindowState.Normal Then
                    form.WindowState = FormWindowState.Maximized
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every layout pass. Height is forced to 32, and the background image is assigned only
    ''' when none is set, so a host-supplied image survives. Padding of 120 on the left keeps the
    ''' docked selectors clear of the logo, which Paint draws from x 15 to 85. Child buttons copy
    ''' this background image in their own Layout handlers.
    ''' </summary>
    Private Sub IMDIFormCaption_Layout(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Me.Height = 32
        If Me.BackgroundImage Is Nothing Then Me.BackgroundImage = My.Resources.FormHeader_bg
        Me.Padding = New Padding(120, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Only the left button is handled. Mouse capture is released first. A double press (Clicks =
    ''' 2) toggles the parent IForm between Maximized and Normal here. Any other left press is
    ''' passed on as a message addressed to the parent's window handle.
    ''' </summary>
    Private Sub me_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            Me.Capture = False
            If e.Clicks = 2 Then
                If Me.Parent IsNot Nothing Then
                    If TypeOf Me.Parent Is IForm Then
                        Dim form As IForm = Me.Parent
                        'collapse or expand
                        If form.WindowState = FormWindowState.Maximized Then
                            form.WindowState = FormWindowState.Normal
                        ElseIf form.WindowState = FormWindowState.Normal Then
                            form.WindowState = FormWindowState.Maximized
                        End If
                    End If
                End If
            Else
                ' Uses Me.Parent.Handle without a null check, so this branch expects the panel to
                ' have a parent.
                Dim msg As Message = Message.Create(Me.Parent.Handle, &HA1, New IntPtr(2), IntPtr.Zero)
                Me.DefWndProc(msg)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The setter invalidates only RGCaption rather than the whole panel, so changing the caption
    ''' repaints just the centre strip.
    ''' </summary>
    Public Property Caption As String
        Get
            Return iCaption
        End Get
        Set(ByVal Value As String)
            iCaption = Value
            Invalidate(RGCaption)
        End Set
    End Property
    ''' <summary>
    ''' The logo is drawn scaled to 70 by 18 at (15, 8), inside the left padding. Each My.Resources
    ''' access creates a new Bitmap, so disposing it after drawing leaves the resource usable for
    ''' the next paint. The caption is centred in RGCaption and trimmed with an ellipsis when it
    ''' does not fit.
    ''' </summary>
    Private Sub IMDIFormCaption_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Using b As Bitmap = My.Resources.logo_ixleza
            e.Graphics.DrawImage(CType(b, Image), 15, 8, 70, 18)
        End Using

        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        e.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        e.Graphics.CompositingQuality = CompositingQuality.HighQuality

        Using f As Font = GetMenuFont()
            TextRenderer.DrawText(e.Graphics, iCaption, f, RGCaption, Color.Gainsboro, GetMenuFlags)
        End Using
    End Sub

    ''' <summary>
    ''' Returns a new Font on each call, so every caller wraps it in Using to release it after
    ''' drawing.
    ''' </summary>
    Private Function GetMenuFont() As Font
        Return New Font("Calibri", 10, FontStyle.Bold, GraphicsUnit.Point)
    End Function
    Private Function GetMenuFlags() As TextFormatFlags
        Return TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
    End Function


#Region "Nadpis"
    Private ReadOnly Property RGCaption() As Rectangle
        Get
            ' The free strip between the right edge of BtnUser and the left edge of BtnLangSelect.
            ' This is the same as BtnLangSelect.Left - BtnUser.Right. Example: Width 1200, BtnUser
            ' ending at 600, BtnLangSelect at 1000 gives (1200 - 600) - (1200 - 1000) = 400 px. Both
            ' buttons must already be laid out for this to be meaningful.
            Return New Rectangle(BtnUser.Left + BtnUser.Width, 0, ((Me.Width - (BtnUser.Left + BtnUser.Width)) - (Me.Width - BtnLangSelect.Left)), Me.Height)
        End Get
    End Property
    ''' <summary>
    ''' Setting the text makes the selector run RefreshSize and change its width. The left-docked
    ''' layout then shifts BtnUser, which also moves RGCaption. The warehouse and user properties
    ''' below work the same way.
    ''' </summary>
    Public Property MenuBranchText As String
        Get
            Return BtnBranchSelect.Text
        End Get
        Set(value As String)
            BtnBranchSelect.Text = value
        End Set
    End Property
    Public Property MenuWarehouseText As String
        Get
            Return BtnWarehouseSelect.Text
        End Get
        Set(value As String)
            BtnWarehouseSelect.Text = value
        End Set
    End Property
    Public Property MenuUserText As String
        Get
            Return BtnUser.Text
        End Get
        Set(value As String)
            BtnUser.Text = value
        End Set
    End Property
#End Region

    'TLACITKO ZAVRIT
    Private WithEvents BtnClose As CaptionButton
    ''' <summary>
    ''' Casts Parent to IForm, so clicking requires the panel to be hosted on an IForm.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        CType(Me.Parent, IForm).Close()
    End Sub

    'TLACITKO MINIMALIZOVAT
    Private WithEvents BtnMinimize As CaptionButton
    ''' <summary>
    ''' Minimizes the parent form. The restore icon is not changed here, because SetButtonImages
    ''' sets an icon only for the Normal and Maximized states.
    ''' </summary>
    Private Sub BtnMinimize_Click(sender As Object, e As EventArgs) Handles BtnMinimize.Click
        CType(Me.Parent, IForm).WindowState = FormWindowState.Minimized
    End Sub

    'TLACITKO RESTORE
    Private WithEvents BtnRestore As CaptionButton
    ''' <summary>
    ''' Swaps the parent between Maximized and Normal and leaves a Minimized form unchanged. The
    ''' icon follows later, when SetButtonImages runs from this panel's Resize handler.
    ''' </summary>
    Private Sub BtnRestore_Click(sender As Object, e As EventArgs) Handles BtnRestore.Click
        If CType(Me.Parent, IForm).WindowState = FormWindowState.Maximized Then
            CType(Me.Parent, IForm).WindowState = FormWindowState.Normal
        ElseIf CType(Me.Parent, IForm).WindowState = FormWindowState.Normal Then
            CType(Me.Parent, IForm).WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Public fields so a host can reach these buttons directly. Settings clicks are also forwarded
    ''' through OnSettingClick.
    ''' </summary>
    Public WithEvents BtnFullscreen As CaptionButton
    Public WithEvents BtnTools As CaptionButton
    Public WithEvents BtnSettings As CaptionButton
    Public WithEvents BtnBranchSelect As SelectorButton
    Public WithEvents BtnWarehouseSelect As SelectorButton
    Public WithEvents BtnUser As SelectorButton
    Public WithEvents BtnLangSelect As LanguageButton

    'Nastavi ikony tlacitek
    Private Sub SetButtonImages()
        ' The restore button shows the win_back images while the parent is Normal and the win
        ' images while it is Maximized. In any other state, it keeps whatever images were set
        ' last.
        If CType(Me.Parent, IForm).WindowState = FormWindowState.Normal Then
            BtnRestore.Image = My.Resources.top_iko_win_back1
            BtnRestore.ImageHover = My.Resources.top_iko_win_back2
            BtnRestore.ImagePressed = My.Resources.top_iko_win_back3
        ElseIf CType(Me.Parent, IForm).WindowState = FormWindowState.Maximized Then
            BtnRestore.Image = My.Resources.top_iko_win1
            BtnRestore.ImageHover = My.Resources.top_iko_win2
            BtnRestore.ImagePressed = My.Resources.top_iko_win3
        End If
        ' The fullscreen icon follows WorkplaceMaximized: the full images when it is false and the
        ' full_back images when it is true. Dock is reassigned to Right with the same value in
        ' both branches.
        If Not WorkplaceMaximized Then
            With BtnFullscreen
                .Dock = DockStyle.Right
                .Image = My.Resources.top_iko_full1
                .ImageHover = My.Resources.top_iko_full2
                .ImagePressed = My.Resources.top_iko_full3
            End With
        Else
            With BtnFullscreen
                .Dock = DockStyle.Right
                .Image = My.Resources.top_iko_full_back1
                .ImageHover = My.Resources.top_iko_full_back2
                .ImagePressed = My.Resources.top_iko_full_back3
            End With
        End If
        ' Repaints the whole panel, including the caption text and logo, after the icon swap.
        Me.Invalidate()
    End Sub


    ''' <summary>
    ''' Refreshes the icons whenever the panel resizes, but only while it sits directly on an IForm.
    ''' The SetButtonImages cast would fail for any other parent.
    ''' </summary>
    Private Sub IMDIFormCaption_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Parent IsNot Nothing Then
            If TypeOf Me.Parent Is IForm Then
                SetButtonImages()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Both events carry the new value of their flag and are raised before the icons are refreshed.
    ''' </summary>
    Public Event OnToolsVisibleChanged(Visible As Boolean)
    Public Event OnWorkplaceMaximize(Maximized As Boolean)

    Public ReadOnly Property WorkplaceMaximized() As Boolean
        Get
            Return iWorkplaceMaximized
        End Get
    End Property
    Public ReadOnly Property ToolsVisible() As Boolean
        Get
            Return iToolsVisible
        End Get
    End Property

    ''' <summary>
    ''' Backing flags for the two read-only properties. They start as not maximized and tools
    ''' visible, and only the two click handlers below change them, including when those handlers
    ''' are reached through the F11 and F12 hotkeys.
    ''' </summary>
    Dim iWorkplaceMaximized As Boolean = False
    Dim iToolsVisible As Boolean = True
    ''' <summary>
    ''' Flips iToolsVisible and reports the new value, so listeners decide what to show or hide.
    ''' SetButtonImages sets no image for BtnTools, so its icon stays the same in both states.
    ''' </summary>
    Private Sub BtnTools_Click(sender As Object, e As EventArgs) Handles BtnTools.Click
        If iToolsVisible Then
            iToolsVisible = False
        Else
            iToolsVisible = True
        End If
        RaiseEvent OnToolsVisibleChanged(iToolsVisible)
        SetButtonImages()
    End Sub
    ''' <summary>
    ''' Flips iWorkplaceMaximized. For example, a false value becomes true,
    ''' OnWorkplaceMaximize(True) is raised, and SetButtonImages then switches the button to the
    ''' full_back images.
    ''' </summary>
    Private Sub BtnFullscreen_Click(sender As Object, e As EventArgs) Handles BtnFullscreen.Click
        If iWorkplaceMaximized Then
            iWorkplaceMaximized = False
        Else
            iWorkplaceMaximized = True
        End If
        RaiseEvent OnWorkplaceMaximize(iWorkplaceMaximized)
        SetButtonImages()
    End Sub
    ''' <summary>
    ''' Carries no arguments. The host decides what a settings click opens.
    ''' </summary>
    Public Event OnSettingClick()
    Private Sub BtnSettings_Click(sender As Object, e As EventArgs) Handles BtnSettings.Click
        RaiseEvent OnSettingClick()
    End Sub

#Region "Hotkeys"
    ''' <summary>
    ''' WithEvents, so each assignment in ParentChanged moves the KeyDown subscription to the new
    ''' parent.
    ''' </summary>
    Private WithEvents MainForm As IMDIForm
    ''' <summary>
    ''' The implicit conversion to IMDIForm requires the parent to be one. KeyPreview makes the form
    ''' receive keys before its focused child control, which lets the hotkeys work anywhere on it.
    ''' When the parent becomes Nothing, MainForm keeps its previous value.
    ''' </summary>
    Private Sub IMDIFormCaption_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        If Me.Parent IsNot Nothing Then
            MainForm = Me.Parent
            MainForm.KeyPreview = True
        End If
    End Sub
    ''' <summary>
    ''' F11 and F12 call the click handlers directly, passing the KeyEventArgs as the EventArgs.
    ''' Refresh repaints at once. e.Handled is left unset, so the focused control still receives the
    ''' key.
    ''' </summary>
    Private Sub MainForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MainForm.KeyDown
        Select Case e.KeyCode
            Case Keys.F11 : BtnTools_Click(sender, e) : Me.Refresh()
            Case Keys.F12 : BtnFullscreen_Click(sender, e) : Me.Refresh()
        End Select
    End Sub
#End Region

#Region "CaptionButton"
    ''' <summary>
    ''' An icon-only button whose Image, ImageHover and ImagePressed are chosen from its own hover
    ''' and pressed flags at paint time. It is 32 pixels wide by default.
    ''' </summary>
    Public Class CaptionButton
        Inherits Control
        Public Enum ButtonState
            base = 1
            hover = 2
            pressed = 3
        End Enum
        Public Sub New()
            MyBase.New()
            ' Double buffering combined with painting everything in WM_PAINT avoids a separate
            ' background erase.
            Me.SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            Me.Width = 32
        End Sub


        Public Property Image As Image
            Get
                Return iImage
            End Get
            Set(value As Image)
                iImage = value
            End Set
        End Property
        Public Property ImageHover As Image
            Get
                Return iImageHover
            End Get
            Set(value As Image)
                iImageHover = value
            End Set
        End Property
        Public Property ImagePressed As Image
            Get
                Return iImagePressed
            End Get
            Set(value As Image)
                iImagePressed = value
            End Set
        End Property

        Private iImage As Image = Nothing
        Private iImageHover As Image = Nothing
        Private iImagePressed As Image = Nothing

        ''' <summary>
        ''' Takes the parent's background image at each layout so the button blends into the header
        ''' strip. The value copied is whatever the parent holds when this layout runs.
        ''' </summary>
        Private Sub CaptionButton_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
            If Me.Parent IsNot Nothing Then
                Me.BackgroundImage = Me.Parent.BackgroundImage
            End If
        End Sub

        ''' <summary>
        ''' Set by the mouse handlers below, and each change is followed by Invalidate so Paint
        ''' picks the matching image.
        ''' </summary>
        Private Property IsPressed As Boolean = False
        Private Property IsHovered As Boolean = False

        Private Sub CaptionButton_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
            IsPressed = True
            Invalidate()
        End Sub
        Private Sub CaptionButton_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
            IsPressed = False
            Invalidate()
        End Sub
        Private Sub CaptionButton_MouseEnter(sender As Object, e As System.EventArgs) Handles Me.MouseEnter
            IsHovered = True
            Invalidate()
        End Sub
        Private Sub CaptionButton_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
            IsHovered = False
            Invalidate()
        End Sub

        ''' <summary>
        ''' Pressed takes priority over hover, so a pressed button always shows ImagePressed, and
        ''' Image appears only when neither flag is set. All three images must be assigned before
        ''' the first paint, because DrawImage receives whichever one is selected. The caption's
        ''' constructor assigns all of them. A one-pixel separator is drawn down the left edge.
        ''' </summary>
        Private Sub CaptionButton_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
            If Not IsHovered Then
                If Not IsPressed Then
                    e.Graphics.DrawImage(Image, 0, 0, 34, 32)

                Else
                    e.Graphics.DrawImage(ImagePressed, 0, 0, 34, 32)
                End If
            Else
                If Not IsPressed Then
                    e.Graphics.DrawImage(ImageHover, 0, 0, 34, 32)
                Else
                    e.Graphics.DrawImage(ImagePressed, 0, 0, 34, 32)
                End If
            End If
            Using b As Bitmap = My.Resources.top_iko_separator
                e.Graphics.DrawImage(CType(b, Image), 0, 0, 1, Me.Height)
            End Using
        End Sub
    End Class
#End Region

#Region "SelectorButton"

    ''' <summary>
    ''' A text button that opens a popup menu from a toolbar on mouse down and sizes itself to its
    ''' text. It can show a blinking highlight that a worker thread drives.
    ''' </summary>
    Public Class SelectorButton
        Inherits Control
        Public Enum ButtonState
            base = 1
            hover = 2
            pressed = 3
        End Enum
        Public Sub New()
            MyBase.New()
            Me.SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        ''' <summary>
        ''' When true, Paint draws the arrow 18 pixels from the right edge and takes 8 pixels off
        ''' the text area.
        ''' </summary>
        Public Property ArrowVisible As Boolean = True
        ''' <summary>
        ''' Every text change triggers RefreshSize, so the width follows the text.
        ''' </summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                RefreshSize()
            End Set
        End Property
        Private WithEvents iTools As IToolbar = Nothing
        Private iToolsKey As String = ""
        ''' <summary>
        ''' MouseDown calls iTools.ShowPopup with iToolsKey, so a toolbar and key must be assigned
        ''' here before the button is pressed. The field is WithEvents, so this toolbar's closeup
        ''' event also clears the pressed state.
        ''' </summary>
        Public Sub SetMenu(ByVal t As IToolbar, ByVal Key As String)
            iTools = t
            iToolsKey = Key
        End Sub
        Public Property SplitPipeLeft As Boolean = True
        Public Property SplitPipeRight As Boolean = True
        Private Sub CaptionButton_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
            If Me.Parent IsNot Nothing Then
                Me.BackgroundImage = Me.Parent.BackgroundImage
            End If
        End Sub

        ''' <summary>
        ''' The popup opens at the button's bottom-left corner, converted to screen coordinates.
        ''' IsPressed stays true after the mouse is released and is cleared only by the toolbar's
        ''' AfterToolCloseup.
        ''' </summary>
        Private Sub CaptionButton_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
            IsPressed = True
            Invalidate()
            iTools.ShowPopup(iToolsKey, Me.PointToScreen(New Point(0, Me.Height)))
        End Sub
        ''' <summary>
        ''' Only repaints. Clearing IsPressed is left to the closeup handler, so the button keeps
        ''' its pressed look while the menu is open.
        ''' </summary>
        Private Sub CaptionButton_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
            Invalidate()
        End Sub
        Private Sub CaptionButton_MouseEnter(sender As Object, e As System.EventArgs) Handles Me.MouseEnter
            IsHovered = True
            Invalidate()
        End Sub
        Private Sub CaptionButton_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
            IsHovered = False
            Invalidate()
        End Sub

        Public Property AutoSize As Boolean = True
        Private Property IsPressed As Boolean = False
        Private Property IsHovered As Boolean = False

        ''' <summary>
        ''' Measures the text in the 9-point menu font and adds the left padding, the right padding
        ''' and 16. For example, text 90 wide with padding 10 and 10 gives 126, and MaximumSize caps
        ''' larger results. A width change raises Resize, which calls this method again. That second
        ''' pass computes the same width, so the calls stop there.
        ''' </summary>
        Private Sub RefreshSize()
            If AutoSize Then
                Using font As Font = GetMenuFont()
                    Me.Width = TextRenderer.MeasureText(Me.Text, font).Width + Me.Padding.Left + Me.Padding.Right + 16
                End Using
            End If
            Invalidate()
        End Sub

        'Vykresleni tlacitka
        Private Sub CaptionButton_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
            Dim HoveredColor As Color = Color.White
            ' HoveredColor starts white. It turns Gainsboro once the button is hovered or pressed
            ' and black while the highlight artwork is drawn. When idle with no highlight, nothing
            ' is filled and the background image shows through. Pressed uses the darker TC2 and
            ' hover alone uses TC1. Only e.ClipRectangle is filled.
            Dim TC1 As Color = Color.FromArgb(60, 60, 60)
            Dim TC2 As Color = Color.FromArgb(30, 30, 30)

            'Podbarvovani mista
            If Not IsHovered Then
                If IsPressed Then
                    Using w As New SolidBrush(TC2)
                        e.Graphics.FillRectangle(w, e.ClipRectangle)
                    End Using
                    HoveredColor = Color.Gainsboro
                End If
            Else
                If Not IsPressed Then
                    Using w As New SolidBrush(TC1)
                        e.Graphics.FillRectangle(w, e.ClipRectangle)
                    End Using
                    HoveredColor = Color.Gainsboro
                Else
                    Using w As New SolidBrush(TC2)
                        e.Graphics.FillRectangle(w, e.ClipRectangle)
                    End Using
                    HoveredColor = Color.Gainsboro
                End If
            End If

            'Zvyrazneni tlacitka
            If IsHighlighted Then
                'Kresleni kulate buttony
                Dim Up As Integer = 5
                Dim Left As Integer = 6
                ' When idle, the highlight alternates between two sets of artwork based on
                ' iHighliteLevel: level 0 uses the "1" images and level 1 uses the "2" images.
                ' When hovered or pressed, it always uses the "1" images. The geometry puts the
                ' left cap at x 6 and the right cap at Width minus 17, with the middle between
                ' them. At width 126, the right cap sits at 109 and the middle runs from 17 with
                ' width 92.
                If Not IsHovered And Not IsPressed Then
                    If iHighliteLevel = 0 Then
                        'Vykresleni 1
                        'Leve T
                        Using BL1 As Bitmap = My.Resources.yellow_but_left1
                            e.Graphics.DrawImageUnscaled(BL1, Left, Up, 11, 21)
                        End Using
                        'PRave T
                        Using BR1 As Bitmap = My.Resources.yellow_but_right1
                            e.Graphics.DrawImageUnscaled(BR1, Me.Width - Left - 11, Up, 11, 21)
                        End Using
                        'Prostredni s patternem
                        Dim Box As Rectangle = New Rectangle(Left + 11, Up, Me.Width - Left * 2 - 22, 21)
                        Using BM1 As Bitmap = My.Resources.yellow_but_middle1
                            ' The middle bitmap is tiled across the box with alternate tiles
                            ' mirrored, so any width can be filled.
                            Using T As New TextureBrush(BM1, WrapMode.TileFlipXY)
                                e.Graphics.FillRectangle(T, Box)
                            End Using
                        End Using
                        HoveredColor = Color.Black
                    ElseIf iHighliteLevel = 1 Then
                        'Vykresleni 2
                        'Leve T
                        Using BL1 As Bitmap = My.Resources.yellow_but_left2
                            e.Graphics.DrawImageUnscaled(BL1, Left, Up, 11, 21)
                        End Using
                        'PRave T
                        Using BR1 As Bitmap = My.Resources.yellow_but_right2
                            e.Graphics.DrawImageUnscaled(BR1, Me.Width - Left - 11, Up, 11, 21)
                        End Using
                        'Prostredni s patternem
                        Dim Box As Rectangle = New Rectangle(Left + 11, Up, Me.Width - Left * 2 - 22, 21)
                        Using BM1 As Bitmap = My.Resources.yellow_but_middle2
                            Using T As New TextureBrush(BM1, WrapMode.TileFlipXY)
                                e.Graphics.FillRectangle(T, Box)
                            End Using
                        End Using
                        HoveredColor = Color.Black
                    End If
                Else
                    'Shodne se zvyraznenim, jen zmena zvyraznovacicho stavu
                    'Vykresleni 1
                    'Leve T
                    Using BL1 As Bitmap = My.Resources.yellow_but_left1
                        e.Graphics.DrawImageUnscaled(BL1, Left, Up, 11, 21)
                    End Using
                    'PRave T
                    Using BR1 As Bitmap = My.Resources.yellow_but_right1
                        e.Graphics.DrawImageUnscaled(BR1, Me.Width - Left - 11, Up, 11, 21)
                    End Using
                    'Prostredni s patternem
                    Dim Box As Rectangle = New Rectangle(Left + 11, Up, Me.Width - Left * 2 - 22, 21)
                    Using BM1 As Bitmap = My.Resources.yellow_but_middle1
                        Using T As New TextureBrush(BM1, WrapMode.TileFlipXY)
                            e.Graphics.FillRectangle(T, Box)
                        End Using
                    End Using
                    HoveredColor = Color.Black
                End If
            End If

            ' The separators are one pixel wide, at x 0 and x Width minus 1, each stretched to the
            ' full height.
            If SplitPipeLeft Then
                Using b As Bitmap = My.Resources.top_iko_separator
                    e.Graphics.DrawImage(CType(b, Image), 0, 0, 1, Me.Height)
                End Using
            End If
            If SplitPipeRight Then
                Using b As Bitmap = My.Resources.top_iko_separator
                    e.Graphics.DrawImage(CType(b, Image), Me.Width - 1, 0, 1, Me.Height)
                End Using
            End If
            If ArrowVisible Then
                Using b As Bitmap = My.Resources.menu_rozbalit
                    e.Graphics.DrawImageUnscaled(b, Me.Width - 18, 13)
                End Using
            End If
            ' The text area is the width minus both paddings and the 8 pixels reserved for the
            ' arrow. At width 126 with padding 10 and 10, that leaves 98 pixels, and the text is
            ' centred with an ellipsis when it is longer.
            Dim TextRec As Rectangle = New Rectangle(
                Me.Padding.Left,
                0,
                Me.Width - Me.Padding.Left - IIf(ArrowVisible, 8, 0) - Me.Padding.Right,
                Me.Height)
            e.Graphics.SmoothingMode = SmoothingMode.HighQuality
            e.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
            e.Graphics.CompositingQuality = CompositingQuality.HighQuality
            Using f As Font = GetMenuFont()
                TextRenderer.DrawText(e.Graphics, Text, f, TextRec, HoveredColor, GetMenuFlags)
            End Using
        End Sub

        Private Function GetMenuFont() As Font
            Return New Font("Calibri", 9, FontStyle.Regular, GraphicsUnit.Point)
        End Function
        Private Function GetMenuFlags() As TextFormatFlags
            Return TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        End Function

        ''' <summary>
        ''' Stops the blink thread if IsHighlighted was ever assigned.
        ''' </summary>
        Private Sub SelectorButton_Disposed(ByVal sender As Object, e As System.EventArgs) Handles Me.Disposed
            If HLThread IsNot Nothing Then
                HLThread.Abort()
            End If
        End Sub

        Private iIsHighlighted As Boolean = False
        ''' <summary>
        ''' Starts at 1, so the first blink cycle switches to level 0 and shows the "1" artwork for
        ''' 300 ms, then switches to level 1 for 800 ms.
        ''' </summary>
        Private iHighliteLevel As Integer = 1
        Private HLThread As Thread
        ''' <summary>
        ''' Every assignment, true or false, aborts any running blink thread and starts a new one.
        ''' When the value is false, the new thread's loop ends at once and it invalidates a single
        ''' time, which repaints the button without the highlight.
        ''' </summary>
        Public Property IsHighlighted As Boolean
            Get
                Return iIsHighlighted
            End Get
            Set(value As Boolean)
                iIsHighlighted = value
                Invalidate()
                If HLThread Is Nothing Then
                    HLThread = New Threading.Thread(AddressOf HLBlink)
                    HLThread.Start()
                Else
                    HLThread.Abort()
                    HLThread = New Threading.Thread(AddressOf HLBlink)
                    HLThread.Start()
                End If
            End Set
        End Property
        ''' <summary>
        ''' Runs on the worker thread and rereads iIsHighlighted before each cycle. One full blink
        ''' cycle lasts 300 + 800 = 1100 ms. The final Invalidate repaints the button after the flag
        ''' turns false.
        ''' </summary>
        Private Sub HLBlink()
            Do While iIsHighlighted
                If iHighliteLevel = 0 Then
                    iHighliteLevel = 1
                    Invalidate()
                    System.Threading.Thread.Sleep(800)
                Else
                    iHighliteLevel = 0
                    Invalidate()
                    System.Threading.Thread.Sleep(300)
                End If
            Loop
            Invalidate()
        End Sub

        ''' <summary>
        ''' Keeps the width tied to the text even when a container or a direct assignment changes
        ''' it.
        ''' </summary>
        Private Sub SelectorButton_Resize(sender As Object, e As EventArgs) Handles Me.Resize
            RefreshSize()
        End Sub

        ''' <summary>
        ''' Fires for any closeup in the assigned toolbar, not only this button's popup, and clears
        ''' the pressed look.
        ''' </summary>
        Private Sub iMainToolbar_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles iTools.AfterToolCloseup
            IsPressed = False
            Invalidate()
        End Sub
    End Class
#End Region

#Region "LanguageButton"

    ''' <summary>
    ''' A language button with a globe image and text. Its width is fixed at 70 by its Layout
    ''' handler, and it uses the same hover, pressed and highlight painting as SelectorButton.
    ''' </summary>
    Public Class LanguageButton
        Inherits Control

        ''' <summary>
        ''' Unlike SelectorButton, a text change only repaints, because the width here is fixed.
        ''' </summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property
        Public Enum ButtonState
            base = 1
            hover = 2
            pressed = 3
        End Enum
        Private WithEvents iTools As IToolbar = Nothing
        Private iToolsKey As String = ""
        Public Sub SetMenu(ByVal t As IToolbar, ByVal Key As String)
            iTools = t
            iToolsKey = Key
        End Sub
        Public Sub New()
            MyBase.New()
            Me.SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            Me.Width = 70
        End Sub


        Public Property SplitPipeLeft As Boolean = True
        Public Property SplitPipeRight As Boolean = True

        ''' <summary>
        ''' Each layout while parented resets Width to 70, which overrides any width assigned from
        ''' outside.
        ''' </summary>
        Private Sub CaptionButton_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
            If Me.Parent IsNot Nothing Then
                Me.BackgroundImage = Me.Parent.BackgroundImage
                Me.Width = 70
            End If
        End Sub
        Private Sub SelectorButton_Disposed(ByVal sender As Object, e As System.EventArgs) Handles Me.Disposed
            If HLThread IsNot Nothing Then
                HLThread.Abort()
            End If
        End Sub

        ''' <summary>
        ''' Opens the popup stored by SetMenu just below the button. The caption's constructor binds
        ''' it to the language menu, so the popup exists before the first press.
        ''' </summary>
        Private Sub CaptionButton_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
            IsPressed = True
            Invalidate()
            iTools.ShowPopup(iToolsKey, Me.PointToScreen(New Point(0, Me.Height)))
        End Sub
        Private Sub CaptionButton_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
            Invalidate()
        End Sub
        Private Sub CaptionButton_MouseEnter(sender As Object, e As System.EventArgs) Handles Me.MouseEnter
            IsHovered = True
            Invalidate()
        End Sub
        Private Sub CaptionButton_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
            IsHovered = False
            Invalidate()
        End Sub

        ''' <summary>
        ''' The background and highlight logic matches SelectorButton. The text, however, is always
        ''' drawn in one fixed colour rather than in HoveredColor.
        ''' </summary>
        Private Sub CaptionButton_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
            Dim HoveredColor As Color = Color.White
            Dim TC1 As Color = Color.FromArgb(60, 60, 60)
            Dim TC2 As Color = Color.FromArgb(30, 30, 30)
            If Not IsHovered Then
                If IsPressed Then
                    Using w As New SolidBrush(TC2)
                        e.Graphics.FillRectangle(w, e.ClipRectangle)
                    End Using
                    HoveredColor = Color.Gainsboro
                End If
            Else
                If Not IsPressed Then
                    Using w As New SolidBrush(TC1)
                        e.Graphics.FillRectangle(w, e.ClipRectangle)
                    End Using
                    HoveredColor = Color.Gainsboro
                Else
                    Using w As New SolidBrush(TC2)
                        e.Graphics.FillRectangle(w, e.ClipRectangle)
                    End Using
                    HoveredColor = Color.Gainsboro
                End If
            End If
            'Zvyrazneni tlacitka
            If IsHighlighted Then
                'Kresleni kulate buttony
                Dim Up As Integer = 5
                Dim Left As Integer = 6
                If Not IsHovered And Not IsPressed Then
                    If iHighliteLevel = 0 Then
                        'Vykresleni 1
                        'Leve T
                        Using BL1 As Bitmap = My.Resources.yellow_but_left1
                            e.Graphics.DrawImageUnscaled(BL1, Left, Up, 11, 21)
                        End Using
                        'PRave T
                        Using BR1 As Bitmap = My.Resources.yellow_but_right1
                            e.Graphics.DrawImageUnscaled(BR1, Me.Width - Left - 11, Up, 11, 21)
                        End Using
                        'Prostredni s patternem
                        Dim Box As Rectangle = New Rectangle(Left + 11, Up, Me.Width - Left * 2 - 22, 21)
                        Using BM1 As Bitmap = My.Resources.yellow_but_middle1
                            Using T As New TextureBrush(BM1, WrapMode.TileFlipXY)
                                e.Graphics.FillRectangle(T, Box)
                            End Using
                        End Using
                        HoveredColor = Color.Black
                    ElseIf iHighliteLevel = 1 Then
                        'Vykresleni 2
                        'Leve T
                        Using BL1 As Bitmap = My.Resources.yellow_but_left2
                            e.Graphics.DrawImageUnscaled(BL1, Left, Up, 11, 21)
                        End Using
                        'PRave T
                        Using BR1 As Bitmap = My.Resources.yellow_but_right2
                            e.Graphics.DrawImageUnscaled(BR1, Me.Width - Left - 11, Up, 11, 21)
                        End Using
                        'Prostredni s patternem
                        Dim Box As Rectangle = New Rectangle(Left + 11, Up, Me.Width - Left * 2 - 22, 21)
                        Using BM1 As Bitmap = My.Resources.yellow_but_middle2
                            Using T As New TextureBrush(BM1, WrapMode.TileFlipXY)
                                e.Graphics.FillRectangle(T, Box)
                            End Using
                        End Using
                        HoveredColor = Color.Black
                    End If
                Else
                    'Shodne se zvyraznenim, jen zmena zvyraznovacicho stavu
                    'Vykresleni 1
                    'Leve T
                    Using BL1 As Bitmap = My.Resources.yellow_but_left1
                        e.Graphics.DrawImageUnscaled(BL1, Left, Up, 11, 21)
                    End Using
                    'PRave T
                    Using BR1 As Bitmap = My.Resources.yellow_but_right1
                        e.Graphics.DrawImageUnscaled(BR1, Me.Width - Left - 11, Up, 11, 21)
                    End Using
                    'Prostredni s patternem
                    Dim Box As Rectangle = New Rectangle(Left + 11, Up, Me.Width - Left * 2 - 22, 21)
                    Using BM1 As Bitmap = My.Resources.yellow_but_middle1
                        Using T As New TextureBrush(BM1, WrapMode.TileFlipXY)
                            e.Graphics.FillRectangle(T, Box)
                        End Using
                    End Using
                    HoveredColor = Color.Black
                End If
            End If

            If SplitPipeLeft Then
                Using b As Bitmap = My.Resources.top_iko_separator
                    e.Graphics.DrawImage(CType(b, Image), 0, 0, 1, Me.Height)
                End Using
            End If
            If SplitPipeRight Then
                Using b As Bitmap = My.Resources.top_iko_separator
                    e.Graphics.DrawImage(CType(b, Image), Me.Width - 1, 0, 1, Me.Height)
                End Using
            End If
            Dim TextRec As Rectangle

            Using b As Bitmap = My.Resources.language_selector
                ' The icon is drawn unscaled at Padding.Left + 4, y 8. The text then starts 36
                ' pixels right of the padding. At width 70 with padding 2 and 2, the text area
                ' starts at x 38 and is 31 pixels wide, with 2 pixels taken off its height.
                e.Graphics.DrawImageUnscaled(b, New Point(Me.Padding.Left + 4, 8))
            End Using
            TextRec = New Rectangle(Me.Padding.Left + 36, 0, Me.Width - 35 - Me.Padding.Left - Me.Padding.Right, Me.Height - 2)

            e.Graphics.SmoothingMode = SmoothingMode.HighQuality
            e.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
            e.Graphics.CompositingQuality = CompositingQuality.HighQuality
            Using f As Font = GetMenuFont()
                TextRenderer.DrawText(e.Graphics, Text, f, TextRec, Color.FromArgb(131, 149, 159), GetMenuFlags)
            End Using
        End Sub

        ''' <summary>
        ''' An 11-point font, larger than the 9-point selector font, returned new on each call for
        ''' use with Using.
        ''' </summary>
        Private Function GetMenuFont() As Font
            Return New Font("Calibri", 11, FontStyle.Regular, GraphicsUnit.Point)
        End Function
        Private Function GetMenuFlags() As TextFormatFlags
            Return TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        End Function


        Private iIsHighlighted As Boolean = False
        Private iHighliteLevel As Integer = 1
        Private HLThread As Thread
        Public Property IsHighlighted As Boolean
            Get
                Return iIsHighlighted
            End Get
            Set(value As Boolean)
                ' The same restart logic as SelectorButton: each assignment aborts the old blink
                ' thread and starts a new one, which exits at once when the value is false.
                iIsHighlighted = value
                Invalidate()
                If HLThread Is Nothing Then
                    HLThread = New Threading.Thread(AddressOf HLBlink)
                    HLThread.Start()
                Else
                    HLThread.Abort()
                    HLThread = New Threading.Thread(AddressOf HLBlink)
                    HLThread.Start()
                End If
            End Set
        End Property
        ''' <summary>
        ''' Alternates iHighliteLevel with 300 ms and 800 ms pauses for as long as the highlight
        ''' flag stays true.
        ''' </summary>
        Private Sub HLBlink()
            Do While iIsHighlighted
                If iHighliteLevel = 0 Then
                    iHighliteLevel = 1
                    Invalidate()
                    System.Threading.Thread.Sleep(800)
                Else
                    iHighliteLevel = 0
                    Invalidate()
                    System.Threading.Thread.Sleep(300)
                End If
            Loop
            Invalidate()
        End Sub
        Public Property AutoSize As Boolean = True
        Private Property IsPressed As Boolean = False
        Private Property IsHovered As Boolean = False
        ''' <summary>
        ''' Clears the pressed state after any popup of the bound toolbar closes.
        ''' </summary>
        Private Sub iMainToolbar_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles iTools.AfterToolCloseup
            IsPressed = False
            Invalidate()
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' A text button that also draws a separate log-off label and a status icon. Its popup comes
    ''' from MainToolbar using MenuKey.
    ''' </summary>
    Public Class UserSelectorButton
        Inherits Control
        Public Enum ButtonState
            base = 1
            hover = 2
            pressed = 3
        End Enum
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                RefreshSize()
            End Set
        End Property
        ''' <summary>
        ''' Initialised through TSaver.TranslateObject each time an instance is created.
        ''' </summary>
        Private iLogOffText As String = TSaver.TranslateObject("Odhlásit")
        ''' <summary>
        ''' Changing the label resizes the button, because RefreshSize adds the label's measured
        ''' width.
        ''' </summary>
        Public Property LogOffText As String
            Get
                Return iLogOffText
            End Get
            Set(value As String)
                iLogOffText = value
                RefreshSize()
            End Set
        End Property
        ''' <summary>
        ''' Both MenuKey and MainToolbar must be set before the first mouse down, which shows the
        ''' popup named by MenuKey.
        ''' </summary>
        Public Property MenuKey As String = ""
        Private WithEvents iMainToolbar As IToolbar = Nothing
        Public Property MainToolbar As IToolbar
            Get
                Return iMainToolbar
            End Get
            Set(value As IToolbar)
                iMainToolbar = value
            End Set
        End Property

        Public Property SplitPipeLeft As Boolean = True
        Public Property SplitPipeRight As Boolean = True
        Public Sub New()
            MyBase.New()
            Me.SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub
        Private Sub SelectorButton_Disposed(ByVal sender As Object, e As System.EventArgs) Handles Me.Disposed
            If HLThread IsNot Nothing Then
                HLThread.Abort()
            End If
        End Sub

        Private Sub CaptionButton_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
            If Me.Parent IsNot Nothing Then
                Me.BackgroundImage = Me.Parent.BackgroundImage
            End If
        End Sub

        Private Sub CaptionButton_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
            IsPressed = True
            Invalidate()
            MainToolbar.ShowPopup(MenuKey, Me.PointToScreen(New Point(0, Me.Height)))
        End Sub
        Private Sub CaptionButton_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
            Invalidate()
        End Sub
        Private Sub CaptionButton_MouseEnter(sender As Object, e As System.EventArgs) Handles Me.MouseEnter
            IsHovered = True
            Invalidate()
        End Sub
        Private Sub CaptionButton_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
            IsHovered = False
            Invalidate()
        End Sub

        Public Property AutoSize As Boolean = True
        Private Property IsPressed As Boolean = False
        Private Property IsHovered As Boolean = False

        ''' <summary>
        ''' The text width in the 9-point menu font, plus 20.
        ''' </summary>
        Private ReadOnly Property TextSize As Integer
            Get
                Using font As Font = GetMenuFont()
                    Return TextRenderer.MeasureText(Text, font).Width + 20
                End Using
            End Get
        End Property
        ''' <summary>
        ''' The log-off label's width in the 8-point underlined font, without any margin.
        ''' </summary>
        Private ReadOnly Property ButtonSize As Integer
            Get
                Using font As Font = GetButtonFont()
                    Return TextRenderer.MeasureText(Me.LogOffText, font).Width
                End Using
            End Get
        End Property

        ''' <summary>
        ''' The width is TextSize plus ButtonSize, and ButtonSize is added only when LogOffText is
        ''' not empty. Padding is not included. For example, text measuring 80 and a label measuring
        ''' 40 give 100 + 40 = 140. An empty label gives 100.
        ''' </summary>
        Private Sub RefreshSize()
            If AutoSize Then
                Dim TotalSize As Integer = TextSize
                If LogOffText.Length > 0 Then
                    TotalSize += ButtonSize
                End If
                Me.Width = TotalSize
            End If
            Invalidate()
        End Sub

        'Vykresleni tlacitka
        Private Sub CaptionButton_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
            Dim HoveredColor As Color = Color.White
            ' The fill and text colour rules are the same as in SelectorButton: Gainsboro when
            ' hovered or pressed, black while the highlight is drawn.
            Dim TC1 As Color = Color.FromArgb(60, 60, 60)
            Dim TC2 As Color = Color.FromArgb(30, 30, 30)
            'Podbarvovani mista
            If Not IsHovered Then
                If IsPressed Then
                    Using w As New SolidBrush(TC2)
                        e.Graphics.FillRectangle(w, e.ClipRectangle)
                    End Using
                    HoveredColor = Color.Gainsboro
                End If
            Else
                If Not IsPressed Then
                    Using w As New SolidBrush(TC1)
                        e.Graphics.FillRectangle(w, e.ClipRectangle)
                    End Using
                    HoveredColor = Color.Gainsboro
                Else
                    Using w As New SolidBrush(TC2)
                        e.Graphics.FillRectangle(w, e.ClipRectangle)
                    End Using
                    HoveredColor = Color.Gainsboro
                End If
            End If

            'Zvyrazneni tlacitka
            If IsHighlighted Then
                'Kresleni kulate buttony
                Dim Up As Integer = 5
                Dim Left As Integer = 6
                If Not IsHovered And Not IsPressed Then
                    If iHighliteLevel = 0 Then
                        'Vykresleni 1
                        'Leve T
                        Using BL1 As Bitmap = My.Resources.yellow_but_left1
                            e.Graphics.DrawImageUnscaled(BL1, Left, Up, 11, 21)
                        End Using
                        'PRave T
                        Using BR1 As Bitmap = My.Resources.yellow_but_right1
                            e.Graphics.DrawImageUnscaled(BR1, Me.Width - Left - 11, Up, 11, 21)
                        End Using
                        'Prostredni s patternem
                        Dim Box As Rectangle = New Rectangle(Left + 11, Up, Me.Width - Left * 2 - 22, 21)
                        Using BM1 As Bitmap = My.Resources.yellow_but_middle1
                            Using T As New TextureBrush(BM1, WrapMode.TileFlipXY)
                                e.Graphics.FillRectangle(T, Box)
                            End Using
                        End Using
                        HoveredColor = Color.Black
                    ElseIf iHighliteLevel = 1 Then
                        'Vykresleni 2
                        'Leve T
                        Using BL1 As Bitmap = My.Resources.yellow_but_left2
                            e.Graphics.DrawImageUnscaled(BL1, Left, Up, 11, 21)
                        End Using
                        'PRave T
                        Using BR1 As Bitmap = My.Resources.yellow_but_right2
                            e.Graphics.DrawImageUnscaled(BR1, Me.Width - Left - 11, Up, 11, 21)
                        End Using
                        'Prostredni s patternem
                        Dim Box As Rectangle = New Rectangle(Left + 11, Up, Me.Width - Left * 2 - 22, 21)
                        Using BM1 As Bitmap = My.Resources.yellow_but_middle2
                            Using T As New TextureBrush(BM1, WrapMode.TileFlipXY)
                                e.Graphics.FillRectangle(T, Box)
                            End Using
                        End Using
                        HoveredColor = Color.Black
                    End If
                Else
                    'Shodne se zvyraznenim, jen zmena zvyraznovacicho stavu
                    'Vykresleni 1
                    'Leve T
                    Using BL1 As Bitmap = My.Resources.yellow_but_left1
                        e.Graphics.DrawImageUnscaled(BL1, Left, Up, 11, 21)
                    End Using
                    'PRave T
                    Using BR1 As Bitmap = My.Resources.yellow_but_right1
                        e.Graphics.DrawImageUnscaled(BR1, Me.Width - Left - 11, Up, 11, 21)
                    End Using
                    'Prostredni s patternem
                    Dim Box As Rectangle = New Rectangle(Left + 11, Up, Me.Width - Left * 2 - 22, 21)
                    Using BM1 As Bitmap = My.Resources.yellow_but_middle1
                        Using T As New TextureBrush(BM1, WrapMode.TileFlipXY)
                            e.Graphics.FillRectangle(T, Box)
                        End Using
                    End Using
                    HoveredColor = Color.Black
                End If
            End If

            If SplitPipeLeft Then
                Using b As Bitmap = My.Resources.top_iko_separator
                    e.Graphics.DrawImage(CType(b, Image), 0, 0, 1, Me.Height)
                End Using
            End If
            If SplitPipeRight Then
                Using b As Bitmap = My.Resources.top_iko_separator
                    e.Graphics.DrawImage(CType(b, Image), Me.Width - 1, 0, 1, Me.Height)
                End Using
            End If
            Using stateimage As Bitmap = My.Resources.stat_online
                ' The status icon is drawn unscaled at a fixed point (100, 8), whatever the
                ' button's width.
                e.Graphics.DrawImageUnscaled(stateimage, 100, 8)
            End Using

            e.Graphics.SmoothingMode = SmoothingMode.HighQuality
            e.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
            e.Graphics.CompositingQuality = CompositingQuality.HighQuality
            Dim BtnRec As Rectangle
            ' The text area stops ButtonSize + 10 pixels before the right padding. At width 140
            ' with no padding and ButtonSize 40, the text gets 90 pixels. The label rectangle then
            ' starts at 90 and is 50 wide, ending at 140. A grey divider is drawn at x 92 from y
            ' 10 to Height minus 10.
            Dim TextRec As Rectangle = New Rectangle(
                Me.Padding.Left,
                0,
                Me.Width - Me.Padding.Left - Me.Padding.Right - ButtonSize - 10,
                Me.Height)
            Using f As Font = GetMenuFont()
                TextRenderer.DrawText(e.Graphics, Text, f, TextRec, HoveredColor, GetMenuFlags)
            End Using

            BtnRec = New Rectangle(
                    TextRec.Width + Padding.Left,
                    0,
                    ButtonSize + 10,
                    Height)
            Using f As Font = GetButtonFont()
                TextRenderer.DrawText(e.Graphics, LogOffText, f, BtnRec, Color.Gainsboro, GetButtonFlags)
            End Using
            Using p As Pen = New Pen(Brushes.Gray)
                e.Graphics.DrawLine(p, BtnRec.Left + 2, 10, BtnRec.Left + 2, Me.Height - 10)
            End Using
        End Sub

        Private Function GetMenuFont() As Font
            Return New Font("Calibri", 9, FontStyle.Regular, GraphicsUnit.Point)
        End Function
        Private Function GetMenuFlags() As TextFormatFlags
            Return TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        End Function

        ''' <summary>
        ''' An 8-point underlined font for the log-off label, separate from the 9-point text font so
        ''' that the two measurements match their drawing.
        ''' </summary>
        Private Function GetButtonFont() As Font
            Return New Font("Calibri", 8, FontStyle.Underline, GraphicsUnit.Point)
        End Function
        Private Function GetButtonFlags() As TextFormatFlags
            Return TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        End Function

        Private iIsHighlighted As Boolean = False
        Private iHighliteLevel As Integer = 1
        Private HLThread As Thread
        Public Property IsHighlighted As Boolean
            Get
                Return iIsHighlighted
            End Get
            Set(value As Boolean)
                ' Each assignment aborts any existing blink thread and starts a new one, which
                ' exits immediately when the value is false.
                iIsHighlighted = value
                Invalidate()
                If HLThread Is Nothing Then
                    HLThread = New Threading.Thread(AddressOf HLBlink)
                    HLThread.Start()
                Else
                    HLThread.Abort()
                    HLThread = New Threading.Thread(AddressOf HLBlink)
                    HLThread.Start()
                End If
            End Set
        End Property
        Private Sub HLBlink()
            Do While iIsHighlighted
                If iHighliteLevel = 0 Then
                    iHighliteLevel = 1
                    Invalidate()
                    System.Threading.Thread.Sleep(800)
                Else
                    iHighliteLevel = 0
                    Invalidate()
                    System.Threading.Thread.Sleep(300)
                End If
            Loop
            Invalidate()
        End Sub

        Private Sub SelectorButton_Resize(sender As Object, e As EventArgs) Handles Me.Resize
            RefreshSize()
        End Sub

        ''' <summary>
        ''' Clears the pressed look after any popup of MainToolbar closes.
        ''' </summary>
        Private Sub iMainToolbar_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles iMainToolbar.AfterToolCloseup
            IsPressed = False
            Invalidate()
        End Sub
    End Class

End Class
