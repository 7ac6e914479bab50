' Extends the Infragistics numeric editor with the same null-text translation logic as
' IDateTimeEditor, plus an optional currency format. The NullText setter feeds NullTextChanged,
' which captures OriginValue, or marks the text dynamic, before Translate runs. Translate and the
' Ctrl+click handler then read and write translations through TSaver under the key "nulltext".
' SetFormat builds the currency mask and display format from CurrencyDigits. It is rerun by the
' constructor, by the IsCurrencyEditor and AcceptNegative setters, and on every GotFocus. While
' the currency format is on, the shadowed MaskInput refuses outside changes, and the shadowed
' Value can round to CurrencyDigits.
Imports Infragistics.Win.UltraWinEditors

Public Class INumericEditor
    Inherits UltraNumericEditor
    Implements ITranslatable

    Public Shadows Event NullTextChanged()

    Shadows Property NullText() As String
        Get
            Return MyBase.NullText
        End Get
        Set(ByVal value As String)
            MyBase.NullText = value
            RaiseEvent NullTextChanged()
        End Set
    End Property

#Region "Translatable"

    Public Property AutoTranslate As Boolean

    Private Property Translated As Boolean

    Private Property DynamicValue As Boolean

    Private Property OriginValue As String

    ''' <summary>
    ''' Translate the control
    ''' </summary>
    Public Sub Translate() Implements ITranslatable.Translate
        ' Set before NullText is written below, so Me_NullTextChanged does not treat those writes
        ' as dynamic changes.
        Translated = True
        If Not Me.DesignMode And AutoTranslate And Not DynamicValue Then
            Select Case DynamicValue
                Case False
                    If BasicLanguage = ActiveLanguage Then NullText = OriginValue : Exit Sub
                    Select Case TSaver.EnableTranslationMode
                        Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                            NullText = TSaver.LoadObject(Me, "nulltext", NullText)
                        Case TSaver.TranslatorMode._WriteUntranslated
                            TSaver.SaveObject(Me, "nulltext", NullText)
                    End Select
                Case True
                    If EnableTranslationMode = TSaver.TranslatorMode._ShowTranslated Then NullText = "[D]" : Exit Sub
            End Select
        End If
    End Sub

    Private Sub Me_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        If EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            MyBase.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Only the first NullText assigned before Translate becomes the origin. Any later one before
    ''' Translate flags the control as dynamic, which disables both Translate and on-demand editing.
    ''' </summary>
    Private Sub Me_NullTextChanged() Handles Me.NullTextChanged
        If Not AutoTranslate Then Exit Sub
        If Not Translated Then
            If OriginValue.Length = 0 Then
                OriginValue = NullText
            Else
                DynamicValue = True
            End If
        End If
    End Sub

    Private Sub ILabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            If AutoTranslate And Not DynamicValue Then
                If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                    Dim ota As New frmTranslator(Me, "nulltext", OriginValue)
                    If ota.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        NullText = TSaver.LoadObjectOnDemand(Me, "nulltext", OriginValue, TSaver.ActiveLanguage, True)
                    End If
                    ota.Dispose()
                End If
            Else
                If AutoTranslate And e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                    MsgBox("Dynamic control. Can't be translated outside a code.")
                End If
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Starts as a decimal editor; SetFormat changes nothing here because the currency flag is
    ''' still False.
    ''' </summary>
    Public Sub New()
        AutoTranslate = True
        Translated = False
        DynamicValue = False
        OriginValue = ""
        NumericType = UltraWinEditors.NumericType.Decimal
        SetFormat()
    End Sub

    Public Property AutoRound As Boolean = False
    ''' <summary>
    ''' Public fields: assigning them directly skips SetFormat, unlike setting the IsCurrencyEditor
    ''' and AcceptNegative properties.
    ''' </summary>
    Public iIsCurrencyEditor As Boolean = False
    Public iAcceptNegative As Boolean = False
    Public Property IsCurrencyEditor As Boolean
        Get
            Return (iIsCurrencyEditor)

        End Get
        Set(value As Boolean)
            iIsCurrencyEditor = value
            SetFormat()
        End Set
    End Property
    Public Property AcceptNegative As Boolean
        Get
            Return (iAcceptNegative)

        End Get
        Set(value As Boolean)
            iAcceptNegative = value
            SetFormat()
        End Set
    End Property

    ''' <summary>
    ''' Example with CurrencyDigits = 2: the mask is "nnnnnnnn.nn", or "-nnnnnnnn.nn" when negatives
    ''' are accepted, and the display format is "# ### ##0.00". When iIsCurrencyEditor is False,
    ''' nothing is changed.
    ''' </summary>
    Private Sub SetFormat()

        If iIsCurrencyEditor Then
            NumericType = UltraWinEditors.NumericType.Decimal
            If iAcceptNegative Then
                ' Writes through MyBase because the shadowed MaskInput setter ignores values while
                ' the currency format is on.
                MyBase.MaskInput = "-nnnnnnnn." & "".PadRight(CurrencyDigits, "n")
            Else
                MyBase.MaskInput = "nnnnnnnn." & "".PadRight(CurrencyDigits, "n")
            End If

            MyBase.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
            MyBase.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
            MyBase.FormatString = "# ### ##0." & "".PadRight(CurrencyDigits, "0")
        End If
    End Sub

    Shadows Property MaskInput As String
        Get
            Return (MyBase.MaskInput)

        End Get
        Set(value As String)
            ' Ignored while the currency format is on, so a form cannot replace the mask that
            ' SetFormat built.
            If Not iIsCurrencyEditor Then
                MyBase.MaskInput = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reapplies the currency mask each time the control receives focus, overriding any base-class
    ''' mask changes made since.
    ''' </summary>
    Private Sub INumericEditor_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        SetFormat()
    End Sub

    Public Shadows Property Value As Object
        Get
            Return (MyBase.Value)

        End Get
        Set(value As Object)
            ' Nothing and DBNull bypass rounding. Other values are rounded late-bound; for
            ' example, 3.14159 with CurrencyDigits = 2 becomes 3.14.
            If AutoRound AndAlso value IsNot Nothing AndAlso Not IsDBNull(value) Then
                MyBase.Value = Math.Round(value, CurrencyDigits)
            Else
                MyBase.Value = value
            End If
        End Set
    End Property


End Class
