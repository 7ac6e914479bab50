' Draws an UltraLabel as a push button with a translatable caption. The constructor applies the
' resting look. Mouse down switches to a pressed look, and mouse up, click and leave switch back.
' Checked pins a checked look, because the pressed and default setters return early while iChecked
' is True. Unlike the other translatable controls here, it does not track dynamic text:
' TextChanged records only the first non-empty caption, and Translate always works from that
' recorded caption.
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Public Class NButton
    Inherits UltraLabel
    Implements ITranslatable

#Region "Members"
    Private _AutoTranslate As Boolean
    Private _Translated As Boolean
    Private _OriginValue As String
    ''' <summary>
    ''' While True, the pressed and default looks are not applied, so the checked look survives
    ''' mouse events.
    ''' </summary>
    Private iChecked As Boolean = False
#End Region
#Region "Properties"
    Public Property AutoTranslate As Boolean
        Get
            Return _AutoTranslate
        End Get
        Set(ByVal value As Boolean)
            _AutoTranslate = value
        End Set
    End Property
    Private Property Translated As Boolean
        Get
            Return _Translated
        End Get
        Set(ByVal value As Boolean)
            _Translated = value
        End Set
    End Property

    Private Property OriginValue As String
        Get
            Return _OriginValue
        End Get
        Set(ByVal value As String)
            _OriginValue = value
        End Set
    End Property
#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()

        ' Set before InitializeComponent, so a TextChanged raised during it finds a non-null
        ' OriginValue and records the caption.
        Me.AutoTranslate = True
        Me.Translated = False
        Me.OriginValue = ""

        InitializeComponent()

        ' These match SetDefaultAppearance, which runs at the end of the constructor to also set
        ' the hot-track colours.
        Me.Appearance.BackColor = Color.LightGray
        Me.Appearance.BackColor2 = Color.Gainsboro
        Me.Appearance.BackColorAlpha = Alpha.Opaque
        Me.Appearance.BackGradientStyle = GradientStyle.Vertical
        Me.Appearance.BorderColor = Color.DarkGray
        Me.Appearance.FontData.BoldAsString = "False"
        Me.Appearance.TextHAlignAsString = "Center"
        Me.Appearance.TextVAlignAsString = "Middle"
        Me.BorderStyleInner = UIElementBorderStyle.Solid
        Me.BorderStyleOuter = UIElementBorderStyle.RaisedSoft
        Me.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.Name = "UltraLabel1"
        Me.Size = New System.Drawing.Size(90, 29)
        Me.TabIndex = 7
        Me.UseAppStyling = False
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        ' Hot tracking enabled means HotTrackAppearance is what shows while the pointer is over
        ' the control.
        Me.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        SetDefaultAppearance()
    End Sub

#Region "Translator"
#Region "Public Methodes"
    Sub Translate() Implements ITranslatable.Translate
        Translated = True

        If DesignMode Then Exit Sub
        If Not AutoTranslate Then Exit Sub

        ' In the basic language the first recorded caption comes back, overwriting any text set
        ' later in code.
        If TSaver.BasicLanguage = TSaver.ActiveLanguage Then
            Me.Text = OriginValue
            Exit Sub
        End If

        Select Case TSaver.EnableTranslationMode
            Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                ' Always translates from OriginValue, so repeated calls start from the source
                ' caption, not from an earlier translation.
                Me.Text = TSaver.LoadObject(Me, "text", OriginValue)
            Case TSaver.TranslatorMode._WriteUntranslated
                ' Write mode stores the source caption and leaves Text unchanged.
                TSaver.SaveObject(Me, "text", OriginValue)
        End Select
    End Sub
#End Region

    'This event allows us to remember the original text of the control
    Private Sub Me_TextChanged() Handles Me.TextChanged
        If DesignMode Then Exit Sub
        If Not AutoTranslate Then Exit Sub
        If Translated Then Exit Sub

        ' Only the first non-empty caption is kept; later changes before translation are ignored
        ' rather than marking the control dynamic.
        If OriginValue.Length = 0 And Me.Text.Length > 0 Then OriginValue = Me.Text
    End Sub
#End Region

