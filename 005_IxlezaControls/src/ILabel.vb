' Infragistics label whose text is translated through TSaver under the single key "text". Before
' the first Translate, TextChanged records the first non-empty text as the original and marks the
' label dynamic if the text later changes to something else. Translate sets Translated first, so
' its own text changes are not tracked. Dynamic labels are never loaded or saved, only shown as
' "[D]" in _ShowTranslated mode. A draw filter raises text and drawing quality.
Imports System.Windows.Forms
Imports System.Drawing
Imports Infragistics.Win

Public Class ILabel

    Inherits Infragistics.Win.Misc.UltraLabel
    Implements ITranslatable

    Private _AutoTranslate As Boolean = True
    Public Property AutoTranslate As Boolean
        Get
            Return _AutoTranslate
        End Get
        Set(value As Boolean)
            _AutoTranslate = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes True on the first Translate call, even at design time, and is never reset, so
    ''' TextChanged stops tracking from then on.
    ''' </summary>
    Private _Translated As Boolean = False
    Private Property Translated As Boolean
        Get
            Return _Translated
        End Get
        Set(value As Boolean)
            _Translated = value
        End Set
    End Property

    Private _DynamicValue As Boolean = False
    Private Property DynamicValue As Boolean
        Get
            Return _DynamicValue
        End Get
        Set(value As Boolean)
            _DynamicValue = value
        End Set
    End Property

    Private _OriginValue As String = ""
    Private Property OriginValue As String
        Get
            Return _OriginValue
        End Get
        Set(value As String)
            _OriginValue = value
        End Set
    End Property

    Public Sub Translate() Implements ITranslatable.Translate
        Translated = True
        If Not DesignMode And AutoTranslate Then
            If Not DynamicValue Then
                ' In the basic language the recorded original is restored instead of loaded, so
                ' switching back undoes an earlier translation; a label that never had text gets
                ' the empty original.
                If TSaver.BasicLanguage = TSaver.ActiveLanguage Then
                    Me.Text = OriginValue
                Else
                    Select Case TSaver.EnableTranslationMode
                        Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                            Me.Text = TSaver.LoadObject(Me, "text", Me.Text)
                        Case TSaver.TranslatorMode._WriteUntranslated
                            TSaver.SaveObject(Me, "text", Me.Text)
                    End Select
                End If
            Else
                If TSaver.EnableTranslationMode = TSaver.TranslatorMode._ShowTranslated Then Me.Text = "[D]"
            End If
        End If
    End Sub

    Private Sub Me_TextChanged() Handles MyBase.TextChanged
        If Not DesignMode And AutoTranslate And Not Translated Then
            ' For example, setting the text to "Name" records "Name". A later change to "Name:"
            ' before Translate flags the label as dynamic, while setting "Name" again changes
            ' nothing.
            If OriginValue.Length = 0 And Me.Text.Length > 0 Then
                OriginValue = Me.Text
            ElseIf OriginValue.Length > 0 AndAlso OriginValue <> Me.Text Then
                DynamicValue = True
            End If
        End If
    End Sub

    Private Sub ILabel_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            If AutoTranslate And Not DynamicValue Then
                If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                    ' In on-demand mode, a Ctrl+left click opens the dialog on the recorded
                    ' original and, on OK, reloads the text for the active language under "text".
                    Dim trans As New frmTranslator(Me, "text", OriginValue)
                    If trans.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.Text = TSaver.LoadObjectOnDemand(Me, "text", OriginValue, TSaver.ActiveLanguage, True)
                    End If
                    trans.Dispose()
                End If
            Else
                ' This branch is reached for dynamic labels or when AutoTranslate is off, but the
                ' message appears only when AutoTranslate is on, which means only for dynamic
                ' labels.
                If AutoTranslate And e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                    MsgBox("Dynamic control. Can't be translated outside a code.")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-enables the label on every layout in on-demand mode, because a disabled label would not
    ''' receive the Ctrl+click.
    ''' </summary>
    Private Sub Me_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            Me.Enabled = True
        End If
    End Sub

    Private Class RenderingFilter
        Implements Infragistics.Win.IUIElementDrawFilter

        Public Function DrawElement(drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
            Return True

        End Function

        ''' <summary>
        ''' Applies antialiased grid-fit text and high-quality smoothing and compositing to the
        ''' Graphics it is given, then returns Nothing, the zero DrawPhase value.
        ''' </summary>
        Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter
            drawParams.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
            drawParams.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            drawParams.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality

            Return Nothing
        End Function
    End Class

    Public Sub New()
        MyBase.New()

        ' Each label gets its own filter instance.
        Me.DrawFilter = New RenderingFilter
    End Sub

End Class
