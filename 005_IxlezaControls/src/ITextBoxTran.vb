' A text editor control whose NullText is translated through TSaver, together with a draw filter
' that turns on high-quality smoothing, ClearType grid-fit text and high-quality compositing for
' text elements. The first NullText set becomes the source text. A later change made before the
' first Translate call marks the value as dynamic, which blocks both automatic and on-demand
' translation. In on-demand mode, Ctrl+left-click opens frmTranslator for the "nulltext" key.
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Public Class ITextEditor
    Inherits Infragistics.Win.UltraWinEditors.UltraTextEditor
    Implements ITranslatable

    Public Event NullTextChanged()

    ''' <summary>
    ''' Shadowed so that sets made through this class raise NullTextChanged; sets made through a
    ''' base-class reference bypass it.
    ''' </summary>
    Public Shadows Property NullText() As String
        Get
            Return MyBase.NullText
        End Get
        Set(value As String)
            MyBase.NullText = value
            RaiseEvent NullTextChanged()
        End Set
    End Property

    Public Property AutoTranslate() As Boolean = True

    Private Property Translated() As Boolean = False
    Private Property DynamicValue() As Boolean = False
    Private Property OriginValue() As String = ""

    'Translate
    Public Event OnLanguageChange()
    ''' <summary>
    ''' Translated is set first so the NullText assignments below are not recorded as dynamic
    ''' changes. With OriginValue "Search" and the basic language active, NullText returns to
    ''' "Search"; otherwise it is loaded under "nulltext" using the current NullText as the default.
    ''' </summary>
    Public Sub Translate() Implements ITranslatable.Translate
        Translated = True
        If Not Me.DesignMode And AutoTranslate And Not DynamicValue Then
            Select Case DynamicValue
                Case False
                    If TSaver.BasicLanguage = TSaver.ActiveLanguage Then
                        NullText = OriginValue
                    Else
                        Select Case TSaver.EnableTranslationMode
                            Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                                NullText = TSaver.LoadObject(Me, "nulltext", NullText)
                            Case TSaver.TranslatorMode._WriteUntranslated
                                TSaver.SaveObject(Me, "nulltext", NullText)
                        End Select
                    End If
                Case True
                    If TSaver.EnableTranslationMode = TSaver.TranslatorMode._ShowTranslated Then NullText = "[D]"
                    Exit Sub
            End Select

            ' OnLanguageChange is raised only after a non-dynamic pass completes.
            RaiseEvent OnLanguageChange()
        End If
    End Sub

    ''' <summary>
    ''' In on-demand mode, every layout pass re-enables the control, because a disabled control
    ''' would not receive the Ctrl+click.
    ''' </summary>
    Private Sub Me_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            Me.Enabled = True
        End If
    End Sub

    Private Sub Me_NullTextChanged() Handles Me.NullTextChanged
        ' Changes are tracked only until the first Translate call. For example, the designer sets
        ' "Name", which becomes OriginValue; code then sets "Customer name" before translation, so
        ' DynamicValue becomes True.
        If AutoTranslate And Not Translated Then
            If OriginValue.Length = 0 Then
                OriginValue = NullText
            Else
                DynamicValue = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Translation from the dialog always starts from OriginValue, not from the NullText currently
    ''' shown.
    ''' </summary>
    Private Sub ILabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            If AutoTranslate And Not DynamicValue Then
                If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                    Dim f As New frmTranslator(Me, "nulltext", OriginValue)
                    If f.ShowDialog = DialogResult.OK Then NullText = TSaver.LoadObjectOnDemand(Me, "nulltext", OriginValue, TSaver.ActiveLanguage, True)
                    f.Dispose()
                End If
            ElseIf AutoTranslate And e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                MsgBox("Dynamic control. Can't be translated outside a code.")
            End If
        End If
    End Sub

    Public Sub New()
        ' Each editor gets its own draw filter instance.
        Me.DrawFilter = New ITextBoxDrawFilter
    End Sub

End Class

Public Class ITextBoxDrawFilter
    Implements IUIElementDrawFilter
    Public Function DrawElement(drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement
        If drawPhase = CType(65536, DrawPhase) And TypeOf drawParams.Element Is IUIElementTextProvider Then
            Return True
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' For TextUIElement and EditorWithTextDisplayTextUIElement elements, this sets quality
    ''' properties on the Graphics that drawParams supplies. The returned phase decides when
    ''' DrawElement is called.
    ''' </summary>
    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter
        If (TypeOf drawParams.Element Is TextUIElement Or TypeOf drawParams.Element Is EditorWithTextDisplayTextUIElement) Then
            drawParams.Graphics.SmoothingMode = SmoothingMode.HighQuality
            drawParams.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
            drawParams.Graphics.CompositingQuality = CompositingQuality.HighQuality
        End If
        Return CType(32768, DrawPhase)
    End Function
End Class