#Region "Translate OnDemand"
    'By CTRL+Mouse click we open the frmTranslator
    Private Sub ILabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Dim DF As frmTranslator

        If TSaver.EnableTranslationMode <> TSaver.TranslatorMode._TranslateOnDemand Then Exit Sub
        If AutoTranslate Then
            ' Requires exactly Control as the modifier with the left button.
            If e.Button = MouseButtons.Left And ModifierKeys = Keys.Control Then
                DF = New frmTranslator(Me, "text", OriginValue)
                If DF.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Once confirmed, the caption is reloaded from OriginValue in the active
                    ' language.
                    Me.Text = TSaver.LoadObjectOnDemand(Me, "text", OriginValue, TSaver.ActiveLanguage, True)
                End If
                ' Disposed whether or not the dialog was confirmed.
                DF.Dispose()
            End If
        Else
            If AutoTranslate And e.Button = MouseButtons.Left And ModifierKeys = Keys.Control Then MsgBox("Dynamic control. Can't be translated outside a code.")
        End If
    End Sub

    'Used in TranslateOnDemand mode.
    'In ovewiev mode every container control is disabled, for trasnlate on demand mode we need to enable all container controls.
    Private Sub Me_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            Me.Enabled = True
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Click, mouse up and mouse leave all return to the resting look.
    ''' </summary>
    Private Sub NButton_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        SetDefaultAppearance()
    End Sub

    ''' <summary>
    ''' MouseDown is also handled by ILabel_MouseDown; this handler only changes the look.
    ''' </summary>
    Private Sub NButton_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        SetPressedAppearance()
    End Sub

    ''' <summary>
    ''' Leaving while the button is held resets the look, so dragging off does not leave it drawn as
    ''' pressed.
    ''' </summary>
    Private Sub NButton_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        SetDefaultAppearance()
    End Sub

    Private Sub NButton_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        SetDefaultAppearance()
    End Sub

    Public Sub SetPressedAppearance()
        ' A checked button keeps its checked look during presses.
        If iChecked Then Return
        Me.Appearance.BackGradientStyle = GradientStyle.BackwardDiagonal
        Me.Appearance.BackColor = Color.Gray
        Me.Appearance.BackColor2 = Color.DimGray
        Me.Appearance.BorderColor = Color.FromArgb(64, 64, 64)
        Me.HotTrackAppearance.BackColor = Color.Silver
        Me.HotTrackAppearance.BackColor2 = Color.DarkGray
        Me.HotTrackAppearance.ForeColor = Color.White
        Me.HotTrackAppearance.BorderColor = Color.DimGray
        Me.HotTrackAppearance.BackGradientStyle = GradientStyle.BackwardDiagonal
    End Sub

    Public Sub SetDefaultAppearance()
        ' The same guard stops the mouse-up and leave handlers from clearing the checked look.
        If iChecked Then Return
        Me.Appearance.BackGradientStyle = GradientStyle.Vertical
        Me.Appearance.BackColor = Color.LightGray
        Me.Appearance.BackColor2 = Color.Gainsboro
        Me.Appearance.BorderColor = Color.DarkGray

        Me.HotTrackAppearance.BackGradientStyle = GradientStyle.BackwardDiagonal
        Me.HotTrackAppearance.BackColor = Color.CornflowerBlue
        Me.HotTrackAppearance.BackColor2 = Color.RoyalBlue
        Me.HotTrackAppearance.ForeColor = Color.White
        Me.HotTrackAppearance.BorderColor = Color.FromArgb(0, 100, 180)
    End Sub

    Property Checked As Boolean
        Get
            Return iChecked
        End Get
        Set(value As Boolean)
            ' Stored before the appearance call, so unchecking clears the guard and
            ' SetDefaultAppearance can run.
            iChecked = value
            If value Then
                SetCheckedAppearance()
            Else
                SetDefaultAppearance()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Has no iChecked guard, and it leaves Appearance.BorderColor at whatever the previous look
    ''' set.
    ''' </summary>
    Public Sub SetCheckedAppearance()
        Me.Appearance.BackGradientStyle = GradientStyle.BackwardDiagonal
        Me.Appearance.BackColor = Color.Silver
        Me.Appearance.BackColor2 = Color.LightGray
        Me.Appearance.BackGradientStyle = GradientStyle.BackwardDiagonal
        Me.HotTrackAppearance.BackColor = Color.Silver
        Me.HotTrackAppearance.BackColor2 = Color.LightGray
        Me.HotTrackAppearance.ForeColor = Color.Black
        Me.HotTrackAppearance.BorderColor = Color.DarkGray
    End Sub
End Class
