' Stand-in for Infragistics.Win.UltraWinEditors and UltraWinMaskedEdit (text, numeric, date,
' combo, check and masked editors, editor buttons), written from what the project's files call.
' Each editor is the like Windows Forms control and keeps Value, Text and Checked.
Imports System.ComponentModel
Imports System.Globalization

Namespace Infragistics.Win
    Public Enum EditCheckStyle
        [Default] = 0 : Button : CheckBox : Custom
        Check
        Switch
    End Enum
    Public Enum SpinButtonDisplayStyle
        None = 0 : OnLeft : OnRight
    End Enum
    Public Enum EmbeddableElementType
        [Default] = 0
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinEditors

    Public Enum NumericType
        [Integer] = 0 : [Double] : [Decimal]
    End Enum
    Public Class EditorButton
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property Text As String = ""
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Width As Integer = 20
        Public Property Appearance As New Appearance
        Public Property ButtonStyle As UIElementButtonStyle
        Friend Property Shown As Button
    End Class
    Public Class EditorButtonsCollection
        Inherits KeyedItems(Of EditorButton)
        Friend Owner As Control
        Public Overloads Function Add(key As String) As EditorButton
            Dim b As New EditorButton(key)
            Add(b)
            Return b
        End Function
        Protected Overrides Sub OnAdded(item As EditorButton)
            ' Buttons show only when the collection has an owner. The date editor never sets one,
            ' so its ButtonsRight and ButtonsLeft stay hidden, unlike Infragistics, which draws
            ' editor buttons on a date editor too.
            If Owner Is Nothing Then Return
            ' Enabled is not read here, and later changes to a button's Text, Visible or Width
            ' never reach the shown button. Infragistics draws a disabled editor button greyed and
            ' redraws a button when its settings change.
            Dim b As New Button With {.Text = If(item.Text = "", "...", item.Text), .Dock = DockStyle.Right, .Width = item.Width, .Tag = item, .Cursor = Cursors.Default, .Visible = item.Visible}
            item.Shown = b
            Dim img = item.Appearance.GetImage(Nothing)
            If img IsNot Nothing Then b.Image = img : b.Text = ""
            AddHandler b.Click, Sub() CallByName(Owner, "OnEditorButtonClick", CallType.Method, item)
            Owner.Controls.Add(b)
        End Sub
        Protected Overrides Sub OnRemoved(item As EditorButton)
            If item.Shown IsNot Nothing Then item.Shown.Dispose() : item.Shown = Nothing
        End Sub
    End Class
    Public Class EditorButtonEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton, context As Object)
            Me.Button = button : Me.Context = context
        End Sub
        Public ReadOnly Property Button As EditorButton
        Public ReadOnly Property Context As Object
    End Class
    Public Delegate Sub EditorButtonEventHandler(sender As Object, e As EditorButtonEventArgs)

    ''' <summary>Text box with the editors' common members; Value is the text.</summary>
    Public Class UltraTextEditor
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        ''' <summary>Back colour as the designer writes it; an empty colour leaves the control's own.</summary>
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                If value = Color.Empty Then Return
                Try
                    BackColor = value
                Catch ex As ArgumentException
                End Try
            End Set
        End Property
        ''' <summary>A transparent colour, which the text box cannot show, leaves the control's own.</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A < 255 Then Return
                MyBase.BackColor = value
            End Set
        End Property
        Private ReadOnly _app As AppearanceHolder
        Public Event ValueChanged As EventHandler
        Public Event EditorButtonClick As EditorButtonEventHandler
        Public Event PropertyChanged As PropertyChangedEventHandler
        ''' <summary>The editor is in edit mode while it has the focus.</summary>
        Public Event AfterEnterEditMode As EventHandler
        Public Event AfterExitEditMode As EventHandler
        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            RaiseEvent AfterEnterEditMode(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
        End Sub
        Public Sub New()
            _app = New AppearanceHolder(Me)
            ButtonsRight.Owner = Me : ButtonsLeft.Owner = Me
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app.Value
            End Get
            Set(value As Appearance)
                _app.Value = value
            End Set
        End Property
        Public Overridable Property Value As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString)
            End Set
        End Property
        ''' <summary>
        ''' NullText is kept only, so an empty editor shows nothing, while Infragistics shows the
        ''' NullText in an editor whose value is null.
        ''' </summary>
        Public Property NullText As String = ""
        Public Property NullTextAppearance As New Appearance
        Public Property AlphaBlendMode As AlphaBlendMode
        Public Property StyleLibraryName As String = ""
        Public Property TabNavigation As UltraWinMaskedEdit.MaskedEditTabNavigation
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property ButtonStyle As UIElementButtonStyle
        ''' <summary>
        ''' The draw filter and the theme and styling settings are stored and never used, while
        ''' Infragistics calls a set DrawFilter as it draws the editor's elements.
        ''' </summary>
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property TextRenderingMode As TextRenderingMode
        Public Property AlwaysInEditMode As Boolean
        Public Shadows Property AutoSize As Boolean
        Public Property StyleSetName As String = ""
        Public Property Nullable As Boolean = True
        Public Property ShowOverflowIndicator As Boolean
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public ReadOnly Property ButtonsRight As New EditorButtonsCollection
        Public ReadOnly Property ButtonsLeft As New EditorButtonsCollection
        ''' <summary>
        ''' AlwaysInEditMode is not consulted, so edit mode here follows the focus alone. In
        ''' Infragistics, an editor with AlwaysInEditMode set stays in edit mode without the focus.
        ''' </summary>
        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Return Focused
            End Get
        End Property
        Public Property SelectedText2 As String
        Private _lastValue As String = ""
        ''' <summary>ValueChanged comes only when the text differs (Mono raises TextChanged for an equal text too).</summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If String.Equals(_lastValue, Text, StringComparison.Ordinal) Then Return
            _lastValue = Text
            RaiseEvent ValueChanged(Me, e)
        End Sub
        Public Sub OnEditorButtonClick(button As EditorButton)
            RaiseEvent EditorButtonClick(Me, New EditorButtonEventArgs(button, Me))
        End Sub
    End Class

    ''' <summary>Number editor: Value is the parsed number (Nothing when empty).</summary>
    Public Class UltraNumericEditor
        Inherits UltraTextEditor
        Public Property ButtonAppearance As New Appearance
        Public Property NumericType As NumericType = NumericType.Integer
        Public Property FormatString As String = ""
        Public Property MaskInput As String = ""
        Public Property MaskClipMode As UltraWinMaskedEdit.MaskMode
        Public Property MaskDisplayMode As UltraWinMaskedEdit.MaskMode
        Public Property PromptChar As Char = " "c
        ''' <summary>
        ''' No spin buttons are shown whatever this holds, and MaskInput is not applied to typing.
        ''' MinValue and MaxValue act only when Value is set in code. Infragistics shows spin
        ''' buttons on the chosen side and restricts typed input to the mask.
        ''' </summary>
        Public Property SpinButtonDisplayStyle As SpinButtonDisplayStyle
        Public Property SpinIncrement As Object = 1
        Public Property MinValue As Object
        Public Property MaxValue As Object
        Public Property FormatProvider As IFormatProvider
        Public Property NullableValue As Boolean = True
        Public Sub New()
            TextAlign = HorizontalAlignment.Right
        End Sub
        Public Overrides Property Value As Object
            Get
                Dim t = Text.Replace(" ", "").Replace(ChrW(160), "")
                If t = "" Then Return If(Nullable, Nothing, CObj(0))
                Dim d As Decimal
                If Not Decimal.TryParse(t.Replace(",", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return If(Nullable, Nothing, CObj(0))
                Select Case NumericType
                    Case NumericType.Integer : Return CInt(Math.Round(d))
                    Case NumericType.Double : Return CDbl(d)
                    Case Else : Return d
                End Select
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                    Text = ""
                Else
                    Dim d As Decimal = CDec(value)
                    If MinValue IsNot Nothing AndAlso Not IsDBNull(MinValue) AndAlso d < CDec(MinValue) Then d = CDec(MinValue)
                    If MaxValue IsNot Nothing AndAlso Not IsDBNull(MaxValue) AndAlso d > CDec(MaxValue) Then d = CDec(MaxValue)
                    Text = If(String.IsNullOrEmpty(FormatString), d.ToString(CultureInfo.CurrentCulture), d.ToString(FormatString, CultureInfo.CurrentCulture)).Trim
                End If
            End Set
        End Property
    End Class

    Public Class UltraCurrencyEditor
        Inherits UltraNumericEditor
        Public Sub New()
            NumericType = NumericType.Decimal
        End Sub
        Public Property MaskInput2 As String
    End Class

    ''' <summary>Date editor on a DateTimePicker; Value is Nothing while no date is set.</summary>
    Public Class UltraDateTimeEditor
        Inherits DateTimePicker
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        ''' <summary>Back colour as the designer writes it; an empty colour leaves the control's own.</summary>
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                If value = Color.Empty Then Return
                Try
                    BackColor = value
                Catch ex As ArgumentException
                End Try
            End Set
        End Property
        Private _null As Boolean
        Private _app As AppearanceHolder
        Public Shadows Event ValueChanged As EventHandler
        Public Event EditorButtonClick As EditorButtonEventHandler
        Public Sub New()
            _app = New AppearanceHolder(Me)
            Format = DateTimePickerFormat.Short
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app.Value
            End Get
            Set(value As Appearance)
                _app.Value = value
            End Set
        End Property
        Public Shadows Property Value As Object
            Get
                If _null Then Return Nothing
                Return MyBase.Value
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                    _null = True
                    Format = DateTimePickerFormat.Custom : CustomFormat = " "
                    RaiseEvent ValueChanged(Me, EventArgs.Empty)
                Else
                    Dim d = CDate(value)
                    Dim wasNull = _null
                    _null = False
                    ShowFormat()
                    If d < MinDate Then d = MinDate
                    If d > MaxDate Then d = MaxDate
                    If MyBase.Value = d AndAlso wasNull Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
                    MyBase.Value = d
                End If
            End Set
        End Property
        Public Property DateTime As Date
            Get
                Return MyBase.Value
            End Get
            Set(value As Date)
                Me.Value = value
            End Set
        End Property
        Private Sub ShowFormat()
            If String.IsNullOrEmpty(FormatString) Then
                Format = DateTimePickerFormat.Short
            Else
                Format = DateTimePickerFormat.Custom : CustomFormat = FormatString
            End If
        End Sub
        Private _fmt As String = ""
        Public Property FormatString As String
            Get
                Return _fmt
            End Get
            Set(value As String)
                _fmt = value
                If Not _null Then ShowFormat()
            End Set
        End Property
        Private _mask As String = ""
        Public Property MaskInput As String
            Get
                Return _mask
            End Get
            Set(value As String)
                _mask = value
                ' Only a mask containing "hh" changes the display (to a date with 24-hour time),
                ' and only while no FormatString is set; Infragistics applies the input mask
                ' itself.
                If String.IsNullOrEmpty(_fmt) AndAlso Not String.IsNullOrEmpty(value) AndAlso value.Contains("hh") Then FormatString = "dd.MM.yyyy HH:mm"
            End Set
        End Property
        ''' <summary>
        ''' A null date shows blank (the custom format of a single space set by Value), not the
        ''' NullText that Infragistics shows for a null value.
        ''' </summary>
        Public Property NullText As String = ""
        Public Property Nullable As Boolean = True
        Public Property ButtonAppearance As New Appearance
        Public Property SelectionStart As Integer
        Public Property AlphaBlendMode As AlphaBlendMode
        Public Property SpinIncrement As Object
        Public Property DropDownCalendarAlignment As DropDownListAlignment
        Public Property AlwaysInEditMode As Boolean
        Public Property SelectionLength As Integer
        ''' <summary>A picker has no text selection; the focus goes to it.</summary>
        Public Sub SelectAll()
            Focus()
        End Sub
        Public Property DropDownButtonDisplayStyle As ButtonDisplayStyle
        Public Property SpinButtonDisplayStyle As ButtonDisplayStyle
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property TextRenderingMode As TextRenderingMode
        Public Shadows Property AutoSize As Boolean
        ''' <summary>
        ''' ReadOnly is stored only and the picker still accepts changes, unlike Infragistics, where
        ''' a read-only editor refuses edits.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
        Public Property SelectedText As String
        Public Property BorderStyle As UIElementBorderStyle
        Public Property StyleSetName As String = ""
        Public Property PromptChar As Char = "_"c
        Public Property DateButtons As New List(Of Object)
        Public ReadOnly Property ButtonsRight As New EditorButtonsCollection
        Public ReadOnly Property ButtonsLeft As New EditorButtonsCollection
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If _null Then _null = False : ShowFormat()
            RaiseEvent ValueChanged(Me, e)
        End Sub
        Public Sub OnEditorButtonClick(button As EditorButton)
            RaiseEvent EditorButtonClick(Me, New EditorButtonEventArgs(button, Me))
        End Sub
    End Class

    ''' <summary>Combo box of value-list items; Value is the selected item's DataValue.</summary>
    Public Class UltraComboEditor
        Inherits ComboBox
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        ''' <summary>Back colour as the designer writes it; an empty colour leaves the control's own.</summary>
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                If value = Color.Empty Then Return
                Try
                    BackColor = value
                Catch ex As ArgumentException
                End Try
            End Set
        End Property
        ''' <summary>A transparent colour, which the combo box cannot show, leaves the control's own.</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A < 255 Then Return
                MyBase.BackColor = value
            End Set
        End Property
        Private _app As AppearanceHolder
        Private _syncing As Boolean
        Public Event ValueChanged As EventHandler
        Public Event SelectionChanged As EventHandler
        Public Event EditorButtonClick As EditorButtonEventHandler
        Public Event PropertyChanged As PropertyChangedEventHandler
        Public Event BeforeDropDown As CancelEventHandler
        Public Event AfterDropDown As EventHandler
        Public Event AfterCloseUp As EventHandler
        Public Sub New()
            _app = New AppearanceHolder(Me)
            AddHandler Items.CollectionChanged, AddressOf ItemsChanged
            ButtonsRight.Owner = Me : ButtonsLeft.Owner = Me
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app.Value
            End Get
            Set(value As Appearance)
                _app.Value = value
            End Set
        End Property
        Public Shadows ReadOnly Property Items As New ValueListItemsCollection
        ''' <summary>Empties the editor: its items and its text.</summary>
        Public Sub Clear()
            Items.Clear()
            Value = Nothing
            Text = ""
        End Sub
        Private _valueList As ValueList
        Public Property ValueList As ValueList
            Get
                If _valueList Is Nothing Then
                    _valueList = New ValueList
                End If
                Return _valueList
            End Get
            Set(value As ValueList)
                _valueList = value
                Items.Clear()
                If value IsNot Nothing Then
                    For Each it In value.ValueListItems
                        Items.Add(it)
                    Next
                End If
            End Set
        End Property
        Private Sub ItemsChanged(sender As Object, e As EventArgs)
            If MyBase.DataSource IsNot Nothing Then Return
            _syncing = True
            Dim v = Value
            MyBase.Items.Clear()
            Items.Renumber()
            For Each it In Items
                MyBase.Items.Add(it)
            Next
            _syncing = False
        End Sub
        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                If TypeOf value Is DataSet AndAlso CType(value, DataSet).Tables.Count > 0 Then value = CType(value, DataSet).Tables(0)
                MyBase.DataSource = value
            End Set
        End Property
        Public Shadows Property SelectedItem As ValueListItem
            Get
                If MyBase.DataSource IsNot Nothing Then
                    If SelectedIndex < 0 Then Return Nothing
                    Return New ValueListItem(MyBase.SelectedValue, MyBase.Text) With {.ListObject = MyBase.SelectedItem, .Index = SelectedIndex}
                End If
                Return TryCast(MyBase.SelectedItem, ValueListItem)
            End Get
            Set(value As ValueListItem)
                If value Is Nothing Then
                    SelectedIndex = -1
                ElseIf MyBase.DataSource IsNot Nothing Then
                    MyBase.SelectedValue = value.DataValue
                Else
                    MyBase.SelectedItem = value
                End If
            End Set
        End Property
        Public Property Value As Object
            Get
                If MyBase.DataSource IsNot Nothing Then
                    If SelectedIndex < 0 Then Return Nothing
                    Return If(String.IsNullOrEmpty(ValueMember), MyBase.SelectedItem, MyBase.SelectedValue)
                End If
                Dim it = TryCast(MyBase.SelectedItem, ValueListItem)
                If it IsNot Nothing Then Return it.DataValue
                If DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList OrElse Text = "" Then Return Nothing
                Return Text
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) Then
                    SelectedIndex = -1
                    If MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then MyBase.Text = ""
                    Return
                End If
                If MyBase.DataSource IsNot Nothing Then
                    MyBase.SelectedValue = value
                    Return
                End If
                For i = 0 To MyBase.Items.Count - 1
                    Dim it = CType(MyBase.Items(i), ValueListItem)
                    If Global.Infragistics.Win.ValueList.SameValue(it.DataValue, value) Then
                        SelectedIndex = i
                        Return
                    End If
                Next
                SelectedIndex = -1
                If MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then MyBase.Text = value.ToString
            End Set
        End Property
        Private _style As Infragistics.Win.DropDownStyle
        Public Shadows Property DropDownStyle As Infragistics.Win.DropDownStyle
            Get
                Return _style
            End Get
            Set(value As Infragistics.Win.DropDownStyle)
                _style = value
                MyBase.DropDownStyle = If(value = Infragistics.Win.DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
        Public Property NullText As String = ""
        ''' <summary>
        ''' SortStyle is kept but the items stay in the order they were added, whereas Infragistics
        ''' sorts the list by it.
        ''' </summary>
        Public Property SortStyle As ValueListSortStyle
        Public Property AutoCompleteMode2 As Integer
        Private _autoComplete As Infragistics.Win.AutoCompleteMode
        ''' <summary>The combo's auto completion; a mode Windows Forms has no like of leaves it off.</summary>
        Public Shadows Property AutoCompleteMode As Infragistics.Win.AutoCompleteMode
            Get
                Return _autoComplete
            End Get
            Set(value As Infragistics.Win.AutoCompleteMode)
                _autoComplete = value
                Dim v As Integer = CInt(value)
                MyBase.AutoCompleteMode = If(v >= 0 AndAlso v <= 3, CType(v, System.Windows.Forms.AutoCompleteMode), System.Windows.Forms.AutoCompleteMode.None)
            End Set
        End Property
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property TextRenderingMode As TextRenderingMode
        Public Property DropDownButtonDisplayStyle As ButtonDisplayStyle
        Public Shadows Property AutoSize As Boolean
        Public Property [ReadOnly] As Boolean
        Public Property HasMRUList As Boolean
        ''' <summary>
        ''' ReadOnly and LimitToList are stored only, so the box still takes any typed text.
        ''' Infragistics blocks edits in a read-only editor and, with LimitToList, does not accept
        ''' text that matches no item.
        ''' </summary>
        Public Property LimitToList As Boolean
        Public ReadOnly Property CheckedListSettings As New CheckedListSettings
        Public Property BorderStyle As UIElementBorderStyle
        Public Property StyleSetName As String = ""
        Public Property ItemAppearance As New Appearance
        Public Property AlphaBlendMode As AlphaBlendMode
        Public Property ButtonAppearance As New Appearance
        Public Property NullTextAppearance As New Appearance
        Public Property DropDownButtonAlignment As ButtonAlignment
        Public Property AutoSuggestFilterMode As AutoSuggestFilterMode
        Public Property SyncWithCurrencyManager As Boolean = True
        Public Property ShowOverflowIndicator As Boolean
        Public Property DropDownListWidth As Integer
            Get
                Return DropDownWidth
            End Get
            Set(value As Integer)
                If value > 0 Then DropDownWidth = value
            End Set
        End Property
        Public ReadOnly Property ButtonsRight As New EditorButtonsCollection
        Public ReadOnly Property ButtonsLeft As New EditorButtonsCollection
        Public ReadOnly Property IsItemInList As Boolean
            Get
                Return SelectedIndex >= 0
            End Get
        End Property
        ''' <summary>Whether an item shows this text.</summary>
        Public ReadOnly Property IsItemInList(text As String) As Boolean
            Get
                Return Items.Cast(Of ValueListItem)().Any(Function(i) i.DisplayText = text)
            End Get
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _syncing Then Return
            RaiseEvent SelectionChanged(Me, e)
            RaiseEvent ValueChanged(Me, e)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not _syncing AndAlso SelectedIndex < 0 AndAlso MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then RaiseEvent ValueChanged(Me, e)
        End Sub
        Protected Overrides Sub OnDropDown(e As EventArgs)
            ' Cancel on these arguments is never read, so a BeforeDropDown handler cannot stop the
            ' list from opening as it can in Infragistics.
            RaiseEvent BeforeDropDown(Me, New CancelEventArgs)
            MyBase.OnDropDown(e)
            RaiseEvent AfterDropDown(Me, e)
        End Sub
        Protected Overrides Sub OnDropDownClosed(e As EventArgs)
            MyBase.OnDropDownClosed(e)
            RaiseEvent AfterCloseUp(Me, e)
        End Sub
        Public Sub OnEditorButtonClick(button As EditorButton)
            RaiseEvent EditorButtonClick(Me, New EditorButtonEventArgs(button, Me))
        End Sub

        ''' <summary>An index outside the list (0 of an empty list) leaves nothing chosen, as the editor does, instead of throwing.</summary>
        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(value As Integer)
                MyBase.SelectedIndex = If(value >= -1 AndAlso value < MyBase.Items.Count, value, -1)
            End Set
        End Property
        ''' <summary>Rozbali seznam (022 frmAddGroup_Fast).</summary>
        Public Shadows Sub DropDown()
            DroppedDown = True
        End Sub
        ''' <summary>Velikost pismen zapisovaneho textu: Upper a Lower prevadeji text pri zmene.</summary>
        Public Property CharacterCasing As CharacterCasing = CharacterCasing.Normal
        Protected Overrides Sub OnTextUpdate(e As EventArgs)
            Dim t As String = If(CharacterCasing = CharacterCasing.Upper, Text.ToUpper, If(CharacterCasing = CharacterCasing.Lower, Text.ToLower, Text))
            If t <> Text Then
                Dim p As Integer = SelectionStart
                Text = t : SelectionStart = p
            End If
            MyBase.OnTextUpdate(e)
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>Raised after the check state has changed (after CheckedChanged).</summary>
        Public Event AfterCheckStateChanged As EventHandler
        Protected Overrides Sub OnCheckStateChanged(e As EventArgs)
            MyBase.OnCheckStateChanged(e)
            RaiseEvent AfterCheckStateChanged(Me, e)
        End Sub
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        ''' <summary>Back colour as the designer writes it; an empty colour leaves the control's own.</summary>
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                If value = Color.Empty Then Return
                Try
                    BackColor = value
                Catch ex As ArgumentException
                End Try
            End Set
        End Property
        Private ReadOnly _app As AppearanceHolder
        Public Event PropertyChanged As PropertyChangedEventHandler
        Public Sub New()
            _app = New AppearanceHolder(Me)
        End Sub
        Public Shadows Property Appearance As Appearance
            Get
                Return _app.Value
            End Get
            Set(value As Appearance)
                _app.Value = value
            End Set
        End Property
        Public Property CheckedAppearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
        ''' <summary>
        ''' The check style is kept only and the control always draws as a plain check box, unlike
        ''' Infragistics, which draws the Button style as a toggle button.
        ''' </summary>
        Public Property Style As EditCheckStyle
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property TextRenderingMode As TextRenderingMode
        Public Property GlyphInfo As Object
        Public Property StyleSetName As String = ""
        Public Property WrapText As Boolean = True
        Public Property Value As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
            End Set
        End Property
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            Dim img = If(Checked, CheckedAppearance.GetImage(Nothing), Appearance.GetImage(Nothing))
            If img IsNot Nothing Then Image = img
        End Sub
    End Class

    Public Class UltraPictureBox
        Inherits PictureBox
        ''' <summary>Back colour as the designer writes it; an empty colour leaves the control's own.</summary>
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                If value = Color.Empty Then Return
                Try
                    BackColor = value
                Catch ex As ArgumentException
                End Try
            End Set
        End Property
        Public Property Appearance As New Appearance
        Public Property BorderShadowColor As Color
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property TextRenderingMode As TextRenderingMode
        Public Property ImageTransparentColor As Color
        Public Property DrawBorderShadow As Boolean
        Public Property ScaleImage As Integer
        Public Shadows Property AutoSize As Boolean
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Shadows Property Image As Object
            Get
                Return MyBase.Image
            End Get
            Set(value As Object)
                MyBase.Image = TryCast(value, Image)
            End Set
        End Property
    End Class

    ''' <summary>A combo of the installed font family names.</summary>
    Public Class UltraFontNameEditor
        Inherits ComboBox
        Implements System.ComponentModel.ISupportInitialize
        Public Sub New()
            For Each f In FontFamily.Families
                Items.Add(f.Name)
            Next
        End Sub
        ''' <summary>Nazev vybraneho pisma (text editoru).</summary>
        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = value & ""
            End Set
        End Property
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinMaskedEdit
    Public Enum MaskMode
        Raw = 0 : IncludeLiterals : IncludePromptChars : IncludeBoth : IncludeLiteralsWithPadding
    End Enum
    Public Enum EditAsType
        UseSpecifiedMask = 0 : [String] : [Integer] : [Double] : [Date] : [Time] : [DateTime] : Currency : IPv4Address
    End Enum

    Public Class SectionBase
        Public Property Text As String = ""
    End Class
    Public Class NumberSection
        Inherits SectionBase
        Public Property MinValue As Integer
        Public Property MaxValue As Integer
        Public Property Value As Integer
    End Class
    Public Class MaskedEditUIElement
        Inherits UIElement
    End Class

    ''' <summary>Text box whose input mask is kept; an IPv4 mask gives four number sections.</summary>
    Public Class UltraMaskedEdit
        Inherits UltraWinEditors.UltraTextEditor
        Public Property ClipMode As MaskMode
        Public Property DisplayMode As MaskMode
        Public Property DataMode As MaskMode
        Public Property EditAs As EditAsType
        ''' <summary>
        ''' The mask is kept but not applied to typing; Infragistics limits input to the mask and
        ''' splits it into sections.
        ''' </summary>
        Public Property InputMask As String = ""
        Public Property MaxValue As Object
        Public Property MinValue As Object
        Public Property PromptChar As Char = "_"c
        Public Property SpinButtonDisplayStyle As SpinButtonDisplayStyle
        Public Property SpinButtonStyle As UIElementButtonStyle
        Public Property FormatString As String = ""
        Public ReadOnly Property Sections As List(Of SectionBase)
            Get
                Dim l As New List(Of SectionBase)
                ' Only the IPv4 type yields sections. The text is padded with three dots so that
                ' four parts always exist: "10.0.1" becomes "10.0.1...", which gives "10", "0",
                ' "1" and an empty fourth part. Any other EditAs gives an empty list, whereas
                ' Infragistics builds sections from any mask.
                If EditAs = EditAsType.IPv4Address Then
                    For Each p In (Text & "...").Split("."c).Take(4)
                        l.Add(New NumberSection With {.Text = p.Trim, .MinValue = 0, .MaxValue = 255})
                    Next
                End If
                Return l
            End Get
        End Property
    End Class
End Namespace

Namespace Infragistics.Shared
    ''' <summary>Step of a date editor's spin buttons, per date part.</summary>
    Public Class DateTimeIncrement
        Public Property Years As Integer
        Public Property Months As Integer
        Public Property Days As Integer
        Public Property Hours As Integer
        Public Property Minutes As Integer
    End Class
End Namespace
