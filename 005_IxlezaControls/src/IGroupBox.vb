''' <summary>
''' User interface panel for window grouping.
''' </summary>
Public Class IGroupBox
    Inherits Infragistics.Win.Misc.UltraGroupBox
    Implements ITranslatable

    ''' <summary>
    ''' When False, Translate does nothing and Ctrl+click opens no translator.
    ''' </summary>
    Public Property AutoTranslate As Boolean = True
    Private Property Translated As Boolean = False
    Private Property DynamicValue As Boolean = False
    Private Property OriginValue As String = ""

    ''' <summary>
    ''' Translates this control
    ''' </summary>
    Public Sub Translate() Implements ITranslatable.Translate
        ' Set first, even on the early returns, so text written by translation is not later
        ' treated as a dynamic value.
        Translated = True
        If Me.DesignMode Or Not AutoTranslate Then Return
        ' Text assigned from code is never looked up. The show-translated mode marks it with [D].
        If DynamicValue Then
            If EnableTranslationMode = TranslatorMode._ShowTranslated Then
                Me.Text = "[D]"
            End If
            Return
        End If

        ' In the basic language the original caption is restored.
        If BasicLanguage = ActiveLanguage Then
            Me.Text = OriginValue
            Return
        End If

        Select Case EnableTranslationMode
            Case TranslatorMode._Translate, TranslatorMode._ShowUntranslated, TranslatorMode._ShowTranslated, TranslatorMode._TranslateOnDemand
                ' The current text is the fallback when no translation is found.
                Me.Text = LoadObject(Me, "text", Me.Text)
                Return
            Case TranslatorMode._WriteUntranslated
                SaveObject(Me, "text", Me.Text)
                Return
            Case Else
                Return
        End Select

    End Sub

    Private Sub Me_TextChanged() Handles Me.TextChanged
        ' OriginValue is the first non-empty caption. A later, different caption before
        ' translation marks the box as dynamic.
        If Me.DesignMode Or Not AutoTranslate Or Translated Then Return
        'first define orginal translation
        If OriginValue.Length = 0 And Me.Text.Length > 0 Then
            OriginValue = Me.Text
        Else
            If OriginValue.Length > 0 Then
                If Not OriginValue = Me.Text Then DynamicValue = True
            End If
        End If

    End Sub

    Private Sub ILabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If EnableTranslationMode <> TranslatorMode._TranslateOnDemand Then Return
        If AutoTranslate And Not DynamicValue Then
            ' Ctrl+left-click opens the translator on the original caption, then shows the saved
            ' text for the active language.
            If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                Dim dlg As New frmTranslator(Me, "text", OriginValue)
                If dlg.ShowDialog() = DialogResult.OK Then
                    Me.Text = LoadObjectOnDemand(Me, "text", OriginValue, ActiveLanguage, True)
                End If
                dlg.Dispose()
            End If

        Else
            If Not AutoTranslate Then Return
            If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                MsgBox("Dynamic control. Can't be translated outside a code.")
            End If

        End If

    End Sub

    Private Sub Me_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Re-enabled on every layout in on-demand mode so a disabled box can still be
        ' Ctrl+clicked.
        If EnableTranslationMode = TranslatorMode._TranslateOnDemand Then Me.Enabled = True      'ignore On-Demand disable
    End Sub
End Class
