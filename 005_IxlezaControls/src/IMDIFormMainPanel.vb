' Builds the top strip of an MDI main window. It has a row of large image buttons on the left, a
' search box at the top right and a right-aligned text menu along the bottom edge. The constructor
' adds and positions the child controls, then picks language-specific button images from
' TSaver.ActiveLanguage; Translate later loads the menu captions and repeats the image choice. The
' menu has no child controls of its own: its hit rectangles are computed on demand from the
' measured caption widths, and the same rectangles drive both painting and mouse hit tests, so the
' two always agree. Button clicks, function keys pressed on the hosting form, and menu clicks are
' turned into Show events or into popups on MainToolbar.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Infragistics.Win.UltraWinDock

''' <summary>
''' A plain Control that hosts its own buttons and draws its own menu. It takes part in the
''' translation framework and reports itself as a docking area with a fixed priority.
''' </summary>
Public Class IMDIFormMainPanel
    Inherits Control
    Implements ITranslatable, IDockingArea

#Region "Ο Χ Characteristics Ο Χ"

#Region "   + + +   Translation Framework    + + +   "

    ''' <summary>
    ''' Gate read by Translate. When False, the captions keep their current values (empty until
    ''' something sets them), and the button images keep the language chosen at construction.
    ''' </summary>
    Private _AutoTranslate As Boolean = True
    Public Property AutoTranslate() As Boolean
        Get
            Return _AutoTranslate
        End Get
        Set(ByVal value As Boolean)
            _AutoTranslate = value
        End Set
    End Property

    ''' <summary>
    ''' Must run after construction for the menu to show any text, because the six caption
    ''' properties start as empty strings. Each caption is loaded by its key, passing the matching
    ''' Default property. RenderImages then reselects the button images for the now active language,
    ''' and Invalidate(True) repaints this panel together with every child button. Nothing happens
    ''' in the designer or when AutoTranslate is off.
    ''' </summary>
    Public Sub Translate() Implements ITranslatable.Translate
        If Not Me.DesignMode And Me.AutoTranslate = True Then
            ' Load all Main menu translations
            MenuFavorites = TSaver.LoadObject(Me, "MenuFavorites", MenuFavoritesDefault)
            MenuHelp = TSaver.LoadObject(Me, "MenuHelp", MenuHelpDefault)
            MenuPanels = TSaver.LoadObject(Me, "MenuPanels", MenuPanelsDefault)
            MenuProgram = TSaver.LoadObject(Me, "MenuProgram", MenuProgramDefault)
            MenuTools = TSaver.LoadObject(Me, "MenuTools", MenuToolsDefault)
            MenuView = TSaver.LoadObject(Me, "MenuView", MenuViewDefault)

            ' Force update changes
            RenderImages()
            Me.Invalidate(True)
        End If
    End Sub

#Region "        +       Assign priority level       +       "
    ''' <summary>
    ''' Constant value reported through IDockingArea; nothing in this class changes it.
    ''' </summary>
    Public ReadOnly Property PriorityLevel() As Integer Implements IDockingArea.PriorityLevel
        Get
            Return 1000
        End Get
    End Property
#End Region

#End Region


#Region "        +       Main components && declarations         +         "
    ' OVLÁDACÍ PRVKY -----------------------------------------------------------------------------------------------
    Friend WithEvents BtnHome As MainPanelButton = New MainPanelButton
    ''' <summary>
    ''' Each button is a MainPanelButton of 65 by 65 pixels owned by this panel and added to
    ''' Controls in Render. WithEvents lets the Click handlers further down attach through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents BtnDashboard As MainPanelButton = New MainPanelButton
    Friend WithEvents BtnScheduler As MainPanelButton = New MainPanelButton
    Friend WithEvents BtnCalendar As MainPanelButton = New MainPanelButton
    Friend WithEvents BtnSellmanager As MainPanelButton = New MainPanelButton
    ''' <summary>
    ''' The message center sits in the button row like the others but is a separate type; its
    ''' Selected and Shortcut are used the same way as the buttons' properties.
    ''' </summary>
    Friend WithEvents MSGCenter As IMDIMessageCenter = New IMDIMessageCenter
    Friend WithEvents TxtMainSearch As IMDIFormMainPanelSearchBox = New IMDIFormMainPanelSearchBox
    ''' <summary>
    ''' Target for the menu popups. While it is Nothing, a menu click shows a message box instead of
    ''' a popup.
    ''' </summary>
    Public Property MainToolbar As IToolbar = Nothing

    ' PRIVATE VLASTNOSTI -----------------------------------------------------------------------------------------------
    Private WithEvents ParentForm As IForm = Nothing    ' Parent form

    ' PUBLICKÉ VLASTNOSTI -----------------------------------------------------------------------------------------------
    ' Button selection properties
    Public Property SelectedHome() As ButtonSelectionStates
        Get
            ' The selection properties forward straight to the child controls. For MainPanelButton
            ' children, the setter also repaints that single button.
            Return BtnHome.Selected
        End Get
        Set(ByVal value As ButtonSelectionStates)
            BtnHome.Selected = value
        End Set
    End Property
    Public Property SelectedDashboard() As ButtonSelectionStates
        Get
            Return BtnDashboard.Selected
        End Get
        Set(ByVal value As ButtonSelectionStates)
            BtnDashboard.Selected = value
        End Set
    End Property
    Public Property SelectedScheduler() As ButtonSelectionStates
        Get
            Return BtnScheduler.Selected
        End Get
        Set(ByVal value As ButtonSelectionStates)
            BtnScheduler.Selected = value
        End Set
    End Property
    Public Property SelectedMessages() As ButtonSelectionStates
        Get
            ' Goes through MessageCenter, which returns the same MSGCenter instance used
            ' everywhere else.
            Return MessageCenter.Selected
        End Get
        Set(ByVal value As ButtonSelectionStates)
            MessageCenter.Selected = value
        End Set
    End Property
    Public Property SelectedCalendar() As ButtonSelectionStates
        Get
            Return BtnCalendar.Selected
        End Get
        Set(ByVal value As ButtonSelectionStates)
            BtnCalendar.Selected = value
        End Set
    End Property
    Public Property SelectedSellmanager() As ButtonSelectionStates
        Get
            Return BtnSellmanager.Selected
        End Get
        Set(ByVal value As ButtonSelectionStates)
            BtnSellmanager.Selected = value
        End Set
    End Property

    ' Public message center
    Public ReadOnly Property MessageCenter() As IMDIMessageCenter
        Get
            Return MSGCenter
        End Get
    End Property
#End Region

#End Region

#Region "Ο Χ Initialization and render Ο Χ"
    ' PŘÍPRAVA --------------------------------------------------------------------
    Public Sub New()
        ' Double buffering avoids flicker when the panel and its background are redrawn.
        ' ResizeRedraw forces a full repaint on resize, because the menu is right-aligned and
        ' every menu rectangle moves with Width.
        Me.DoubleBuffered = True
        SetStyle(ControlStyles.ContainerControl Or ControlStyles.ResizeRedraw, True)
        Me.BackgroundImage = My.Resources.base_bg
        ' Render runs only once, here. The first button images therefore reflect whatever
        ' TSaver.ActiveLanguage is at construction time; Translate refreshes them later.
        Me.Render()
    End Sub

    ''' <summary>
    ''' Lays the buttons out left to right from x = 13, all at y = 9, each placed 10 pixels right of
    ''' the previous one's right edge. With the 65-pixel MainPanelButton width, Home, Dashboard,
    ''' Scheduler and Calendar land at 13, 88, 163 and 238. The Sellmanager button's position also
    ''' depends on MSGCenter's own width.
    ''' </summary>
    Private Sub Render()
        ' CAPTION BUTTONS RENDER ---------------------------------------------------------------------------------
        ' HOME BUTTON -------------
        With BtnHome
            ' The Shortcut is both drawn in the button corner and matched by MainForm_KeyDown. F3
            ' is not assigned to any item in the row.
            .Shortcut = Shortcut.F1
            Controls.Add(BtnHome)
            .Top = 9
            .Left = 13
        End With
        ' DASHBOARD BUTTON -------------
        With BtnDashboard
            .Shortcut = Shortcut.F2
            Controls.Add(BtnDashboard)
            .Top = 9
            .Left = BtnHome.Left + BtnHome.Width + 10
        End With
        ' SCHEDULER -------------
        With BtnScheduler
            .Shortcut = Shortcut.F4
            Controls.Add(BtnScheduler)
            .Top = 9
            .Left = BtnDashboard.Left + BtnDashboard.Width + 10
        End With
        ' CALENDAR -------------
        With BtnCalendar
            .Shortcut = Shortcut.F5
            Controls.Add(BtnCalendar)
            .Top = 9
            .Left = BtnScheduler.Left + BtnScheduler.Width + 10
        End With
        ' MESSAGES -------------
        With MSGCenter
            .Shortcut = Shortcut.F6
            Controls.Add(MSGCenter)
            .Top = 9
            .Left = BtnCalendar.Left + BtnCalendar.Width + 10
        End With
        ' SELLMANAGER -------------
        With BtnSellmanager
            .Shortcut = Shortcut.F7
            Controls.Add(BtnSellmanager)
            .Top = 9
            .Left = MSGCenter.Left + MSGCenter.Width + 10
        End With
        ' HLAVNÍ VYHLEDÁVÁCÍ BOX ---------------------------------------------------------------------------------
        With TxtMainSearch
            ' Anchoring to the right keeps the gap computed below constant when the panel resizes.
            ' Left = Width - .Width - 20 places the box's right edge 20 pixels from the panel's
            ' right edge, and that distance is what the right anchor preserves from then on.
            .Anchor = AnchorStyles.Top Or AnchorStyles.Right
            Controls.Add(TxtMainSearch)
            .Top = 15
            .Left = Me.Width - .Width - 20
        End With
        ' RENDERING IMAGES ----------------------------------------------------------------------------------------
        Me.RenderImages()
    End Sub

    ' RENDER IMAGES ---------------------------------------------------
    Private Sub RenderImages()
        ' HOME BUTTON
        With BtnHome
            ' Each button receives three images per language: the suffix 2 image is the idle
            ' image, suffix 1 the hover image and suffix 3 the pressed image. Any language outside
            ' the six listed cases falls back to the cs set. The message center is not touched by
            ' this method.
            Select Case TSaver.ActiveLanguage
                Case TSaver.Languages.cs
                    .Image = My.Resources.home_CZ_2
                    .ImageHover = My.Resources.home_CZ_1
                    .ImagePressed = My.Resources.home_CZ_3
                Case TSaver.Languages.de
                    .Image = My.Resources.home_DE_2
                    .ImageHover = My.Resources.home_DE_1
                    .ImagePressed = My.Resources.home_DE_3
                Case TSaver.Languages.en
                    .Image = My.Resources.home_EN_2
                    .ImageHover = My.Resources.home_EN_1
                    .ImagePressed = My.Resources.home_EN_3
                Case TSaver.Languages.hu
                    .Image = My.Resources.home_HU_2
                    .ImageHover = My.Resources.home_HU_1
                    .ImagePressed = My.Resources.home_HU_3
                Case TSaver.Languages.pl
                    .Image = My.Resources.home_PL_2
                    .ImageHover = My.Resources.home_PL_1
                    .ImagePressed = My.Resources.home_PL_3
                Case TSaver.Languages.sk
                    .Image = My.Resources.home_SK_2
                    .ImageHover = My.Resources.home_SK_1
                    .ImagePressed = My.Resources.home_SK_3
                Case Else
                    .Image = My.Resources.home_CZ_2
                    .ImageHover = My.Resources.home_CZ_1
                    .ImagePressed = My.Resources.home_CZ_3
            End Select
        End With
        ' DASHBOARD BUTTON
        With BtnDashboard
            ' Same selection scheme as for BtnHome, using the das image family.
            Select Case TSaver.ActiveLanguage
                Case TSaver.Languages.cs
                    .Image = My.Resources.das_CZ_2
                    .ImageHover = My.Resources.das_CZ_1
                    .ImagePressed = My.Resources.das_CZ_3
                Case TSaver.Languages.de
                    .Image = My.Resources.das_DE_2
                    .ImageHover = My.Resources.das_DE_1
                    .ImagePressed = My.Resources.das_DE_3
                Case TSaver.Languages.en
                    .Image = My.Resources.das_EN_2
                    .ImageHover = My.Resources.das_EN_1
                    .ImagePressed = My.Resources.das_EN_3
                Case TSaver.Languages.hu
                    .Image = My.Resources.das_HU_2
                    .ImageHover = My.Resources.das_HU_1
                    .ImagePressed = My.Resources.das_HU_3
                Case TSaver.Languages.pl
                    .Image = My.Resources.das_PL_2
                    .ImageHover = My.Resources.das_PL_1
                    .ImagePressed = My.Resources.das_PL_3
                Case TSaver.Languages.sk
                    .Image = My.Resources.das_SK_2
                    .ImageHover = My.Resources.das_SK_1
                    .ImagePressed = My.Resources.das_SK_3
                Case Else
                    .Image = My.Resources.das_CZ_2
                    .ImageHover = My.Resources.das_CZ_1
                    .ImagePressed = My.Resources.das_CZ_3

            End Select
        End With
        ' SCHEDULER BUTTON
        With BtnScheduler
            ' Same scheme, using the task image family.
            Select Case TSaver.ActiveLanguage
                Case TSaver.Languages.cs
                    .Image = My.Resources.task_CZ_2
                    .ImageHover = My.Resources.task_CZ_1
                    .ImagePressed = My.Resources.task_CZ_3
                Case TSaver.Languages.de
                    .Image = My.Resources.task_DE_2
                    .ImageHover = My.Resources.task_DE_1
                    .ImagePressed = My.Resources.task_DE_3
                Case TSaver.Languages.en
                    .Image = My.Resources.task_EN_2
                    .ImageHover = My.Resources.task_EN_1
                    .ImagePressed = My.Resources.task_EN_3
                Case TSaver.Languages.hu
                    .Image = My.Resources.task_HU_2
                    .ImageHover = My.Resources.task_HU_1
                    .ImagePressed = My.Resources.task_HU_3
                Case TSaver.Languages.pl
                    .Image = My.Resources.task_PL_2
                    .ImageHover = My.Resources.task_PL_1
                    .ImagePressed = My.Resources.task_PL_3
                Case TSaver.Languages.sk
                    .Image = My.Resources.task_SK_2
                    .ImageHover = My.Resources.task_SK_1
                    .ImagePressed = My.Resources.task_SK_3
                Case Else
                    .Image = My.Resources.task_CZ_2
                    .ImageHover = My.Resources.task_CZ_1
                    .ImagePressed = My.Resources.task_CZ_3
            End Select
        End With
        ' CALENDAR BUTTON
        With BtnCalendar
            ' Same scheme, using the kalen image family.
            Select Case TSaver.ActiveLanguage
                Case TSaver.Languages.cs
                    .Image = My.Resources.kalen_CZ_2
                    .ImageHover = My.Resources.kalen_CZ_1
                    .ImagePressed = My.Resources.kalen_CZ_3
                Case TSaver.Languages.de
                    .Image = My.Resources.kalen_DE_2
                    .ImageHover = My.Resources.kalen_DE_1
                    .ImagePressed = My.Resources.kalen_DE_3
                Case TSaver.Languages.en
                    .Image = My.Resources.kalen_EN_2
                    .ImageHover = My.Resources.kalen_EN_1
                    .ImagePressed = My.Resources.kalen_EN_3
                Case TSaver.Languages.hu
                    .Image = My.Resources.kalen_HU_2
                    .ImageHover = My.Resources.kalen_HU_1
                    .ImagePressed = My.Resources.kalen_HU_3
                Case TSaver.Languages.pl
                    .Image = My.Resources.kalen_PL_2
                    .ImageHover = My.Resources.kalen_PL_1
                    .ImagePressed = My.Resources.kalen_PL_3
                Case TSaver.Languages.sk
                    .Image = My.Resources.kalen_SK_2
                    .ImageHover = My.Resources.kalen_SK_1
                    .ImagePressed = My.Resources.kalen_SK_3
                Case Else
                    .Image = My.Resources.kalen_CZ_2
                    .ImageHover = My.Resources.kalen_CZ_1
                    .ImagePressed = My.Resources.kalen_CZ_3
            End Select
        End With
        ' SELLMANAGER BUTTON
        With BtnSellmanager
            ' Adding a language means adding a Case to each of the five Select blocks. If a case
            ' is missing, that button silently shows the cs images for the new language.
            Select Case TSaver.ActiveLanguage
                Case TSaver.Languages.cs
                    .Image = My.Resources.sell_CZ_2
                    .ImageHover = My.Resources.sell_CZ_1
                    .ImagePressed = My.Resources.sell_CZ_3
                Case TSaver.Languages.de
                    .Image = My.Resources.sell_DE_2
                    .ImageHover = My.Resources.sell_DE_1
                    .ImagePressed = My.Resources.sell_DE_3
                Case TSaver.Languages.en
                    .Image = My.Resources.sell_EN_2
                    .ImageHover = My.Resources.sell_EN_1
                    .ImagePressed = My.Resources.sell_EN_3
                Case TSaver.Languages.hu
                    .Image = My.Resources.sell_HU_2
                    .ImageHover = My.Resources.sell_HU_1
                    .ImagePressed = My.Resources.sell_HU_3
                Case TSaver.Languages.pl
                    .Image = My.Resources.sell_PL_2
                    .ImageHover = My.Resources.sell_PL_1
                    .ImagePressed = My.Resources.sell_PL_3
                Case TSaver.Languages.sk
                    .Image = My.Resources.sell_SK_2
                    .ImageHover = My.Resources.sell_SK_1
                    .ImagePressed = My.Resources.sell_SK_3
                Case Else
                    .Image = My.Resources.sell_CZ_2
                    .ImageHover = My.Resources.sell_CZ_1
                    .ImagePressed = My.Resources.sell_CZ_3
            End Select
        End With

    End Sub
#End Region

#Region "Ο Χ    L & F   &   Handles     Ο Χ "

    Private Sub IMDIFormMainPanel_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Forces a fixed height of 83 on every layout pass, overriding whatever the docking host
        ' or designer sets. The menu depends on this height: its rectangles start at Height -
        ' RGMenuHeight, which is 83 - 35 = 48.
        Me.Height = 83
    End Sub

#Region "+ + +   MAIN MENU CONFIGURATION    + + +"
    ' Render constants
    Public Property RGMenuOffset As Integer = 50
    ''' <summary>
    ''' RGMenuOffset is the right margin of the rightmost item. RGMenuSpacing is added to each
    ''' measured caption width. RGMenuHeight is the band height, measured up from the bottom edge.
    ''' Changing any of these moves painting and hit-testing together, since both use the RG
    ''' rectangles.
    ''' </summary>
    Public Property RGMenuSpacing As Integer = 25
    Public Property RGMenuHeight As Integer = 35


    ' Default captions
    Public Property MenuHelpDefault As String = "Nápověda"
    ''' <summary>
    ''' Fallback captions handed to TSaver.LoadObject by Translate.
    ''' </summary>
    Public Property MenuViewDefault As String = "Zobrazit"
    Public Property MenuToolsDefault As String = "Nástroje"
    Public Property MenuPanelsDefault As String = "Panely"
    Public Property MenuFavoritesDefault As String = "Oblíbené"
    Public Property MenuProgramDefault As String = "Program"

    ' Menu captions with translations
    Public Property MenuHelp As String = ""
    ''' <summary>
    ''' Captions that are actually drawn and measured. They stay empty until Translate or the
    ''' translator dialog fills them.
    ''' </summary>
    Public Property MenuView As String = ""
    Public Property MenuTools As String = ""
    Public Property MenuPanels As String = ""
    Public Property MenuFavorites As String = ""
    Public Property MenuProgram As String = ""

    ' Toolbar keys of main menu
    Public Property MenuHelpKey As String = ""
    ''' <summary>
    ''' Popup keys passed to MainToolbar.ShowPopup. Each starts empty, and this class never assigns
    ''' them.
    ''' </summary>
    Public Property MenuViewKey As String = ""
    Public Property MenuToolsKey As String = ""
    Public Property MenuPanelsKey As String = ""
    Public Property MenuFavoritesKey As String = ""
    Public Property MenuProgramKey As String = ""

    ''' <summary>
    ''' Rightmost menu item. Its width is the measured caption width plus RGMenuSpacing, and its
    ''' right edge sits RGMenuOffset from the panel's right edge. For example, with Width 1000 and a
    ''' caption 40 pixels wide, the width is 65 and x = 1000 - 50 - 65 = 885, spanning 885 to 950.
    ''' </summary>
    Public ReadOnly Property RGMenuHelp() As Rectangle
        Get
            Dim txtRender As Size = MeasureMenuText(MenuHelp)
            Dim RGW As Integer = txtRender.Width + RGMenuSpacing
            Dim RGX As Integer = Width - RGMenuOffset - RGW
            Return New Rectangle(RGX, Height - RGMenuHeight, RGW, RGMenuHeight)
        End Get
    End Property
    ''' <summary>
    ''' Placed directly left of Help: x = Width - offset - own width - Help width. Continuing the
    ''' example with a 55-pixel caption gives width 80 and x = 1000 - 50 - 80 - 65 = 805. View then
    ''' spans 805 to 885 and touches Help without overlapping it.
    ''' </summary>
    Public ReadOnly Property RGMenuView() As Rectangle
        Get
            Dim txtRender As Size = MeasureMenuText(MenuView)
            Dim RGW As Integer = txtRender.Width + RGMenuSpacing
            Dim RGX As Integer = Width - RGMenuOffset - RGW
            Dim RGX2 As Integer = RGX - RGMenuHelp.Width
            Return New Rectangle(RGX2, Height - RGMenuHeight, RGW, RGMenuHeight)
        End Get
    End Property
    ''' <summary>
    ''' Each further item subtracts the widths of all items to its right. Tools with a 60-pixel
    ''' caption gets width 85 and x = 805 - 85 = 720. Because the getters call each other, one call
    ''' for an item re-measures every caption to its right, some of them more than once.
    ''' </summary>
    Public ReadOnly Property RGMenuTools() As Rectangle
        Get
            Dim txtRender As Size = MeasureMenuText(MenuTools)
            Dim RGW As Integer = txtRender.Width + RGMenuSpacing
            Dim RGX As Integer = Width - RGMenuOffset - RGW - RGMenuHelp.Width
            Dim RGX2 As Integer = RGX - RGMenuView.Width
            Return New Rectangle(RGX2, Height - RGMenuHeight, RGW, RGMenuHeight)
        End Get
    End Property
    ''' <summary>
    ''' Same rule, one place further left than Tools.
    ''' </summary>
    Public ReadOnly Property RGMenuPanels() As Rectangle
        Get
            Dim txtRender As Size = MeasureMenuText(MenuPanels)
            Dim RGW As Integer = txtRender.Width + RGMenuSpacing
            Dim RGX As Integer = Width - RGMenuOffset - RGW - RGMenuHelp.Width - RGMenuView.Width
            Dim RGX2 As Integer = RGX - RGMenuTools.Width
            Return New Rectangle(RGX2, Height - RGMenuHeight, RGW, RGMenuHeight)
        End Get
    End Property
    Public ReadOnly Property RGMenuFavorites() As Rectangle
        Get
            Dim txtRender As Size = MeasureMenuText(MenuFavorites)
            Dim RGW As Integer = txtRender.Width + RGMenuSpacing
            Dim RGX As Integer = Width - RGMenuOffset - RGW - RGMenuHelp.Width - RGMenuView.Width - RGMenuTools.Width
            Dim RGX2 As Integer = RGX - RGMenuPanels.Width
            Return New Rectangle(RGX2, Height - RGMenuHeight, RGW, RGMenuHeight)
        End Get
    End Property
    ''' <summary>
    ''' Leftmost item. The order from right to left is Help, View, Tools, Panels, Favorites,
    ''' Program, so a caption change anywhere shifts every item to its left.
    ''' </summary>
    Public ReadOnly Property RGMenuProgram() As Rectangle
        Get
            Dim txtRender As Size = MeasureMenuText(MenuProgram)
            Dim RGW As Integer = txtRender.Width + RGMenuSpacing
            Dim RGX As Integer = Width - RGMenuOffset - RGW - RGMenuHelp.Width - RGMenuView.Width - RGMenuTools.Width - RGMenuPanels.Width
            Dim RGX2 As Integer = RGX - RGMenuFavorites.Width
            Return New Rectangle(RGX2, Height - RGMenuHeight, RGW, RGMenuHeight)
        End Get
    End Property

#End Region

#End Region

#Region "Ο Χ    INTERFACES  -   PRIVATE VARIABLES    Ο Χ "
    ' Main panel buttons
    Friend Class MainPanelButton
        Inherits Control
        ' Button enumerations
        Public Enum ButtonState
            base = 1
            hover = 2
            pressed = 3
        End Enum
        ' MAIN Stylecontrol object
        Private WithEvents StyleControlEvents As IMDIStyle.StyleControl = IMDIStyle.StyleControlEvents

        ''' <summary>
        ''' StyleControlEvents is the shared style object taken from IMDIStyle. Any style change
        ''' repaints the button, so the active selection strip, fetched from IMDIStyle at paint
        ''' time, follows the new style.
        ''' </summary>
        Private Sub StyleControlEvents_StyleChanged() Handles StyleControlEvents.StyleChanged
            Me.Invalidate()
        End Sub

        ' PUBLICKÉ VLASTNOSTI -------------------------------------------------------------
        Public Property Image As Image = Nothing
        ''' <summary>
        ''' The three images are drawn unscaled at the top-left corner, and Paint uses them with no
        ''' null check. They must therefore be set before the button first paints, which
        ''' RenderImages does during panel construction.
        ''' </summary>
        Public Property ImageHover As Image = Nothing
        Public Property ImagePressed As Image = Nothing
        ''' <summary>
        ''' Matched by the panel's MainForm_KeyDown, and drawn as its enum name (for example F1) in
        ''' the top-left corner.
        ''' </summary>
        Public Property Shortcut As Shortcut = Shortcut.None
        ' PRIVATE VLASTNOSTI --------------------------------------------------------------
        Private Property IsPressed As Boolean = False
        ''' <summary>
        ''' IsPressed and IsHovered are set by the mouse handlers below and read only by Paint.
        ''' </summary>
        Private Property IsHovered As Boolean = False
        Private Property iSelectionState As ButtonSelectionStates = ButtonSelectionStates._base
        ' PUBLICKÉ VLASTNOSTI --------------------------------------------
        Public Property Selected() As ButtonSelectionStates
            Get
                ' Setting a new state repaints the button at once, so the strip under it appears
                ' or disappears immediately.
                Return Me.iSelectionState
            End Get
            Set(ByVal value As ButtonSelectionStates)
                Me.iSelectionState = value
                Me.Invalidate()
            End Set
        End Property
        ' ELEMENTS SETTINGS ---------------------------------------------------------------
        Public Sub New()
            ' Main rendering style
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)

            ' Set other properties
            Width = 65
            ' Fixed size of 65 by 65. The panel's Render relies on this width for its layout with
            ' 10-pixel gaps.
            Height = 65
        End Sub
        Private Sub CaptionButton_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout
            ' Replaces the background with a fresh copy of base_bg on each layout pass. It
            ' disposes the bitmap it replaces, so the old one is released instead of being left to
            ' the garbage collector.
            Dim oldImage As Image = BackgroundImage
            BackgroundImage = My.Resources.base_bg
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End Sub

        Private Sub CaptionButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
            ' The press and hover handlers only flip a flag and request a repaint. The click
            ' itself comes from Control.Click and is handled by the panel.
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

        ' RENDER METHODS -------------------------------------------------------------------
        ' BUTTON RENDER
        Private Sub CaptionButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
            ' Draw button
            If Not IsHovered Then
                ' Image choice: pressed always wins, whether or not the mouse hovers. Otherwise
                ' hover shows ImageHover, and neither shows Image.
                If Not IsPressed Then
                    e.Graphics.DrawImageUnscaled(Me.Image, 0, 0)
                Else
                    e.Graphics.DrawImageUnscaled(Me.ImagePressed, 0, 0)
                End If
            Else
                If Not IsPressed Then
                    e.Graphics.DrawImageUnscaled(Me.ImageHover, 0, 0)
                Else
                    e.Graphics.DrawImageUnscaled(Me.ImagePressed, 0, 0)
                End If
            End If

            ' Draw selection strip
            Select Case iSelectionState
                ' The strip is drawn along the bottom edge at y = Height - strip height; on a
                ' 65-pixel button, a 4-pixel strip would start at y = 61. The selected state uses
                ' the style-dependent strip and the selecting state a fixed gray one. Any other
                ' state draws no strip.
                Case ButtonSelectionStates.selected
                    Using SelectionStrip As Bitmap = IMDIStyle.ImageMainButtonActiveStrip
                        e.Graphics.DrawImageUnscaled(SelectionStrip, 0, Height - SelectionStrip.Height, Width, SelectionStrip.Height)
                    End Using
                Case ButtonSelectionStates.selecting
                    Using SelectionStrip As Bitmap = My.Resources.strip_selected_gray
                        e.Graphics.DrawImageUnscaled(SelectionStrip, 0, Height - SelectionStrip.Height, Width, SelectionStrip.Height)
                    End Using
            End Select

            ' Next, set the quality properties
            e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
            e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
            e.Graphics.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality

            ' Draw shortcut
            If Shortcut <> Shortcut.None Then
                ' The shortcut name is drawn in gray, centered both ways, inside the 15 by 15 box
                ' at (2, 0). The 7-point font is created and disposed on every paint.
                Using CapFont As Font = GetMenuFont()
                    TextRenderer.DrawText(e.Graphics, Shortcut.ToString, CapFont, RGShortcut, Color.Gray, GetMenuFlags)
                End Using
            End If
        End Sub

        Private ReadOnly Property RGShortcut() As Rectangle
            Get
                Return New Rectangle(2, 0, 15, 15)
            End Get
        End Property

        ''' <summary>
        ''' Separate from the panel's GetMenuFont: the nested class has its own 7-point version for
        ''' the shortcut label.
        ''' </summary>
        Private Function GetMenuFont() As Font
            Dim fntStyle As FontStyle = FontStyle.Regular
            Return New Font("Calibri", 7, fntStyle, GraphicsUnit.Point)
        End Function
        Private Function GetMenuFlags() As TextFormatFlags
            Return TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
        End Function
    End Class

#End Region

#Region "Ο Χ    +   PROTECTED EVENTS   +   Ο Χ "
#End Region

#Region "Ο Χ    +   PUBLIC EVENTS   +   Ο Χ "
    ''' <summary>
    ''' Raised both by clicking a button and by pressing its function key on the hosting form. The
    ''' panel does nothing else on these actions; in particular, it does not change any Selected
    ''' state.
    ''' </summary>
    Public Event ShowDashboard()
    Public Event ShowHome()
    Public Event ShowScheduler()
    Public Event ShowMessages()
    Public Event ShowCalendar()
    Public Event ShowSellmanager()
#End Region

#Region "Ο Χ    +   PROTECTED METHODS   +   Ο Χ "
#End Region

#Region "Ο Χ    +   PRIVATE METHODS     +   Ο Χ "

    ' EVENTS HANDLERS FOR CAPTION OBJECTS
    Private Sub BtnDashboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDashboard.Click
        RaiseEvent ShowDashboard()
    End Sub
    Private Sub BtnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHome.Click
        RaiseEvent ShowHome()
    End Sub
    Private Sub BtnScheduler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnScheduler.Click
        RaiseEvent ShowScheduler()
    End Sub
    Private Sub MSGCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSGCenter.Click
        RaiseEvent ShowMessages()
    End Sub
    Private Sub BtnCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalendar.Click
        RaiseEvent ShowCalendar()
    End Sub
    Private Sub BtnSellmanager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSellmanager.Click
        RaiseEvent ShowSellmanager()
    End Sub

#Region "   ++  MOUSE METHODS   ++  "
    ''' <summary>
    ''' Hit-tests the six menu rectangles from leftmost (Program) to rightmost (Help). Adjacent
    ''' rectangles share an edge, and Rectangle.Contains excludes the right and bottom edges, so
    ''' each point matches at most one item. For the matched item, a left click with exactly Ctrl
    ''' held (Ctrl+Shift does not count) opens the translator, but only when TSaver is in on-demand
    ''' mode. Any other click on the item shows its toolbar popup. Clicks outside the menu band do
    ''' nothing.
    ''' </summary>
    Private Sub IMDIFormMainPanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Determine click menu
        If RGMenuProgram.Contains(e.Location) Then

            Dim RG As Rectangle = RGMenuProgram

            ' Translation mode
            If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                ' Translate form
                If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
                    ' The dialog edits the caption stored under the key MenuProgram. Only on OK is
                    ' the caption reloaded for the active language; the new text then appears on
                    ' the next repaint, and the rectangles resize with it.
                    Dim ftransForm As New frmTranslator(Me, "MenuProgram", MenuProgram)
                    If ftransForm.ShowDialog() = DialogResult.OK Then
                        ' Reload translation
                        MenuProgram = TSaver.LoadObjectOnDemand(Me, "MenuProgram", MenuProgram, TSaver.ActiveLanguage, True)
                    End If
                    ' Dispose runs whatever the dialog returned, because forms shown with
                    ' ShowDialog are not disposed when they close.
                    ftransForm.Dispose()
                End If
            Else
                ' Point
                Dim locPoint As Point = New Point(RG.Left, RG.Top + RG.Height)
                If MainToolbar Is Nothing Then
                    MsgBox("Main toolbar not set")
                Else
                    ' The popup is anchored at the item's bottom-left corner, converted to screen
                    ' coordinates. With Help at (885, 48, 65, 35), that is client point (885, 83),
                    ' on the panel's bottom edge.
                    MainToolbar.ShowPopup(MenuProgramKey, PointToScreen(locPoint))
                End If

            End If

        ElseIf RGMenuFavorites.Contains(e.Location) Then

            ' Same flow as the Program branch, keyed on MenuFavorites and MenuFavoritesKey.
            Dim RG As Rectangle = RGMenuFavorites

            ' Translation mode
            If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                ' Translate form
                If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
                    Dim ftransForm As New frmTranslator(Me, "MenuFavorites", MenuFavorites)
                    If ftransForm.ShowDialog() = DialogResult.OK Then
                        ' Reload translation
                        MenuFavorites = TSaver.LoadObjectOnDemand(Me, "MenuFavorites", MenuFavorites, TSaver.ActiveLanguage, True)
                    End If
                    ftransForm.Dispose()
                End If
            Else
                ' Point
                Dim locPoint As Point = New Point(RG.Left, RG.Top + RG.Height)
                If MainToolbar Is Nothing Then
                    MsgBox("Main toolbar not set")
                Else
                    MainToolbar.ShowPopup(MenuFavoritesKey, PointToScreen(locPoint))
                End If
            End If

        ElseIf RGMenuPanels.Contains(e.Location) Then

            ' Same flow, keyed on MenuPanels and MenuPanelsKey.
            Dim RG As Rectangle = RGMenuPanels

            ' Translation mode
            If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                ' Translate form
                If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
                    Dim ftransForm As New frmTranslator(Me, "MenuPanels", MenuPanels)
                    If ftransForm.ShowDialog() = DialogResult.OK Then
                        ' Reload translation
                        MenuPanels = TSaver.LoadObjectOnDemand(Me, "MenuPanels", MenuPanels, TSaver.ActiveLanguage, True)
                    End If
                    ftransForm.Dispose()
                End If
            Else
                ' Point
                Dim locPoint As Point = New Point(RG.Left, RG.Top + RG.Height)
                If MainToolbar Is Nothing Then
                    MsgBox("Main toolbar not set")
                Else
                    MainToolbar.ShowPopup(MenuPanelsKey, PointToScreen(locPoint))
                End If
            End If

        ElseIf RGMenuTools.Contains(e.Location) Then
            ' Translation mode
            If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                ' Translate form
                If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
                    ' In this and the next two branches, RG is computed only for the popup; the
                    ' behaviour matches the branches above.
                    Dim ftransForm As New frmTranslator(Me, "MenuTools", MenuTools)
                    If ftransForm.ShowDialog() = DialogResult.OK Then
                        ' Reload translation
                        MenuTools = TSaver.LoadObjectOnDemand(Me, "MenuTools", MenuTools, TSaver.ActiveLanguage, True)
                    End If
                    ftransForm.Dispose()
                End If
            Else
                Dim RG As Rectangle = RGMenuTools
                ' Point
                Dim locPoint As Point = New Point(RG.Left, RG.Top + RG.Height)
                If MainToolbar Is Nothing Then
                    MsgBox("Main toolbar not set")
                Else
                    MainToolbar.ShowPopup(MenuToolsKey, PointToScreen(locPoint))
                End If
            End If

        ElseIf RGMenuView.Contains(e.Location) Then
            ' Translation mode
            If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                ' Translate form
                If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
                    ' Same flow, keyed on MenuView and MenuViewKey.
                    Dim ftransForm As New frmTranslator(Me, "MenuView", MenuView)
                    If ftransForm.ShowDialog() = DialogResult.OK Then
                        ' Reload translation
                        MenuView = TSaver.LoadObjectOnDemand(Me, "MenuView", MenuView, TSaver.ActiveLanguage, True)
                    End If
                    ftransForm.Dispose()
                End If
            Else
                Dim RG As Rectangle = RGMenuView
                ' Point
                Dim locPoint As Point = New Point(RG.Left, RG.Top + RG.Height)
                If MainToolbar Is Nothing Then
                    MsgBox("Main toolbar not set")
                Else
                    MainToolbar.ShowPopup(MenuViewKey, PointToScreen(locPoint))
                End If
            End If
        ElseIf RGMenuHelp.Contains(e.Location) Then
            ' Translation mode
            If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                ' Translate form
                If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
                    ' Same flow, keyed on MenuHelp and MenuHelpKey.
                    Dim ftransForm As New frmTranslator(Me, "MenuHelp", MenuHelp)
                    If ftransForm.ShowDialog() = DialogResult.OK Then
                        ' Reload translation
                        MenuHelp = TSaver.LoadObjectOnDemand(Me, "MenuHelp", MenuHelp, TSaver.ActiveLanguage, True)
                    End If
                    ftransForm.Dispose()
                End If
            Else
                Dim RG As Rectangle = RGMenuHelp
                ' Point
                Dim locPoint As Point = New Point(RG.Left, RG.Top + RG.Height)
                If MainToolbar Is Nothing Then
                    MsgBox("Main toolbar not set")
                Else
                    MainToolbar.ShowPopup(MenuHelpKey, PointToScreen(locPoint))
                End If
            End If
        End If

    End Sub

#End Region


    ''' <summary>
    ''' Draws the six captions in white into their rectangles: right-aligned, vertically centered,
    ''' and ending in an ellipsis when a word does not fit. It then draws one copy of menu_rozbalit
    ''' beside each item. Every RG property call re-measures the captions, so the rectangles here
    ''' always match the current Width and captions.
    ''' </summary>
    Private Sub IMDIFormMainPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Draw main menu
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        e.Graphics.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality

        Using fnt As Font = GetMenuFont()
            ' Drawing text
            TextRenderer.DrawText(e.Graphics, MenuHelp, fnt, RGMenuHelp, Color.White, GetMenuFlags)
            TextRenderer.DrawText(e.Graphics, MenuView, fnt, RGMenuView, Color.White, GetMenuFlags)
            TextRenderer.DrawText(e.Graphics, MenuTools, fnt, RGMenuTools, Color.White, GetMenuFlags)
            TextRenderer.DrawText(e.Graphics, MenuPanels, fnt, RGMenuPanels, Color.White, GetMenuFlags)
            TextRenderer.DrawText(e.Graphics, MenuFavorites, fnt, RGMenuFavorites, Color.White, GetMenuFlags)
            TextRenderer.DrawText(e.Graphics, MenuProgram, fnt, RGMenuProgram, Color.White, GetMenuFlags)
            ' Drawing arrows
            Using ArrowsImage As Bitmap = My.Resources.menu_rozbalit
                ' Despite its name, this 3 is added to the x coordinate, so each arrow starts 3
                ' pixels right of its item's right edge. All arrows share y = item top + 14, which
                ' is 48 + 14 = 62 at the fixed height of 83.
                Dim ArrowsImageTop As Integer = 3   ' in resource image

                ' Image top
                Dim ArrowsTop As Integer = RGMenuHelp.Top + 14
                ' Help arrows
                e.Graphics.DrawImageUnscaled(ArrowsImage, RGMenuHelp.Left + RGMenuHelp.Width + ArrowsImageTop, ArrowsTop)
                ' View
                e.Graphics.DrawImageUnscaled(ArrowsImage, RGMenuView.Left + RGMenuView.Width + ArrowsImageTop, ArrowsTop)
                ' Tools
                e.Graphics.DrawImageUnscaled(ArrowsImage, RGMenuTools.Left + RGMenuTools.Width + ArrowsImageTop, ArrowsTop)
                ' Panels
                e.Graphics.DrawImageUnscaled(ArrowsImage, RGMenuPanels.Left + RGMenuPanels.Width + ArrowsImageTop, ArrowsTop)
                ' Favorites
                e.Graphics.DrawImageUnscaled(ArrowsImage, RGMenuFavorites.Left + RGMenuFavorites.Width + ArrowsImageTop, ArrowsTop)
                ' Program
                e.Graphics.DrawImageUnscaled(ArrowsImage, RGMenuProgram.Left + RGMenuProgram.Width + ArrowsImageTop, ArrowsTop)
            End Using
        End Using

    End Sub
    ''' <summary>
    ''' Shared by painting and MeasureMenuText, so the measured width matches the drawn text. A new
    ''' Font is returned on each call, and every caller disposes it.
    ''' </summary>
    Private Function GetMenuFont() As Font
        Dim fntStyle As FontStyle = FontStyle.Regular
        Return New Font("Calibri", 10, fntStyle, GraphicsUnit.Point)
    End Function
    ''' <summary>
    ''' Right alignment keeps each caption flush with its rectangle's right edge, so the added
    ''' RGMenuSpacing shows up as padding on the left of the text.
    ''' </summary>
    Private Function GetMenuFlags() As TextFormatFlags
        Return TextFormatFlags.VerticalCenter Or TextFormatFlags.Right Or TextFormatFlags.WordEllipsis
    End Function
    ''' <summary>
    ''' Measures with the control's current Size as the proposed bounds and with the same flags used
    ''' for drawing. The resulting Width feeds every RG rectangle.
    ''' </summary>
    Private Function MeasureMenuText(ByVal text As String) As Size
        Using fnt As Font = GetMenuFont()
            Return TextRenderer.MeasureText(text, fnt, Size, GetMenuFlags())
        End Using
    End Function

#Region "   +   EVENT WRAPERS   +   "

#End Region

#Region "   +   CHILD WINDOW MANAGEMENT  +   "
    ' Parent form should be mdiForm when this control is placed
    Private WithEvents MainForm As IMDIForm

    ' Keyboard event handler
    Private Sub MainForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainForm.KeyDown
        ' Compares each button's Shortcut with the pressed key by their underlying values, which
        ' coincide for function keys (Shortcut.F1 and Keys.F1 share a value). Each check runs
        ' independently, so two buttons sharing a key would both fire. The call reaches the same
        ' handler as a mouse click and raises the matching Show event.
        If BtnHome.Shortcut = e.KeyCode Then
            BtnHome_Click(sender, e)
        End If
        If BtnDashboard.Shortcut = e.KeyCode Then
            BtnDashboard_Click(sender, e)
        End If
        If BtnScheduler.Shortcut = e.KeyCode Then
            BtnScheduler_Click(sender, e)
        End If
        If MessageCenter.Shortcut = e.KeyCode Then
            MSGCenter_Click(sender, e)
        End If
        If BtnCalendar.Shortcut = e.KeyCode Then
            BtnCalendar_Click(sender, e)
        End If
        If BtnSellmanager.Shortcut = e.KeyCode Then
            BtnSellmanager_Click(sender, e)
        End If
    End Sub


    ''' <summary>
    ''' When the panel gets a parent, that parent is stored as MainForm. WithEvents then attaches
    ''' MainForm_KeyDown and detaches it from any earlier form. The parent must be an IMDIForm for
    ''' the assignment to succeed. KeyPreview lets the form see key presses before the focused child
    ''' control, so the function keys work wherever focus is. Removing the panel from its parent
    ''' leaves MainForm unchanged.
    ''' </summary>
    Private Sub IMDIFormCaption_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        If Not Parent Is Nothing Then
            MainForm = Parent
            MainForm.KeyPreview = True
        End If
    End Sub

#End Region
#End Region

End Class
