' Extends the Infragistics date-time editor so its null text can be translated, and draws its text
' through IDateTimeEditorDrawFilter. The NullText setter raises NullTextChanged. Its handler
' stores the first untranslated value in OriginValue, or marks the control dynamic if the text
' changes again before Translate runs. Translate then loads or saves the translation under the key
' "nulltext", depending on TSaver's mode. In on-demand mode a Ctrl+left click opens frmTranslator
' for the same key.
Imports Infragistics.Win.UltraWinEditors

Public Class IDateTimeEditor
    Inherits UltraDateTimeEditor
    Implements ITranslatable

    Public Shadows Event NullTextChanged()

    ''' <summary>
    ''' Hides the base NullText so that every assignment made through this class raises
    ''' NullTextChanged; an assignment made through a base-class reference does not raise it.
    ''' </summary>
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
        ' Set before any NullText write below, so the change handler stops recording origins and
        ' Translate's own writes never mark the control dynamic.
        Translated = True
        If Not Me.DesignMode And AutoTranslate And Not DynamicValue Then
            Select Case DynamicValue
                Case False
                    ' When the basic and active languages match, the captured original text is
                    ' restored instead of a stored translation being loaded.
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
        ' Keeps the control enabled in on-demand mode so that Ctrl+clicks still reach the
        ' MouseDown handler below.
        If EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            MyBase.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Example: the designer sets "Select date" first, so OriginValue becomes that text; if code
    ''' then sets "None" before Translate, DynamicValue becomes True and the control is no longer
    ''' translated.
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
                    ' The dialog receives the untranslated origin, not the current text; on OK the
                    ' new translation for the active language is reloaded into NullText.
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


    Public Sub New()
        AutoTranslate = True
        Translated = False
        DynamicValue = False
        OriginValue = ""
        ' The draw filter only raises graphics quality for text and masked-edit elements.
        Me.DrawFilter = New IDateTimeEditorDrawFilter
    End Sub
End Class
