' Implements a caption and search bar control for an IForm. It paints a title, an optional image,
' a description and clickable drop-down custom menus, and on its right it hosts a search panel
' with a text box, two date editors, a search button and a grid-layout drop-down. The host
' registers searchable columns with AddSearchColumn and AddDateColumn. The user then confirms with
' Enter, the button or a history preset, which raises OnSearch, and the host calls the SQL_Get*
' functions to wrap its own query with the entered filter. Menus live in the private toolbar
' manager ITools under fixed string keys, and CreateBaseMenus, AddSearchColumn,
' SelectedSearchOptions and ITools_ToolClick all look tools up by those keys. Custom menu hit
' areas are computed during Paint and read by the mouse handlers, so hit testing only works after
' at least one paint.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win


''' <summary>
''' Acts as a docking area through PriorityLevel and takes part in the translation system through
''' Translate and the text-tracking handlers below.
''' </summary>
Public Class IFormMainBar
    Inherits System.Windows.Forms.Control
    Implements Infragistics.Win.UltraWinDock.IDockingArea
    Implements ITranslatable
    ''' <summary>
    ''' Translate
    ''' </summary>
    Public Property AutoTranslate As Boolean = False
    ''' <summary>
    ''' Set by the first Translate call; from then on Me_TextChanged stops recording original or
    ''' dynamic text.
    ''' </summary>
    Private Property Translated As Boolean = False
    ''' <summary>
    ''' True once Text changed away from the recorded original before translation. Such text is
    ''' treated as set by code and is never looked up or saved as a translation.
    ''' </summary>
    Private Property DynamicValue As Boolean = False
    ''' <summary>
    ''' First non-empty Text seen before translation. It is written back when the active language
    ''' equals the basic one, and it is the source text given to the on-demand translator dialog.
    ''' </summary>
    Private Property OriginValue As String = ""
    ''' <summary>
    ''' Chooses how Text is translated from the global TSaver mode. It exits early in design mode or
    ''' when AutoTranslate is off, and dynamic text is only marked. Otherwise Text is either loaded
    ''' from the translation store or saved into it, depending on the mode.
    ''' </summary>
    Public Sub Translate() Implements ITranslatable.Translate
        Translated = True
        ' Translated is set before this guard, so even a call that returns here stops
        ' Me_TextChanged from capturing any later text.
        If DesignMode = True Or AutoTranslate = False Then Exit Sub
        Select Case DynamicValue
            Case True
                ' Dynamic text is never looked up; in show-translated mode it is replaced by a
                ' marker so that such controls stand out.
                If TSaver.EnableTranslationMode = TSaver.TranslatorMode._ShowTranslated Then Text = "[D]"
                Exit Sub
        End Select
        ' In the basic language no lookup is done and the captured source text is restored, which
        ' undoes any earlier translated Text.
        If TSaver.BasicLanguage = TSaver.ActiveLanguage Then Text = OriginValue : Exit Sub
        Select Case TSaver.EnableTranslationMode
            Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                ' Text is passed as the fallback value, so a missing translation leaves the
                ' current text in place.
                Text = TSaver.LoadObject(Me, "text", Text)
            Case TSaver.TranslatorMode._WriteUntranslated
                ' In write-untranslated mode the current text is stored under this control and the
                ' "text" property, and Text itself is left unchanged.
                TSaver.SaveObject(Me, "text", Text)
        End Select
    End Sub
    ''' <summary>
    ''' Records the source text before translation. Trace: Text "A" with an empty OriginValue stores
    ''' "A"; a later change to "B" sets DynamicValue. A change back to "" while OriginValue is "A"
    ''' also counts as dynamic, because only an empty OriginValue allows capture.
    ''' </summary>
    Private Sub Me_TextChanged() Handles Me.TextChanged
        If DesignMode = True Or AutoTranslate = False Then Exit Sub
        If Translated = True Then Exit Sub
        If OriginValue.Length = 0 And Text.Length > 0 Then
            OriginValue = Text
        ElseIf OriginValue.Length > 0 Then
            If OriginValue <> Text Then
                DynamicValue = True
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs only in on-demand translation mode. On Ctrl+left click it opens the translator dialog
    ''' for the captured source text and reloads Text for the active language when the dialog
    ''' returns OK. Dynamic controls only get a message box, because their text has no stable key.
    ''' </summary>
    Private Sub ILabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If TSaver.EnableTranslationMode <> TSaver.TranslatorMode._TranslateOnDemand Then Exit Sub
        If AutoTranslate = True And DynamicValue = False Then
            If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                Dim FT As New frmTranslator(Me, "text", OriginValue)
                If FT.ShowDialog = Windows.Forms.DialogResult.OK Then Me.Text = TSaver.LoadObjectOnDemand(Me, "text", OriginValue, TSaver.ActiveLanguage, True)
                ' A form shown with ShowDialog is not disposed when it closes, so the dialog is
                ' released here explicitly.
                FT.Dispose()
            End If
        ElseIf AutoTranslate = True Then
            If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                MsgBox("Dynamic control. Can't be translated outside a code.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' While on-demand translation mode is active, every layout pass sets Enabled back to True and
    ''' overrides any False set by the host.
    ''' </summary>
    Private Sub Me_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        If TSaver.EnableTranslationMode <> TSaver.TranslatorMode._TranslateOnDemand Then Exit Sub
        Enabled = True
    End Sub

    ''' <summary>
    ''' Private toolbar manager that owns the column selector, search mode, history and grid layout
    ''' menus. It is declared WithEvents so that clicks on its tools reach ITools_ToolClick.
    ''' </summary>
    Private WithEvents ITools As IToolbar
    ''' <summary>
    ''' Held WithEvents so that its KeyDown events drive the keyboard shortcuts handled in
    ''' ParentForm_KeyDown.
    ''' </summary>
    Private WithEvents ParentForm As IForm
    ''' <summary>
    ''' Hooks the hosting form only when the new parent is an IForm. For any other parent ParentForm
    ''' stays unset and the shortcuts are inactive.
    ''' </summary>
    Private Sub IMDIFormCaption_ParentChanged(sender As Object, e As System.EventArgs) Handles Me.ParentChanged
        If TypeOf Me.Parent Is IForm Then
            ParentForm = DirectCast(Me.Parent, IForm)
            ' KeyPreview makes the form receive key events before the focused child control, so
            ' Ctrl+F, Enter and Escape work wherever focus sits in the form.
            ParentForm.KeyPreview = True
        End If
    End Sub
    ''' <summary>
    ''' Control that had focus before the bar's editors took it. It is restored when leaving the
    ''' search and then cleared, so Nothing also serves as the "not yet in search" state of the
    ''' Ctrl+F toggle.
    ''' </summary>
    Private LastActiveControl As Control
    ''' <summary>
    ''' Keyboard navigation through the bar. Ctrl+F cycles from the search box to the From date,
    ''' then to the To date, then back to the previous control. Enter moves to the next visible
    ''' editor and raises OnSearch from the last one. Alt+F clears the search, and Escape returns
    ''' focus to the form.
    ''' </summary>
    Private Sub ParentForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ParentForm.KeyDown
        Select Case e.KeyCode
            Case Keys.F
                ' Only Ctrl alone counts; combinations that also use Alt or Shift fall through to
                ' the Alt+F check below.
                If e.Control And e.Alt = False And e.Shift = False Then
                    If SearchBox.Focused Then
                        If ViewDateSelector = True Then
                            DateEditorFrom.Focus()
                            DateEditorFrom.SelectAll()
                        Else
                            ' Without date editors, Ctrl+F in the search box toggles: the first
                            ' press remembers the active control, and the next press returns focus
                            ' to it.
                            If LastActiveControl Is Nothing Then
                                LastActiveControl = ParentForm.ActiveControl
                                SearchBox.Focus()
                            Else
                                LastActiveControl.Focus()
                                LastActiveControl = Nothing
                            End If
                        End If
                    ElseIf DateEditorFrom.Focused Then
                        If ViewDateSelector = True Then
                            DateEditorTo.Focus()
                            DateEditorTo.SelectAll()
                        End If
                    ElseIf DateEditorTo.Focused Then
                        If LastActiveControl Is Nothing Then
                            LastActiveControl = ParentForm.ActiveControl
                            SearchBox.Focus()
                        Else
                            LastActiveControl.Focus()
                            LastActiveControl = Nothing
                        End If
                    Else
                        ' Nothing in the bar has focus: focus goes to the From date when the
                        ' search box is hidden, otherwise the current control is remembered before
                        ' entering the search box.
                        If SearchBox.Visible = False And DateEditorFrom.Focused = False And DateEditorTo.Focused = False Then
                            DateEditorFrom.Focus()
                        Else
                            LastActiveControl = ParentForm.ActiveControl
                            If SearchBox.Visible = True Then SearchBox.Focus()
                        End If
                    End If
                End If
                ' Alt+F leaves the search and resets it.
                If e.Alt = True And e.Control = False And e.Shift = False Then
                    If e.KeyCode = Keys.F Then
                        ' OnSearch is raised only when there was text to clear, so an already
                        ' empty search does not trigger a reload.
                        If SearchBox.Text.Length > 0 Then SearchBox.Text = "" : RaiseEvent OnSearch()
                        EscapeFromSearch()
                    End If
                End If
            ' Enter walks search box, then From date, then To date, skipping editors that are
            ' hidden. OnSearch is raised from the last visible one and focus then leaves the bar.
            Case Keys.Enter
                If SearchBox.Focused Then
                    If ViewDateSelector Then
                        DateEditorFrom.Focus()
                        DateEditorFrom.SelectAll()
                    Else
                        RaiseEvent OnSearch()
                        EscapeFromSearch()
                    End If
                ElseIf DateEditorFrom.Focused Then
                    If ViewDateSelector Then
                        If DateEditorTo.Visible Then
                            DateEditorTo.Focus()
                            DateEditorTo.SelectAll()
                        Else
                            RaiseEvent OnSearch()
                            EscapeFromSearch()
                        End If
                    Else
                        RaiseEvent OnSearch()
                        EscapeFromSearch()
                    End If
                ElseIf DateEditorTo.Focused Then
                    RaiseEvent OnSearch()
                    EscapeFromSearch()
                End If
            ' Escape never raises OnSearch; it only gives focus back to the form.
            Case Keys.Escape
                EscapeFromSearch()
        End Select
    End Sub
    ''' <summary>
    ''' Moves focus out of the bar, but only when one of its three editors has focus. The remembered
    ''' control is preferred. Failing that, the first grid in the form gets focus. As a last resort
    ''' every focusable top-level control is focused in turn, so the last focusable one in the
    ''' collection keeps focus.
    ''' </summary>
    Private Sub EscapeFromSearch()
        ' Every exception is swallowed. For example, when the bar is not hosted on an IForm,
        ' ParentForm is Nothing and the method silently does nothing.
        Try
            If SearchBox.Focused Or DateEditorFrom.Focused Or DateEditorTo.Focused Then
                If LastActiveControl IsNot Nothing Then
                    LastActiveControl.Focus()
                    LastActiveControl = Nothing
                Else
                    If SetBestFormControl() = False Then
                        For Each Ctrl As Control In ParentForm.Controls
                            If Ctrl.CanFocus = True Then
                                Ctrl.Focus()
                            End If
                        Next
                    End If
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Starts the grid search at the hosting form and returns whether a grid received focus.
    ''' </summary>
    Private Function SetBestFormControl() As Boolean
        Return SetBestFormControl(ParentForm)
    End Function

    ''' <summary>
    ''' Depth-first search in Controls order: the first UltraGrid found, at any nesting depth, is
    ''' focused and ends the search. Any exception, including a Nothing container, yields False.
    ''' </summary>
    Private Function SetBestFormControl(ByVal Container As Control) As Boolean
        Try
            For Each Ctrl As Control In Container.Controls
                If TypeOf Ctrl Is UltraWinGrid.UltraGrid Then
                    Ctrl.Focus()
                    Return True
                End If
                If Ctrl.HasChildren = True Then
                    If SetBestFormControl(CType(Ctrl, Control)) = True Then Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Carries no data. Handlers read SearchText, DateFrom, DateTo and SelectedSearchOptions, or
    ''' call the SQL_Get* functions. It is raised by Enter, the search button, Alt+F with text
    ''' present and every history preset.
    ''' </summary>
    Public Event OnSearch()
    Public Property SearchText As String
        Get
            Return SearchBox.Text
        End Get
        Set(value As String)
            SearchBox.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Typed as Object because it passes the date editor's Value straight through, which may be
    ''' Nothing when no date is chosen.
    ''' </summary>
    Public Property DateFrom As Object
        Get
            Return DateEditorFrom.Value
        End Get
        Set(value As Object)
            DateEditorFrom.Value = value
        End Set
    End Property
    Public Property DateTo As Object
        Get
            Return DateEditorTo.Value
        End Get
        Set(value As Object)
            DateEditorTo.Value = value
        End Set
    End Property
    ''' <summary>
    ''' The View* properties map to the Visible flag of the inner controls and recompute the panel
    ''' width after each change. In Windows Forms the Visible getter also returns False while any
    ''' parent is hidden, so these getters follow EditorsBox and the form as well.
    ''' </summary>
    Public Property ViewToolBox As Boolean
        Get
            Return EditorsBox.Visible
        End Get
        Set(value As Boolean)
            EditorsBox.Visible = value
            Me.SetSize()
        End Set
    End Property
    Public Property ViewSearchField As Boolean
        Get
            Return SearchBox.Visible
        End Get
        Set(value As Boolean)
            SearchBox.Visible = value
            SearchBoxOptions.Visible = value
            Me.SetSize()
        End Set
    End Property
    Public Property ViewDateSelector As Boolean
        Get
            Return DateEditorFrom.Visible
        End Get
        Set(value As Boolean)
            DateEditorFrom.Visible = value
            DateEditorTo.Visible = value
            Me.SetSize()
        End Set
    End Property
    ''' <summary>
    ''' Reports False whenever the whole date selector is hidden, even if the To editor itself is
    ''' flagged visible.
    ''' </summary>
    Public Property ViewDateSelectorTo As Boolean
        Get
            If Not ViewDateSelector Then Return False
            Return DateEditorTo.Visible
        End Get
        Set(value As Boolean)
            DateEditorTo.Visible = value
            Me.SetSize()
        End Set
    End Property
    Public Property ViewShowButton As Boolean
        Get
            Return SearchButton.Visible
        End Get
        Set(value As Boolean)
            SearchButton.Visible = value
            Me.SetSize()
        End Set
    End Property
    Public Property ViewGridLayoutButton As Boolean
        Get
            Return DropDownGrid.Visible
        End Get
        Set(value As Boolean)
            DropDownGrid.Visible = value
            Me.SetSize()
        End Set
    End Property
    ''' <summary>
    ''' Fallback search mode, returned by SelectedSearchOptions when no mode button is checked.
    ''' </summary>
    Dim iDefaultSearchOptions As SearchOptions
    ''' <summary>
    ''' Stores the value and checks the matching menu button. The four mode buttons share one option
    ''' set, so checking one unchecks the others. The setter needs the buttons from CreateBaseMenus
    ''' to exist already.
    ''' </summary>
    Public Property DefaultSearchOptions As SearchOptions
        Get
            Return iDefaultSearchOptions
        End Get
        Set(value As SearchOptions)
            iDefaultSearchOptions = value
            Select Case value
                Case SearchOptions.StartWith
                    DirectCast(Me.ITools.Tools("SearchOptions_StartWith"), StateButtonTool).Checked = True
                Case SearchOptions.EndsWith
                    DirectCast(Me.ITools.Tools("SearchOptions_EndsWith"), StateButtonTool).Checked = True
                Case SearchOptions.Contains
                    DirectCast(Me.ITools.Tools("SearchOptions_Contains"), StateButtonTool).Checked = True
                Case SearchOptions.Exact
                    DirectCast(Me.ITools.Tools("SearchOptions_Exact"), StateButtonTool).Checked = True
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Reads the checked mode button in fixed order StartWith, EndsWith, Contains, Exact, and falls
    ''' back to DefaultSearchOptions when none is checked.
    ''' </summary>
    Public ReadOnly Property SelectedSearchOptions As SearchOptions
        Get
            If DirectCast(Me.ITools.Tools("SearchOptions_StartWith"), StateButtonTool).Checked Then
                Return SearchOptions.StartWith
            ElseIf DirectCast(Me.ITools.Tools("SearchOptions_EndsWith"), StateButtonTool).Checked Then
                Return SearchOptions.EndsWith
            ElseIf DirectCast(Me.ITools.Tools("SearchOptions_Contains"), StateButtonTool).Checked Then
                Return SearchOptions.Contains
            ElseIf DirectCast(Me.ITools.Tools("SearchOptions_Exact"), StateButtonTool).Checked Then
                Return SearchOptions.Exact
            End If
            Return Me.iDefaultSearchOptions
        End Get
    End Property
    ''' <summary>
    ''' Nesting: EditorsBox docks right inside the bar; EditorsBoxPanel fills it and holds the
    ''' search box, its options button and both date editors. The history button, search button and
    ''' grid drop-down sit beside the panel inside EditorsBox.
    ''' </summary>
    Private WithEvents EditorsBox As Panel
    Private WithEvents EditorsBoxPanel As IFormMainBarPanel
    Private WithEvents SearchButton As IFormMainBarSearchButton
    Private WithEvents SearchBox As ITextEditor
    Private WithEvents SearchBoxOptions As IFormButtonDropdownMini
    Private WithEvents DateEditorFrom As IDateTimeEditor
    Private WithEvents DateEditorTo As IDateTimeEditor
    Private WithEvents DateEditorOptions As IFormMainBarSearchButtonSegment
    Private WithEvents DropDownGrid As IFormButtonDropdown
    ''' <summary>
    ''' Builds the search box, date editors, their buttons and the menus that CreateControls lays out.
    ''' </summary>
    Public Sub New()
        ' ITools must exist before CreateControls runs, because CreateBaseMenus adds all menus
        ' into it and binds the drop-down buttons to it.
        Me.ITools = New IToolbar
        Me.EditorsBox = New Panel
        Me.EditorsBoxPanel = New IFormMainBarPanel
        Me.SearchButton = New IFormMainBarSearchButton
        Me.SearchBox = New ITextEditor
        Me.SearchBoxOptions = New IFormButtonDropdownMini
        Me.DateEditorFrom = New IDateTimeEditor
        Me.DateEditorTo = New IDateTimeEditor
        Me.DateEditorOptions = New IFormMainBarSearchButtonSegment
        Me.DropDownGrid = New IFormButtonDropdown
        CreateControls()
    End Sub
    ''' <summary>
    ''' Configures and nests the inner controls, then builds the menus, applies the initial colours
    ''' and width, and selects the default search mode.
    ''' </summary>
    Private Sub CreateControls()
        With Me.EditorsBox
            .Dock = DockStyle.Right
            .Padding = New Padding(0, 3, 10, 5)
            .BackgroundImage = My.Resources.gray_bg
            ' The whole search area starts hidden and appears only when ViewToolBox is set.
            .Visible = False
        End With

        Me.Controls.Add(Me.EditorsBox)
        With Me.EditorsBoxPanel
            .Dock = DockStyle.Fill
            .Padding = New Padding(6, 3, 0, 3)
            .BackgroundImage = My.Resources.gray_bg
        End With
        Me.EditorsBox.Controls.Add(Me.EditorsBoxPanel)

        With Me.DateEditorOptions
            .Width = 30
            .Dock = DockStyle.Right
            .Padding = New Padding(0, 0, 0, 0)
            .Image = My.Resources.ico_hist
            .Text = ""
        End With
        Me.EditorsBox.Controls.Add(Me.DateEditorOptions)

        With Me.SearchButton
            .Width = 90
            .Dock = DockStyle.Right
            .Padding = New Padding(0, 0, 0, 0)
            .Image = My.Resources.main_search
            .Text = "Zobrazit"
        End With
        Me.EditorsBox.Controls.Add(Me.SearchButton)

        With Me.DropDownGrid
            .Dock = DockStyle.Right
            .Image = My.Resources.ico_zobrazeni
            .Padding = New Padding(3, 0, 0, 0)
            ' The grid layout drop-down starts hidden until ViewGridLayoutButton is set.
            .Visible = False
        End With
        Me.EditorsBox.Controls.Add(Me.DropDownGrid)

        ' Borderless and transparent, so the panel's painted background and focus highlight show
        ' through. NullText is displayed while the box is empty.
        With Me.SearchBox
            .Dock = DockStyle.Fill
            .AutoSize = False
            .UseAppStyling = False
            .UseOsThemes = DefaultableBoolean.False
            .BorderStyle = UIElementBorderStyle.None
            .Appearance.FontData.Bold = DefaultableBoolean.False
            .Appearance.FontData.SizeInPoints = 10
            .Appearance.FontData.Name = "Calibri"
            .NullTextAppearance.FontData.Bold = DefaultableBoolean.False
            .TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
            .NullText = "Hledání...(Ctrl+F)"
            .Appearance.BackColor = Color.Transparent
        End With
        Me.EditorsBoxPanel.Controls.Add(Me.SearchBox)
        With Me.SearchBoxOptions
            .Dock = DockStyle.Left
            .AutoSize = False
            .BorderStyle = Windows.Forms.BorderStyle.FixedSingle
        End With
        Me.EditorsBoxPanel.Controls.Add(Me.SearchBoxOptions)

        ' Both date editors start hidden and appear only through ViewDateSelector.
        With Me.DateEditorFrom
            .Visible = False
            .Width = 100
            .Dock = DockStyle.Right
            .AutoSize = False
            .UseAppStyling = False
            .UseOsThemes = DefaultableBoolean.False
            .BorderStyle = UIElementBorderStyle.None
            .ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
            .ButtonAppearance.BackColor = Color.Transparent
            .Appearance.TextHAlign = HAlign.Center
            .Appearance.TextVAlign = VAlign.Middle
            .NullText = "(není)"
            .Appearance.FontData.SizeInPoints = 10
            .Appearance.FontData.Name = "Calibri"
            .TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
            .Appearance.BackColor = Color.Transparent
        End With
        Me.EditorsBoxPanel.Controls.Add(Me.DateEditorFrom)

        With Me.DateEditorTo
            .Visible = False
            .Width = 100
            .Dock = DockStyle.Right
            .AutoSize = False
            .UseAppStyling = False
            .UseOsThemes = DefaultableBoolean.False
            .BorderStyle = UIElementBorderStyle.None
            .ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
            .ButtonAppearance.BackColor = Color.Transparent
            .Appearance.TextHAlign = HAlign.Center
            .Appearance.TextVAlign = VAlign.Middle
            .NullText = "(není)"
            .Appearance.FontData.SizeInPoints = 10
            .Appearance.FontData.Name = "Calibri"
            .TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
            .Appearance.BackColor = Color.Transparent
        End With
        Me.EditorsBoxPanel.Controls.Add(Me.DateEditorTo)

        ' Order matters: the menus must exist before DefaultSearchOptions checks a mode button,
        ' and Colorize and SetSize read the state of the controls configured above.
        Me.CreateBaseMenus()
        Me.Colorize()
        Me.SetSize()
        ' Selects StartWith as the initial mode, which also checks its menu button.
        Me.DefaultSearchOptions = SearchOptions.StartWith

    End Sub
    ''' <summary>
    ''' Builds the column selector menu (a label, then the search mode buttons), the history menu
    ''' with date presets and the grid layout menu. Tools guarded by Exists are added only once. Any
    ''' exception is shown to the user in a message box.
    ''' </summary>
    Private Sub CreateBaseMenus()
        Try
            If Me.ITools.Tools.Exists("SearchColumnSelector") = False Then
                Me.ITools.Tools.Add(New PopupMenuTool("SearchColumnSelector"))
                ' Binds the options button beside the search box to this popup, so clicking it
                ' opens the column and mode menu.
                Me.SearchBoxOptions.SetMenu(Me.ITools, "SearchColumnSelector")
            End If
            ' Option set shared by the four search mode buttons below, which keeps exactly one
            ' mode checked once one has been chosen.
            Me.ITools.OptionSets.Add(False, "OptSearchOptions")

            Dim SearchColumnSelector As PopupMenuTool = CType(Me.ITools.Tools("SearchColumnSelector"), PopupMenuTool)
            SearchColumnSelector.SharedProps.Caption = "Výběr sloupců"

            If Me.ITools.Tools.Exists("SearchColumnSelectorLabel") = False Then
                Dim SearchColumnSelectorLabel As New LabelTool("SearchColumnSelectorLabel")
                SearchColumnSelectorLabel.SharedProps.Caption = "Možnosti vyhledávání"
                Me.ITools.Tools.Add(SearchColumnSelectorLabel)
                ' The column label takes index 0 of the menu; AddSearchColumn inserts column
                ' buttons at index 1, directly below it.
                SearchColumnSelector.Tools.AddTool("SearchColumnSelectorLabel")
                SearchColumnSelectorLabel.SharedProps.AppearancesSmall.Appearance.BackColor = Color.WhiteSmoke
                SearchColumnSelectorLabel.SharedProps.AppearancesSmall.Appearance.ForeColor = Color.Gray
            End If
            If Me.ITools.Tools.Exists("SearchOptionsLabel") = False Then
                Dim SearchOptionsLabel As New LabelTool("SearchOptionsLabel")
                SearchOptionsLabel.SharedProps.Caption = "Způsob vyhledávání"
                Me.ITools.Tools.Add(SearchOptionsLabel)
                SearchColumnSelector.Tools.AddTool("SearchOptionsLabel")

                SearchOptionsLabel.SharedProps.AppearancesSmall.Appearance.BackColor = Color.WhiteSmoke
                SearchOptionsLabel.SharedProps.AppearancesSmall.Appearance.ForeColor = Color.Gray
                ' Starts a new group, so the search mode buttons appear separated from the column
                ' buttons above.
                SearchColumnSelector.Tools("SearchOptionsLabel").InstanceProps.IsFirstInGroup = True
            End If
            If Me.ITools.Tools.Exists("SearchOptions_StartWith") = False Then
                Dim SearchOptions_StartWith As New StateButtonTool("SearchOptions_StartWith")
                SearchOptions_StartWith.SharedProps.Caption = "Text začíná na"
                Me.ITools.Tools.Add(SearchOptions_StartWith)
                SearchColumnSelector.Tools.AddTool("SearchOptions_StartWith")

                SearchOptions_StartWith.SharedProps.AppearancesSmall.Appearance.Image = My.Resources.odzacatku_noactiv
                SearchOptions_StartWith.SharedProps.AppearancesSmall.PressedAppearance.Image = My.Resources.odzacatku_activ
                SearchOptions_StartWith.SharedProps.AppearancesSmall.PressedAppearance.BorderColor = Color.Transparent

                ' Joining the option set makes this button mutually exclusive with the other three
                ' modes.
                SearchOptions_StartWith.OptionSet = Me.ITools.OptionSets("OptSearchOptions")
            End If
            If Me.ITools.Tools.Exists("SearchOptions_EndsWith") = False Then
                Dim SearchOptions_EndsWith As New StateButtonTool("SearchOptions_EndsWith")
                SearchOptions_EndsWith.SharedProps.Caption = TSaver.TranslateObject("Text končí na (pomalejší vyhledávání)")
                Me.ITools.Tools.Add(SearchOptions_EndsWith)
                SearchColumnSelector.Tools.AddTool("SearchOptions_EndsWith")

                SearchOptions_EndsWith.SharedProps.AppearancesSmall.Appearance.Image = My.Resources.odkonce_noactiv
                SearchOptions_EndsWith.SharedProps.AppearancesSmall.PressedAppearance.Image = My.Resources.odkonce_activ
                SearchOptions_EndsWith.SharedProps.AppearancesSmall.PressedAppearance.BorderColor = Color.Transparent

                SearchOptions_EndsWith.OptionSet = Me.ITools.OptionSets("OptSearchOptions")
            End If
            If Me.ITools.Tools.Exists("SearchOptions_Contains") = False Then
                Dim SearchOptions_Contains As New StateButtonTool("SearchOptions_Contains")
                SearchOptions_Contains.SharedProps.Caption = TSaver.TranslateObject("Text obsahuje (pomalejší vyhledávání)")
                Me.ITools.Tools.Add(SearchOptions_Contains)
                SearchColumnSelector.Tools.AddTool("SearchOptions_Contains")

                SearchOptions_Contains.SharedProps.AppearancesSmall.Appearance.Image = My.Resources.obsahuje_noactiv
                SearchOptions_Contains.SharedProps.AppearancesSmall.PressedAppearance.Image = My.Resources.obsahuje_activ
                SearchOptions_Contains.SharedProps.AppearancesSmall.PressedAppearance.BorderColor = Color.Transparent

                SearchOptions_Contains.OptionSet = Me.ITools.OptionSets("OptSearchOptions")
            End If
            If Me.ITools.Tools.Exists("SearchOptions_Exact") = False Then
                Dim SearchOptions_Exact As New StateButtonTool("SearchOptions_Exact")
                SearchOptions_Exact.SharedProps.Caption = "Text se přesně shoduje"
                Me.ITools.Tools.Add(SearchOptions_Exact)
                SearchColumnSelector.Tools.AddTool("SearchOptions_Exact")

                SearchOptions_Exact.SharedProps.AppearancesSmall.Appearance.Image = My.Resources.shoduje_noactiv
                SearchOptions_Exact.SharedProps.AppearancesSmall.PressedAppearance.Image = My.Resources.shoduje_activ
                SearchOptions_Exact.SharedProps.AppearancesSmall.PressedAppearance.BorderColor = Color.Transparent

                SearchOptions_Exact.OptionSet = Me.ITools.OptionSets("OptSearchOptions")
            End If


            If Me.ITools.Tools.Exists("HistoryOptions") = False Then
                Me.ITools.Tools.Add(New PopupMenuTool("HistoryOptions"))
            End If
            ' The history menu is bound to the button next to the date editors on every call,
            ' outside the Exists check.
            Me.DateEditorOptions.SetMenu(Me.ITools, "HistoryOptions")
            Dim HistoryOptions As PopupMenuTool = CType(Me.ITools.Tools("HistoryOptions"), PopupMenuTool)
            HistoryOptions.SharedProps.Caption = "Obvyklé období"

            If Me.ITools.Tools.Exists("HistoryOptionsLabel") = False Then
                Dim HistoryOptionsLabel As New LabelTool("HistoryOptionsLabel")
                HistoryOptionsLabel.SharedProps.Caption = "Možnosti historie"
                Me.ITools.Tools.Add(HistoryOptionsLabel)
                HistoryOptions.Tools.AddTool("HistoryOptionsLabel")

                HistoryOptionsLabel.SharedProps.AppearancesSmall.Appearance.BackColor = Color.WhiteSmoke
                HistoryOptionsLabel.SharedProps.AppearancesSmall.Appearance.ForeColor = Color.Gray
            End If
            If Me.ITools.Tools.Exists("DatePeriod_Today") = False Then
                Dim DatePeriod_Today As New ButtonTool("DatePeriod_Today")
                DatePeriod_Today.SharedProps.Caption = "Dnes"
                Me.ITools.Tools.Add(DatePeriod_Today)
                HistoryOptions.Tools.AddTool("DatePeriod_Today")
            End If
            If Me.ITools.Tools.Exists("DatePeriod_Yesterday") = False Then
                Dim DatePeriod_Yesterday As New ButtonTool("DatePeriod_Yesterday")
                DatePeriod_Yesterday.SharedProps.Caption = "Včera"
                Me.ITools.Tools.Add(DatePeriod_Yesterday)
                HistoryOptions.Tools.AddTool("DatePeriod_Yesterday")
            End If
            If Me.ITools.Tools.Exists("DatePeriod_LastWeek") = False Then
                Dim DatePeriod_LastWeek As New ButtonTool("DatePeriod_LastWeek")
                DatePeriod_LastWeek.SharedProps.Caption = "Poslední týden"
                Me.ITools.Tools.Add(DatePeriod_LastWeek)
                HistoryOptions.Tools.AddTool("DatePeriod_LastWeek")
                ' Starts a new group in the history menu: single days first, then rolling ranges,
                ' then ranges from the start of a month or year.
                HistoryOptions.Tools("DatePeriod_LastWeek").InstanceProps.IsFirstInGroup = True
            End If
            If Me.ITools.Tools.Exists("DatePeriod_LastMonth") = False Then
                Dim DatePeriod_LastMonth As New ButtonTool("DatePeriod_LastMonth")
                DatePeriod_LastMonth.SharedProps.Caption = "Poslední měsíc"
                Me.ITools.Tools.Add(DatePeriod_LastMonth)
                HistoryOptions.Tools.AddTool("DatePeriod_LastMonth")
            End If
            If Me.ITools.Tools.Exists("DatePeriod_LastQuarter") = False Then
                Dim DatePeriod_LastQuarter As New ButtonTool("DatePeriod_LastQuarter")
                DatePeriod_LastQuarter.SharedProps.Caption = "Poslední kvartál"
                Me.ITools.Tools.Add(DatePeriod_LastQuarter)
                HistoryOptions.Tools.AddTool("DatePeriod_LastQuarter")
            End If
            If Me.ITools.Tools.Exists("DatePeriod_LastHalfYear") = False Then
                Dim DatePeriod_LastHalfYear As New ButtonTool("DatePeriod_LastHalfYear")
                DatePeriod_LastHalfYear.SharedProps.Caption = "Poslední půlrok"
                Me.ITools.Tools.Add(DatePeriod_LastHalfYear)
                HistoryOptions.Tools.AddTool("DatePeriod_LastHalfYear")
            End If
            If Me.ITools.Tools.Exists("DatePeriod_LastYear") = False Then
                Dim DatePeriod_LastYear As New ButtonTool("DatePeriod_LastYear")
                DatePeriod_LastYear.SharedProps.Caption = "Poslední rok"
                Me.ITools.Tools.Add(DatePeriod_LastYear)
                HistoryOptions.Tools.AddTool("DatePeriod_LastYear")
            End If
            If Me.ITools.Tools.Exists("DatePeriod_FromStartOfMonth") = False Then
                Dim DatePeriod_FromStartOfMonth As New ButtonTool("DatePeriod_FromStartOfMonth")
                DatePeriod_FromStartOfMonth.SharedProps.Caption = "Od začátku měsíce"
                Me.ITools.Tools.Add(DatePeriod_FromStartOfMonth)
                HistoryOptions.Tools.AddTool("DatePeriod_FromStartOfMonth")
                ' Starts the third group: ranges that begin at the start of the current month or
                ' year.
                HistoryOptions.Tools("DatePeriod_FromStartOfMonth").InstanceProps.IsFirstInGroup = True
            End If
            If Me.ITools.Tools.Exists("DatePeriod_FromStartOfYear") = False Then
                Dim DatePeriod_FromStartOfYear As New ButtonTool("DatePeriod_FromStartOfYear")
                DatePeriod_FromStartOfYear.SharedProps.Caption = "Od začátku roku"
                Me.ITools.Tools.Add(DatePeriod_FromStartOfYear)
                HistoryOptions.Tools.AddTool("DatePeriod_FromStartOfYear")
            End If


            ' Menu opened by the grid layout drop-down button. It is added without an Exists
            ' check.
            Me.ITools.Tools.Add(New PopupMenuTool("GridLayout"))
            Dim GridLayout As PopupMenuTool = CType(Me.ITools.Tools("GridLayout"), PopupMenuTool)
            GridLayout.SharedProps.Caption = "Vzhled"


            Dim AutoAlign As New StateButtonTool("AutoAlign")
            AutoAlign.SharedProps.Caption = "Automaticky zarovnat"
            ' Ctrl+Shift+A triggers this tool through the toolbar manager as a keyboard shortcut.
            AutoAlign.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftA

            Me.ITools.Tools.Add(AutoAlign)
            GridLayout.Tools.AddTool("AutoAlign")
            Me.DropDownGrid.SetMenu(Me.ITools, "GridLayout")

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Paints the search field frame: a 3-pixel left cap and a 1-pixel strip tiled over the rest,
    ''' 27 pixels high. While any of the three editors has focus, a white fill is drawn over it,
    ''' which the transparent editors show as their background.
    ''' </summary>
    Private Sub EditorsBoxPanel_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles EditorsBoxPanel.Paint
        Using LeftBorder As Bitmap = My.Resources.search_left
            e.Graphics.DrawImageUnscaled(LeftBorder, 0, 0, 3, 27)
        End Using

        Using Middle1px As Bitmap = My.Resources.search_1px
            Using Tbrush As New TextureBrush(Middle1px)
                e.Graphics.FillRectangle(Tbrush, 1, 0, Me.EditorsBoxPanel.Width - 1, 27)
            End Using
        End Using

        ' The focus handlers below invalidate the panel, so this fill appears and disappears as
        ' focus moves.
        If DateEditorFrom.Focused Or SearchBox.Focused Or DateEditorTo.Focused Then
            Using Middle1px As New SolidBrush(Color.White)
                e.Graphics.FillRectangle(Middle1px, 1, 2, Me.EditorsBoxPanel.Width - 0, Me.EditorsBoxPanel.Height - 3)
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Both are plain flags read only by SQL_GetDateQry. If neither is set, no date filter is
    ''' produced.
    ''' </summary>
    Public Property FilterDateFrom As Boolean
    Public Property FilterDateTo As Boolean
    ''' <summary>
    ''' Wraps OrigQry in a derived table filtered by the search text over all active text columns.
    ''' OrigQry is returned unchanged when no columns are registered, the box is empty or no column
    ''' is active.
    ''' </summary>
    Public Function SQL_GetTextQry(ByVal OrigQry As String) As String
        If SearchColumnsText.Count = 0 Then Return OrigQry
        If SearchBox.Text = "" Then Return OrigQry
        Dim SearchQry As String = ""
        Dim TextToSearch As String = ""
        ' Builds a LIKE pattern with single quotes doubled. Trace: text O'Neil in Contains mode
        ' gives %O''Neil%; StartWith gives O''Neil%, and Exact gives O''Neil with no wildcards.
        Select Case SelectedSearchOptions
            Case SearchOptions.StartWith : TextToSearch = "" & SearchBox.Text.Replace("'", "''") & "%"
            Case SearchOptions.Contains : TextToSearch = "%" & SearchBox.Text.Replace("'", "''") & "%"
            Case SearchOptions.EndsWith : TextToSearch = "%" & SearchBox.Text.Replace("'", "''") & ""
            Case SearchOptions.Exact : TextToSearch = "" & SearchBox.Text.Replace("'", "''") & ""
        End Select

        ' SortedList yields columns in key order. Active columns are joined with OR, for example
        ' [Code] like '%x%' OR [Name] like '%x%'.
        For Each SearchColumn As SearchColumn In SearchColumnsText.Values
            If SearchColumn.Active = True Then
                If SearchQry.Length = 0 Then
                    SearchQry = SearchQry & " [" & SearchColumn.Key & "] like '" & TextToSearch & "'   "
                Else
                    SearchQry = SearchQry & " OR [" & SearchColumn.Key & "] like '" & TextToSearch & "'   "
                End If
            End If
        Next
        If SearchQry.Length = 0 Then Return OrigQry
        ' The original query becomes a derived table named DTBL, so the WHERE clause can refer to
        ' its output columns by name.
        Dim SQL As String = "SELECT * FROM (" & OrigQry & ") DTBL WHERE  " & SearchQry

        Return SQL

    End Function

    ''' <summary>
    ''' Builds the same OR condition as SQL_GetTextQry, but appends it directly to OrigQry instead
    ''' of wrapping it. The caller says through IsFirstInQry whether OrigQry already has a WHERE
    ''' clause.
    ''' </summary>
    Public Function SQL_GetTextQrySimple(ByVal OrigQry As String, ByVal IsFirstInQry As Boolean) As String
        If SearchColumnsText.Count = 0 Then Return OrigQry
        If SearchBox.Text = "" Then Return OrigQry
        Dim SearchQry As String = ""
        Dim TextToSearch As String = ""
        Select Case SelectedSearchOptions
            Case SearchOptions.StartWith : TextToSearch = "" & SearchBox.Text.Replace("'", "''") & "%"
            Case SearchOptions.Contains : TextToSearch = "%" & SearchBox.Text.Replace("'", "''") & "%"
            Case SearchOptions.EndsWith : TextToSearch = "%" & SearchBox.Text.Replace("'", "''") & ""
            Case SearchOptions.Exact : TextToSearch = "" & SearchBox.Text.Replace("'", "''") & ""
        End Select

        For Each SearchColumn As SearchColumn In SearchColumnsText.Values
            If SearchColumn.Active = True Then
                If SearchQry.Length = 0 Then
                    SearchQry = SearchQry & " [" & SearchColumn.Key & "] like '" & TextToSearch & "'   "
                Else
                    SearchQry = SearchQry & " OR [" & SearchColumn.Key & "] like '" & TextToSearch & "'   "
                End If
            End If
        Next
        If SearchQry.Length = 0 Then Return OrigQry


        Dim SQL As String
        ' The condition is wrapped in parentheses so that its OR terms cannot mix with conditions
        ' already present in OrigQry.
        If IsFirstInQry Then
            SQL = OrigQry & " WHERE (" & SearchQry & ")   "
        Else
            SQL = OrigQry & " AND (" & SearchQry & ")   "
        End If

        Return SQL

    End Function


    ''' <summary>
    ''' Adds a date range filter over the registered date columns, joined with OR, and wraps OrigQry
    ''' as a derived table the same way as SQL_GetTextQry. FilterDateFrom and FilterDateTo choose
    ''' between a closed range, a lower bound only or an upper bound only.
    ''' </summary>
    Public Function SQL_GetDateQry(ByVal OrigQry As String) As String
        If SearchColumnsDate.Count = 0 Then Return OrigQry ' Pokud neexistují žádné vyhledávací sloupce pro datum, pak nehledat podle data nikdy.
        Dim SearchQry As String = ""
        ' Date columns are used whether or not their Active flag is set.
        For Each SearchColumn As SearchColumn In SearchColumnsDate.Values
            If SearchQry.Length = 0 Then
                If Me.FilterDateFrom = True And Me.FilterDateTo = True Then
                    ' Only the calendar day of each editor is used: the From day starts at
                    ' 00:00:00 and the To day ends at 23:59:59, written as day.month.four-digit
                    ' year. A one-day range therefore covers that whole day, whatever time the
                    ' editors hold.
                    SearchQry = SearchQry & " ([" & SearchColumn.Key & "] >= '" & Format(DateEditorFrom.Value, "dd.MM.yyyy") & " 00:00:00'   AND [" & SearchColumn.Key & "] <= '" & Format(DateEditorTo.Value, "dd.MM.yyyy") & " 23:59:59') "
                ElseIf Me.FilterDateFrom = True And Me.FilterDateTo = False Then
                    SearchQry = SearchQry & " ([" & SearchColumn.Key & "] >= '" & Format(DateEditorFrom.Value, "dd.MM.yyyy") & " 00:00:00' ) "
                ElseIf Me.FilterDateFrom = False And Me.FilterDateTo = True Then
                    SearchQry = SearchQry & " ([" & SearchColumn.Key & "] <= '" & Format(DateEditorTo.Value, "dd.MM.yyyy") & " 23:59:59') "
                End If
            Else
                If Me.FilterDateFrom = True And Me.FilterDateTo = True Then
                    SearchQry = SearchQry & " OR ([" & SearchColumn.Key & "] >= '" & Format(DateEditorFrom.Value, "dd.MM.yyyy") & " 00:00:00'   AND [" & SearchColumn.Key & "] <= '" & Format(DateEditorTo.Value, "dd.MM.yyyy") & " 23:59:59') "
                ElseIf Me.FilterDateFrom = True And Me.FilterDateTo = False Then
                    SearchQry = SearchQry & " OR ([" & SearchColumn.Key & "] >= '" & Format(DateEditorFrom.Value, "dd.MM.yyyy") & " 00:00:00' ) "
                ElseIf Me.FilterDateFrom = False And Me.FilterDateTo = True Then
                    SearchQry = SearchQry & " OR ([" & SearchColumn.Key & "] <= '" & Format(DateEditorTo.Value, "dd.MM.yyyy") & " 23:59:59') "
                End If
            End If
        Next
        ' With both filter flags off, no condition is built and the query is returned unchanged.
        If SearchQry.Length = 0 Then Return OrigQry
        Dim SQL As String = "SELECT * FROM (" & OrigQry & ") DTBL WHERE  " & SearchQry

        Return SQL

    End Function
    ''' <summary>
    ''' Registers a text column that starts active, with its menu button checked.
    ''' </summary>
    Public Sub AddSearchColumn(ByVal ColumnName As String, ByVal ColumnKey As String)
        AddSearchColumn(ColumnName, ColumnKey, True)
    End Sub
    ''' <summary>
    ''' Registers a searchable text column under ColumnKey, which is the column name placed in the
    ''' SQL, and adds a checkable menu button captioned ColumnName. The button's Checked state is
    ''' copied into Active on every tool click.
    ''' </summary>
    Public Sub AddSearchColumn(ByVal ColumnName As String, ByVal ColumnKey As String, ByVal Checked As Boolean)
        Try
            ' A repeated key is ignored, so the first caption and state stay in effect.
            If SearchColumnsText.ContainsKey(ColumnKey) = False Then
                Dim SearchColumn As New SearchColumn
                With SearchColumn
                    .Key = ColumnKey
                    .Text = ColumnName
                    .Active = Checked
                End With
                SearchColumnsText.Add(SearchColumn.Key, SearchColumn)
                ' Index 1 is directly below the column label, so every new column is inserted at
                ' the top of the column list. Trace: adding A and then B gives the order label, B,
                ' A, followed by the search mode group.
                Dim InsertLoc As Integer = 1
                Dim SearchColumnSelector As PopupMenuTool = CType(Me.ITools.Tools("SearchColumnSelector"), PopupMenuTool)

                ' The SCOL_ prefix lets ITools_ToolClick recognise column buttons and map them
                ' back to their column.
                Dim TX As New StateButtonTool(SearchColumn.ToolKey)
                TX.SharedProps.Caption = SearchColumn.Text
                Me.ITools.Tools.Add(TX)

                If Checked Then
                    TX.Checked = True
                End If
                TX.SharedProps.Priority = 0

                SearchColumnSelector.Tools.InsertTool(InsertLoc, SearchColumn.ToolKey)
                InsertLoc = InsertLoc + 1
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Public Sub AddDateColumn(ByVal ColumnName As String, ByVal ColumnKey As String)
        AddDateColumn(ColumnName, ColumnKey, True)
    End Sub
    ''' <summary>
    ''' Registers a date column for SQL_GetDateQry. Unlike text columns, it gets no menu button, and
    ''' its Active value is only stored.
    ''' </summary>
    Public Sub AddDateColumn(ByVal ColumnName As String, ByVal ColumnKey As String, ByVal Checked As Boolean)
        If SearchColumnsDate.ContainsKey(ColumnKey) = False Then
            Dim SearchColumn As New SearchColumn
            With SearchColumn
                .Key = ColumnKey
                .Text = ColumnName
                .Active = Checked
            End With
            SearchColumnsDate.Add(SearchColumn.Key, SearchColumn)
        End If
    End Sub
    ''' <summary>
    ''' Keyed by column key, which blocks duplicate keys and fixes the order of the OR terms in the
    ''' generated SQL.
    ''' </summary>
    Private SearchColumnsText As New SortedList(Of String, SearchColumn)
    Private SearchColumnsDate As New SortedList(Of String, SearchColumn)
    ''' <summary>
    ''' One registered column: Key is the SQL column name, Text is the menu caption, and Active
    ''' decides whether a text column takes part in the search.
    ''' </summary>
    Private Class SearchColumn
        Public Property Key As String = ""
        Public Property Text As String = ""
        Public Property Active As Boolean = True
        ''' <summary>
        ''' Key of the menu button for this column; it must match the key given to the
        ''' StateButtonTool in AddSearchColumn.
        ''' </summary>
        Public ReadOnly Property ToolKey As String
            Get
                Return "SCOL_" & Key
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Presets applied to the date editors by StartDateRange. Many members are aliases of the base
    ''' values. Every member equal to 0 matches no case in SetStartDateRange, so the editors keep
    ''' whatever dates they already hold.
    ''' </summary>
    Public Enum StartDateRanges
        LastDay = 1
        Yesterday = 50
        LastWeek = 2
        LastMonth = 3
        LastQuarter = 4
        LastSixMonths = 5
        LastYear = 6
        LastCompleteWeek = 10
        LastCompleteMonth = 11
        LastCompleteQuarter = 12
        LastCompleteSixMonths = 13
        LastCompleteYear = 14
        CurrentMonth = 20
        ThisYear = 21
        ' Jmena rozsahu z designeru jinych verzi ovladace.
        Today = LastDay
        ThisWeek = LastWeek
        StartMonth = CurrentMonth
        CurrentYear = ThisYear
        Month = LastMonth
        ThisMonth = CurrentMonth
        ' Names the parts' designers store: no preset range (0), or the ranges above.
        None = 0
        srNone = 0
        NoDateFilter = 0
        DontChange = 0
        DefaultValue = 0
        Manualni = 0
        OpenEnd = 0
        All = 0
        ThisDay = 1
        Day = 1
        IncludingToday = 1
        Week = 2
        OneWeek = 2
        Now = 1
        Months_1 = 3
        ThirtyDays = 3
        Custom = 0
        SevenDays = 2
        NextMonth = 3
        MonthBeginning = 20
        CurrenMonth = 20
        Ytd = 21
        markYear = 21
        Monthly = CurrentMonth
        ThisMonthStart = CurrentMonth
        ' Denni prehledy (kontrola fiskalniho modulu) zacinaji dnesnim dnem.
        [Next] = LastDay
        ' Vsechny zaznamy: editory data se nenastavuji.
        VsechnyZaznamy = 0
        LAST_MONTH = LastMonth
        CurrentMonthStart = CurrentMonth
        MesicVcera = LastMonth
        ' 008's stock card windows: no preset range, this month.
        Unknown = 0
        This_Month = CurrentMonth
        Prev_Quarter = LastCompleteQuarter
        ' Statistiky (041): vlastni interval (editory data se nenastavuji), mesic.
        Interval = 0
        Mesic = LastMonth
        ' Prepocet cen dokladu (052): vybrany mesic, tedy mesic predchazejici.
        C_SelectedMonth = LastMonth
        ' Vsechny doklady od pocatku (editor faktury 052): editory data se nenastavuji.
        Historical = 0
        ' 008's import designers: no preset range.
        Normal = 0
        StartCurrentMonth = CurrentMonth
        ' Novy vydany doklad (052 frmAddDoklad): posledni rok, jako Month a Week.
        Year = LastYear
        ' Jmeno z uvodni stranky 020 (frmWelcome): rozsah zadany rucne.
        ManualSet = 0
        ' Editor vydejky (052): rocni rozsah, jako posledni rok.
        Roky = LastYear
        Mount = Month
        ' Autorizace uvolneni (020 dpReleaseAuthorizeForm): letosni rok.
        Current_Year = ThisYear
        Tento_rok = ThisYear
        ' Jmena rozsahu z designeru editoru a prehledu vydanych dokladu (052).
        This_Year = ThisYear
        CurrentWeekDays = ThisWeek
        MonthStart = CurrentMonth
        LastSevenDays = LastWeek
        NextDays = LastDay
        ' Automaticke objednavky (053 frmAutomateOrders): aktualni rok.
        AktualniRok = ThisYear
        ' Porovnavac produktu (022 frmAdvancedComparator): dnesni den.
        CurrentDate = LastDay
        ' 022: prehledy cisel TecDoc (frmTecDocNumbers) a vazanych produktu (frmVazaneProduktyPrehled) bez filtru data.
        Your = 0
        [Nothing] = 0
    End Enum
    Dim iStartDateRange As StartDateRanges
    ''' <summary>
    ''' The setter applies the range to the date editors at once, so a value set in the designer
    ''' fills the editors when the form is constructed.
    ''' </summary>
    Public Property StartDateRange As StartDateRanges
        Set(value As StartDateRanges)
            iStartDateRange = value
            Call Me.SetStartDateRange()
        End Set
        Get
            Return iStartDateRange
        End Get
    End Property
    ''' <summary>
    ''' Sets both editors from the current time. Rolling ranges end at the present moment and start
    ''' the given number of days, months or years earlier.
    ''' </summary>
    Private Sub SetStartDateRange()
        Select Case iStartDateRange
            Case StartDateRanges.LastDay
                ' Now includes the time of day, but SQL_GetDateQry uses only the date part, so the
                ' time does not change the query.
                DateEditorFrom.Value = Now
                DateEditorTo.Value = Now
            Case StartDateRanges.Yesterday
                DateEditorFrom.Value = Now.AddDays(-1)
                DateEditorTo.Value = Now.AddDays(-1)
            Case StartDateRanges.LastWeek
                DateEditorFrom.Value = Now.AddDays(-7)
                DateEditorTo.Value = Now
            Case StartDateRanges.LastMonth
                ' AddMonths keeps the day number where possible and otherwise clamps it: day 31 of
                ' a month whose previous month has 30 days becomes day 30.
                DateEditorFrom.Value = Now.AddMonths(-1)
                DateEditorTo.Value = Now
            Case StartDateRanges.LastQuarter
                DateEditorFrom.Value = Now.AddMonths(-3)
                DateEditorTo.Value = Now
            Case StartDateRanges.LastSixMonths
                DateEditorFrom.Value = Now.AddMonths(-6)
                DateEditorTo.Value = Now
            Case StartDateRanges.LastYear
                DateEditorFrom.Value = Now.AddYears(-1)
                DateEditorTo.Value = Now

            Case StartDateRanges.LastCompleteWeek
                DateEditorFrom.Value = Now.AddYears(-1)
                DateEditorTo.Value = Now
            Case StartDateRanges.LastCompleteMonth
                DateEditorFrom.Value = Now.AddYears(-1)
                DateEditorTo.Value = Now
            ' New Date gives midnight on the first day of the current month.
            Case StartDateRanges.CurrentMonth
                DateEditorFrom.Value = New Date(Now.Year, Now.Month, 1)
                DateEditorTo.Value = Now
            Case StartDateRanges.ThisYear
                DateEditorFrom.Value = New Date(Now.Year, 1, 1)
                DateEditorTo.Value = Now
            Case StartDateRanges.LastCompleteQuarter

        End Select
    End Sub
    ''' <summary>
    ''' Searches and then moves focus back out of the bar, like pressing Enter in the last editor.
    ''' </summary>
    Private Sub SearchButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchButton.Click
        RaiseEvent OnSearch()
        EscapeFromSearch()
    End Sub
    ''' <summary>
    ''' Hidden from the designer, editors and serialization. The getter always returns an empty
    ''' string and the setter discards the value.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public Property XMLConfiguration() As String
        Get
            Return ""
        End Get
        Set(ByVal value As String)
        End Set
    End Property


    ''' <summary>
    ''' External toolbar manager that supplies the popups of the custom caption menus. It is held
    ''' WithEvents so that closing a popup resets the pressed state.
    ''' </summary>
    Private WithEvents iMainToolbar As IToolbar
    ''' <value>The main toolbar.</value>
    Public Property MainToolbar() As IToolbar
        Get
            Return Me.iMainToolbar
        End Get
        Set(ByVal value As IToolbar)
            Me.iMainToolbar = value
        End Set
    End Property
    ''' <summary>
    ''' Text drawn after the title, separated from it by a vertical line; changing it repaints the
    ''' bar.
    ''' </summary>
    Dim iTextDescription As String = ""
    Public Property Description As String
        Get
            Return Me.iTextDescription
        End Get
        Set(ByVal value As String)
            Me.iTextDescription = value
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Caption menus drawn after the title in list order. They are not serialized by XML or the
    ''' designer.
    ''' </summary>
    <XmlIgnore()> _
    <Browsable(True)> _
    <EditorBrowsable(EditorBrowsableState.Always)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property CustomMenus As New List(Of IFormMainBarCustomMenu)
    ''' <summary>
    ''' Returns the first custom menu with the given key, or Nothing when no key matches.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    <Browsable(False)> _
    Public ReadOnly Property CustomMenus(ByVal Key As String) As IFormMainBarCustomMenu
        Get
            For Each CustomMenu As IFormMainBarCustomMenu In Me.CustomMenus
                If CustomMenu.Key = Key Then Return CustomMenu
            Next
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Hit-tests the click against each menu's Region from the last paint. A hit marks the menu
    ''' pressed and opens its popup from MainToolbar, and any other menu left pressed is released. A
    ''' missing toolbar or popup key shows a message and stops the loop.
    ''' </summary>
    Private Sub Me_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        For Each CustomMenu As IFormMainBarCustomMenu In Me.CustomMenus
            If CustomMenu.Region.Contains(e.Location) Then
                If Me.MainToolbar Is Nothing Then
                    MsgBox("Main toolbar not set", MsgBoxStyle.Exclamation)
                    Return
                End If
                If Not Me.MainToolbar.Tools.Exists(CustomMenu.DropDownMenuKey) Then
                    MsgBox("Main toolbar menu key not found (key=" & CustomMenu.DropDownMenuKey & ")", MsgBoxStyle.Exclamation)
                    Return
                End If
                CustomMenu.IsPressed = True
                Me.Invalidate()
                ' The popup opens at the menu's left edge, one control height below its top,
                ' converted to screen coordinates.
                Me.MainToolbar.ShowPopup(CustomMenu.DropDownMenuKey, Me.PointToScreen(New Point(CustomMenu.Region.Location.X, CustomMenu.Region.Location.Y + Me.Height)))
            ElseIf CustomMenu.IsPressed Then
                CustomMenu.IsPressed = False
                Me.Invalidate()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Any popup of the main toolbar closing clears every pressed state, so the button highlight
    ''' does not stay after its menu is gone.
    ''' </summary>
    Private Sub iMainToolbar_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles iMainToolbar.AfterToolCloseup
        For Each CustomMenu As IFormMainBarCustomMenu In Me.CustomMenus
            If CustomMenu.IsPressed Then
                CustomMenu.IsPressed = False
                Me.Invalidate()
            End If
        Next
    End Sub
    Private Sub Me_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Invalidate()
    End Sub
    ''' <summary>
    ''' Tracks hover per menu and invalidates only when a state actually flips, so plain mouse
    ''' movement causes no repaints.
    ''' </summary>
    Private Sub IFormMainBar_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        For Each CustomMenu As IFormMainBarCustomMenu In Me.CustomMenus
            If CustomMenu.Region.Contains(e.Location) Then
                If Not CustomMenu.IsHovered Then
                    CustomMenu.IsHovered = True
                    Me.Invalidate()
                End If
            Else
                If CustomMenu.IsHovered Then
                    CustomMenu.IsHovered = False
                    Me.Invalidate()
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Clears every hover highlight once the pointer leaves the control.
    ''' </summary>
    Private Sub Me_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each CustomMenu As IFormMainBarCustomMenu In Me.CustomMenus
            If CustomMenu.IsHovered Then
                CustomMenu.IsHovered = False
                Me.Invalidate()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Size of the Image.  The larger the image the more space it takes up.
    ''' </summary>
    Dim iImageSize As Size
    ''' <summary>
    ''' Size at which Image is drawn. It also sets the horizontal space the image takes before the
    ''' title.
    ''' </summary>
    Public Property ImageSize As Size
        Get
            Return Me.iImageSize
        End Get
        Set(ByVal Value As Size)
            Me.iImageSize = Value
            If Me.iImage IsNot Nothing Then Me.Invalidate()
        End Set
    End Property
    Dim iImage As System.Drawing.Bitmap
    Public Property Image As System.Drawing.Bitmap
        Get
            Return Me.iImage
        End Get
        Set(ByVal value As System.Drawing.Bitmap)
            Me.iImage = value
            If Me.Image IsNot Nothing AndAlso Not Me.iImage.Equals(value) Then
                Me.iImage = value
                Me.Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the caption of the first menu with this key, or an empty string. The
    ''' setter updates every menu with the key and repaints.
    ''' </summary>
    Public Overloads Property Text(ByVal CustomMenuKey As String) As String
        Get
            For Each CustomMenu As IFormMainBarCustomMenu In Me.CustomMenus
                If CustomMenu.Key = CustomMenuKey Then Return CustomMenu.Text
            Next
            Return ""
        End Get
        Set(ByVal value As String)
            For Each CustomMenu As IFormMainBarCustomMenu In Me.CustomMenus
                If CustomMenu.Key = CustomMenuKey Then
                    CustomMenu.Text = value
                    Me.Invalidate()
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' Overridden so that changing Text repaints the bar, because the title is drawn by the Paint
    ''' handler.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Runs on every layout pass and forces a height of 35 pixels with the tiled background, so a
    ''' Height set by the host does not last.
    ''' </summary>
    Private Sub IFormMainBar_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Me.Height = 35
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.gray_bg
        Me.Padding = New Padding(10, 10, 0, 10)
    End Sub
    ''' <summary>
    ''' Draws from left to right: the image, the title, the description with a separator, then each
    ''' visible custom menu. X advances by each part's width. Menu rectangles are stored in Region
    ''' here, which the mouse handlers then use for hit testing.
    ''' </summary>
    Private Sub IMDIFormStatusBar_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.TextRenderingHint = Ixleza.Controls.Settings.TextRendering

        Dim ImageY As Integer = 0
        Dim ImageX As Integer = 0
        Dim ImageWidth As Integer = 0

        Dim CaptionWidth As Integer
        '1) Vykresli obrázek
        If Me.iImage IsNot Nothing Then
            ' The image is centred in Height - 3. With Height 35 and a 16-pixel image, ImageY =
            ' (35 - 3 - 16) / 2 = 8. An odd remainder such as 8.5 is rounded when stored in the
            ' Integer.
            ImageY = (Me.Height - 3 - Me.ImageSize.Height) / 2
            ImageX = 10
            ImageWidth = Me.ImageSize.Width + 10
            e.Graphics.DrawImage(Me.Image, ImageX, ImageY, Me.ImageSize.Width, Me.ImageSize.Height)
        End If
        ' The title starts after a 10-pixel margin plus the image span: 36 with a 16-pixel image,
        ' 10 without one.
        CaptionWidth = 10 + ImageWidth
        Dim TabWidth As Integer = TextRenderer.MeasureText(Me.Text, Me.GetFont).Width
        Dim TitleRG As New System.Drawing.Rectangle(CaptionWidth, e.ClipRectangle.Y, TabWidth, e.ClipRectangle.Height - 3)
        TextRenderer.DrawText(e.Graphics, Me.Text, Me.GetFont, TitleRG, System.Drawing.Color.Black, Me.GetFlags)

        Dim DescriptionWidth As Integer = 0
        If Description.Length > 0 Then
            ' The separator line sits 3 pixels after the title, and the description text starts 6
            ' pixels further right. DescriptionWidth keeps the text width plus 9 pixels, so the
            ' menus start after it.
            Dim DescriptionPosX As Integer = CaptionWidth + TabWidth + 3
            Dim DescriptionFullWidth As Integer = TextRenderer.MeasureText(Description, Me.GetFont).Width + 6
            Dim DescriptionRG As New System.Drawing.Rectangle(DescriptionPosX + 6, e.ClipRectangle.Y, DescriptionFullWidth - 6, e.ClipRectangle.Height - 3)
            DescriptionWidth = DescriptionFullWidth + 3
            TextRenderer.DrawText(e.Graphics, Description, Me.GetFont, DescriptionRG, System.Drawing.Color.Black, Me.GetFlags)

            Using PEN As New System.Drawing.Pen(Color.FromArgb(180, 180, 180))
                e.Graphics.DrawLine(PEN, DescriptionPosX, 8, DescriptionPosX, e.ClipRectangle.Height - 10)
            End Using
        End If


        Dim CustomMenuPosX As Integer = 0
        Dim CustomMenuIteration As Integer = 0
        ' Without a title, menus start right after the image at 3 + ImageWidth, ignoring the
        ' caption margin and the description.
        If Me.Text = "" Then
            CustomMenuPosX = 3 + ImageWidth
        Else
            CustomMenuPosX = CaptionWidth + TabWidth + 3 + DescriptionWidth
        End If
        For Each CustomMenu As IFormMainBarCustomMenu In Me.CustomMenus
            If CustomMenu.Visible Then
                Dim CaptionRGF As Rectangle = CustomMenu.RG(CustomMenuPosX, e.ClipRectangle.Y, e.ClipRectangle.Height - 3)
                Dim TitleRGF As Rectangle = CustomMenu.RGText(CustomMenuPosX, e.ClipRectangle.Y, e.ClipRectangle.Height - 3)
                Dim ButtonRGF As Rectangle = CustomMenu.RGButton(CustomMenuPosX, e.ClipRectangle.Y, e.ClipRectangle.Height - 3)

                CustomMenu.Region = CaptionRGF
                ' Only the first visible menu of a bar without a title has no separator; every
                ' later menu gets one.
                If CustomMenuIteration = 0 And Me.Text = "" Then CustomMenu.Separator = False Else CustomMenu.Separator = True
                CustomMenuIteration = CustomMenuIteration + 1
                If CustomMenu.Separator Then
                    If Not CustomMenu.IsDropDown Then
                        Using PEN As New System.Drawing.Pen(Color.FromArgb(180, 180, 180))
                            e.Graphics.DrawLine(PEN, CaptionRGF.Left, 8, CaptionRGF.Left, e.ClipRectangle.Height - 10)
                        End Using
                    ElseIf Not CustomMenu.IsPressed And Not CustomMenu.IsHovered Then
                        Using PEN As New System.Drawing.Pen(Color.FromArgb(180, 180, 180))
                            e.Graphics.DrawLine(PEN, CaptionRGF.Left, 8, CaptionRGF.Left, e.ClipRectangle.Height - 10)
                        End Using
                    End If
                End If
                If CustomMenu.IsDropDown Then
                    If CustomMenu.IsPressed Then
                        Using LeftBorder As Bitmap = My.Resources.form_caption_btn_left_pressed
                            e.Graphics.DrawImageUnscaled(LeftBorder, CaptionRGF.Left, CaptionRGF.Top)
                        End Using
                        Using RightBorder As Bitmap = My.Resources.form_caption_btn_right_pressed
                            ' The right cap is 8 pixels wide. The middle strip is tiled from left
                            ' + 3 over width - 11 pixels to fill the gap between the caps.
                            e.Graphics.DrawImageUnscaled(RightBorder, CaptionRGF.Left + CaptionRGF.Width - 8, CaptionRGF.Top)
                        End Using
                        Using Middle1px As Bitmap = My.Resources.form_caption_btn_middle_pressed
                            Using Tbrush As New TextureBrush(Middle1px)
                                e.Graphics.FillRectangle(Tbrush, CaptionRGF.Left + 3, CaptionRGF.Top, CaptionRGF.Width - 8 - 3, Middle1px.Height)
                            End Using
                        End Using
                    ElseIf CustomMenu.IsHovered Then
                        Using LeftBorder As Bitmap = My.Resources.form_caption_btn_left
                            e.Graphics.DrawImageUnscaled(LeftBorder, CaptionRGF.Left, CaptionRGF.Top)
                        End Using
                        Using RightBorder As Bitmap = My.Resources.form_caption_btn_right
                            e.Graphics.DrawImageUnscaled(RightBorder, CaptionRGF.Left + CaptionRGF.Width - 8, CaptionRGF.Top)
                        End Using
                        Using Middle1px As Bitmap = My.Resources.form_caption_btn_middle
                            Using Tbrush As New TextureBrush(Middle1px)

                                e.Graphics.FillRectangle(Tbrush, CaptionRGF.Left + 3, CaptionRGF.Top, CaptionRGF.Width - 8 - 3, Middle1px.Height)
                            End Using
                        End Using
                    End If
                    Using ButtonImage As Bitmap = My.Resources.dropdown_arrow

                        ' The arrow image is centred in the button rectangle and shifted 1 pixel
                        ' down.
                        Dim ButtonY As Integer = ButtonRGF.Top + (ButtonRGF.Height - ButtonImage.Height) / 2 + 1
                        Dim ButtonX As Integer = ButtonRGF.Left + (ButtonRGF.Width - ButtonImage.Width) / 2
                        e.Graphics.DrawImageUnscaled(ButtonImage, ButtonX, ButtonY)
                    End Using
                End If
                TextRenderer.DrawText(e.Graphics, CustomMenu.Text, Me.GetFont, TitleRGF, System.Drawing.Color.Black, Me.GetFlags)
                ' The next menu starts where this one's rectangle ends; hidden menus take no
                ' space.
                CustomMenuPosX = CustomMenuPosX + CaptionRGF.Width
            End If
        Next

    End Sub
    ''' <summary>
    ''' WordEllipsis shortens overflowing text with an ellipsis, and VerticalCenter centres it in
    ''' the rectangle's height. The same flags serve the title, the description and the menus.
    ''' </summary>
    Private Function GetFlags() As TextFormatFlags
        Dim Result As TextFormatFlags = TextFormatFlags.WordEllipsis Or TextFormatFlags.VerticalCenter
        Return Result
    End Function
    ''' <summary>
    ''' Creates a new Calibri 14.5 pt regular font on each call. Measuring and drawing use this same
    ''' font, so the measured widths match the drawn text.
    ''' </summary>
    Private Function GetFont() As Font
        Dim FontStyle_R As FontStyle = FontStyle.Regular
        Dim Result As Font = New Font("Calibri", 14.5, FontStyle_R, GraphicsUnit.Point)
        Return Result
    End Function
    Private Sub SetSize()
        If Me.ViewDateSelector And Me.FilterDateTo And Me.FilterDateTo Then
            Me.DateEditorOptions.Visible = True
        Else
            Me.DateEditorOptions.Visible = False
        End If
        ' Width budget of the search area: 180 for the search field, 240 for both date editors or
        ' 115 for the From editor alone, plus the actual widths of the search button and the grid
        ' drop-down. Example: search field, both dates and the 90-pixel button give 510.
        Dim Width As Integer = 0
        If Me.ViewSearchField Then Width = Width + 180
        If Me.ViewDateSelector Then
            If Me.DateEditorTo.Visible Then
                Width = Width + 240
            Else
                Width = Width + 115
            End If
        End If
        If Me.SearchButton.Visible Then Width = Width + Me.SearchButton.Width
        If Me.DropDownGrid.Visible Then Width = Width + Me.DropDownGrid.Width
        ' The width is assigned only when it differs, which avoids a layout pass when nothing
        ' changed.
        If Me.EditorsBox.Width <> Width Then Me.EditorsBox.Width = Width
    End Sub
    ''' <summary>
    ''' Home jumps back to the search box and selects its text. Any other key pressed while the
    ''' caret sits at position 0 with nothing selected also leaves for the search box.
    ''' </summary>
    Private Sub DateEditorFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateEditorFrom.KeyDown
        If e.KeyCode = Keys.Home Then
            SearchBox.Focus()
            SearchBox.SelectAll()
        ElseIf DateEditorFrom.SelectionStart = 0 And DateEditorFrom.SelectionLength = 0 Then
            SearchBox.Focus()
            SearchBox.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Home jumps to the search box. Any other key pressed at caret position 0 with no selection
    ''' steps back to the From editor instead, mirroring the forward order of Enter.
    ''' </summary>
    Private Sub DateEditorTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateEditorTo.KeyDown
        If e.KeyCode = Keys.Home Then
            SearchBox.Focus()
            SearchBox.SelectAll()
        ElseIf DateEditorTo.SelectionStart = 0 And DateEditorTo.SelectionLength = 0 Then
            DateEditorFrom.Focus()
            DateEditorFrom.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' The focus handlers update the text colours and repaint the panel, so the white focus
    ''' background follows the focused editor.
    ''' </summary>
    Private Sub DateEditorFrom_GotFocus(sender As Object, e As System.EventArgs) Handles DateEditorFrom.GotFocus
        Me.Colorize()
        Me.EditorsBoxPanel.Invalidate()
    End Sub
    Private Sub DateEditorTo_GotFocus(sender As Object, e As System.EventArgs) Handles DateEditorTo.GotFocus
        Me.Colorize()
        Me.EditorsBoxPanel.Invalidate()
    End Sub
    Private Sub DateEditorFrom_LostFocus(sender As Object, e As System.EventArgs) Handles DateEditorFrom.LostFocus
        Me.Colorize()
        Me.EditorsBoxPanel.Invalidate()
    End Sub
    Private Sub DateEditorTo_LostFocus(sender As Object, e As System.EventArgs) Handles DateEditorTo.LostFocus
        Me.Colorize()
        Me.EditorsBoxPanel.Invalidate()
    End Sub
    ''' <summary>
    ''' The search box reacts to both Enter/Leave and GotFocus/LostFocus, so the colours refresh
    ''' whichever of the two pairs fires.
    ''' </summary>
    Private Sub SearchBox_Enter(sender As Object, e As System.EventArgs) Handles SearchBox.Enter
        Me.Colorize()
        Me.EditorsBoxPanel.Invalidate()
    End Sub
    Private Sub SearchBox_GotFocus(sender As Object, e As System.EventArgs) Handles SearchBox.GotFocus
        Me.Colorize()
        Me.EditorsBoxPanel.Invalidate()
    End Sub
    Private Sub SearchBox_Leave(sender As Object, e As System.EventArgs) Handles SearchBox.Leave
        Me.Colorize()
        Me.EditorsBoxPanel.Invalidate()
    End Sub
    Private Sub SearchBox_LostFocus(sender As Object, e As System.EventArgs) Handles SearchBox.LostFocus
        Me.Colorize()
        Me.EditorsBoxPanel.Invalidate()
    End Sub
    ''' <summary>
    ''' Text is black while its editor is active and dark grey otherwise. The search box checks
    ''' IsInEditMode, and the date editors check Focused.
    ''' </summary>
    Private Sub Colorize()
        If Me.SearchBox.IsInEditMode Then
            Me.SearchBox.Appearance.ForeColor = Color.FromArgb(0, 0, 0)
            Me.SearchBox.NullTextAppearance.ForeColor = Color.FromArgb(0, 0, 0)
        Else
            Me.SearchBox.Appearance.ForeColor = Color.FromArgb(80, 80, 80)
            Me.SearchBox.NullTextAppearance.ForeColor = Color.FromArgb(80, 80, 80)
        End If

        If Me.DateEditorFrom.Focused Then
            Me.DateEditorFrom.Appearance.ForeColor = Color.FromArgb(0, 0, 0)
        Else
            Me.DateEditorFrom.Appearance.ForeColor = Color.FromArgb(80, 80, 80)
        End If

        If Me.DateEditorTo.Focused Then
            Me.DateEditorTo.Appearance.ForeColor = Color.FromArgb(0, 0, 0)
        Else
            Me.DateEditorTo.Appearance.ForeColor = Color.FromArgb(80, 80, 80)
        End If

    End Sub

    ''' <summary>
    ''' The two ValueChanged handlers keep From no later than To by moving the other editor. After
    ''' one adjustment both values are equal, so the handlers do not keep triggering each other.
    ''' </summary>
    Private Sub DateEditorFrom_ValueChanged(sender As Object, e As System.EventArgs) Handles DateEditorFrom.ValueChanged
        If DateEditorTo.Value < DateEditorFrom.Value Then DateEditorTo.Value = DateEditorFrom.Value
    End Sub

    Private Sub DateEditorTo_ValueChanged(sender As Object, e As System.EventArgs) Handles DateEditorTo.ValueChanged
        If DateEditorFrom.Value > DateEditorTo.Value Then DateEditorFrom.Value = DateEditorTo.Value
    End Sub
    ''' <summary>
    ''' On any tool click, every column button's Checked state is copied into its
    ''' SearchColumn.Active. Then, if the clicked tool is a history preset, both editors are set and
    ''' OnSearch is raised at once, while focus stays where it is.
    ''' </summary>
    Private Sub ITools_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ITools.ToolClick

        For Each tool As Infragistics.Win.UltraWinToolbars.ToolBase In Me.ITools.Tools
            ' Any tool whose key contains the SCOL_ prefix is treated as a column button and cast
            ' to StateButtonTool.
            If tool.Key.Contains("SCOL_") Then
                If DirectCast(tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then

                    For Each SearchColumn As SearchColumn In SearchColumnsText.Values
                        If SearchColumn.ToolKey = tool.Key Then SearchColumn.Active = True
                    Next
                Else
                    For Each SearchColumn As SearchColumn In SearchColumnsText.Values
                        If SearchColumn.ToolKey = tool.Key Then SearchColumn.Active = False
                    Next

                End If
            End If
        Next
        ' The presets match SetStartDateRange; ranges that end today end at the present moment,
        ' and DateSerial gives midnight on the first day.
        Select Case e.Tool.Key
            Case "DatePeriod_Today"
                DateEditorFrom.Value = Now
                DateEditorTo.Value = Now
                RaiseEvent OnSearch()
            Case "DatePeriod_Yesterday"
                DateEditorFrom.Value = Now.AddDays(-1)
                DateEditorTo.Value = Now.AddDays(-1)
                RaiseEvent OnSearch()
            Case "DatePeriod_LastWeek"
                DateEditorFrom.Value = Now.AddDays(-7)
                DateEditorTo.Value = Now
                RaiseEvent OnSearch()
            Case "DatePeriod_LastMonth"
                DateEditorFrom.Value = Now.AddMonths(-1)
                DateEditorTo.Value = Now
                RaiseEvent OnSearch()
            Case "DatePeriod_LastQuarter"
                DateEditorFrom.Value = Now.AddMonths(-3)
                DateEditorTo.Value = Now
                RaiseEvent OnSearch()
            Case "DatePeriod_LastHalfYear"
                DateEditorFrom.Value = Now.AddMonths(-6)
                DateEditorTo.Value = Now
                RaiseEvent OnSearch()
            Case "DatePeriod_LastYear"
                DateEditorFrom.Value = Now.AddYears(-1)
                DateEditorTo.Value = Now
                RaiseEvent OnSearch()
            Case "DatePeriod_FromStartOfMonth"
                DateEditorFrom.Value = DateSerial(Now.Year, Now.Month, 1)
                DateEditorTo.Value = Now
                RaiseEvent OnSearch()
            Case "DatePeriod_FromStartOfYear"
                DateEditorFrom.Value = DateSerial(Now.Year, 1, 1)
                DateEditorTo.Value = Now
                RaiseEvent OnSearch()
        End Select
    End Sub

    Private Sub iMainToolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles iMainToolbar.ToolClick

    End Sub
    ''' <summary>
    ''' Constant priority reported to the docking framework through IDockingArea.
    ''' </summary>
    Public ReadOnly Property PriorityLevel As Integer Implements Infragistics.Win.UltraWinDock.IDockingArea.PriorityLevel
        Get
            Return 1000
        End Get
    End Property


End Class
