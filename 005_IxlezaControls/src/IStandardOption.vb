' A radio button that translates its own Text through TSaver. Until the first Translate call,
' TextChanged records the first non-empty text and flags the control dynamic if the text then
' changes to something else. Translate either restores that recorded text in the basic language,
' or loads or stores the current text depending on the mode. A dynamic control is only marked with
' "[D]". In on-demand mode, Ctrl+left click opens frmTranslator, and Layout re-enables the
' control. The initial text has to be in place before Translate, since Translate stops recording.
Option Explicit On
#Enable Warning
Imports System.ComponentModel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Public Class IStandardOption
    Inherits RadioButton
    Implements ITranslatable
#Region "Members"
    Private _AutoTranslate As Boolean
    Private _Translated As Boolean
    ''' <summary>
    ''' Set when the text departs from OriginValue before translation, and it stays set.
    ''' </summary>
    Private _DynamicValue As Boolean
    ''' <summary>
    ''' Starts empty, which the TextChanged handler reads as not yet recorded.
    ''' </summary>
    Private _OriginValue As String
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

    Private Property DynamicValue As Boolean
        Get
            Return _DynamicValue
        End Get
        Set(ByVal value As Boolean)
            _DynamicValue = value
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

    Public Sub New()
        Me.AutoTranslate = True
        Me.Translated = False
        Me.DynamicValue = False
        Me.OriginValue = ""
    End Sub

#Region "Translator"
#Region "Public Methodes"
    Sub Translate() Implements ITranslatable.Translate
        ' Marked before the exits below, so text tracking ends even if no translation happens.
        Translated = True

        If DesignMode Then Exit Sub
        If Not AutoTranslate Then Exit Sub

        Select Case DynamicValue
            Case True
                ' Dynamic text is not looked up; outside show-translated mode it is left
                ' untouched.
                If TSaver.EnableTranslationMode = TSaver.TranslatorMode._ShowTranslated Then
                    Me.Text = "[D]"
                End If
            Case False
                ' Restoring the recorded text lets a switch back to the basic language undo a
                ' translation.
                If TSaver.BasicLanguage = TSaver.ActiveLanguage Then
                    Me.Text = OriginValue
                    Exit Sub
                End If

                Select Case TSaver.EnableTranslationMode
                    Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                        ' The current Text is what gets passed, so a second call passes the result
                        ' of the first.
                        Me.Text = TSaver.LoadObject(Me, "text", Me.Text)
                    Case TSaver.TranslatorMode._WriteUntranslated
                        ' Write mode stores the text and does not change Text.
                        TSaver.SaveObject(Me, "text", Me.Text)
                End Select

        End Select
    End Sub
#End Region

    'This event allows us to know when the text has changed and then mark the control as dynamic
    Private Sub Me_TextChanged() Handles Me.TextChanged
        If DesignMode Then Exit Sub
        If Not AutoTranslate Then Exit Sub
        If Translated Then Exit Sub

        ' Example: "Yes" is recorded as OriginValue, and changing it to "Yes, always" before
        ' translation makes the control dynamic.
        If OriginValue.Length = 0 And Me.Text.Length > 0 Then
            OriginValue = Me.Text
        ElseIf OriginValue.Length > 0 Then
            If OriginValue <> Me.Text Then
                DynamicValue = True
            End If
        End If
    End Sub
#End Region

#Region "Translate OnDemand"
    'By CTRL+Mouse click we open the frmTranslator
    Private Sub ILabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Dim DF As frmTranslator

        If TSaver.EnableTranslationMode <> TSaver.TranslatorMode._TranslateOnDemand Then Exit Sub
        If AutoTranslate And Not DynamicValue Then
            ' Only a left click with Control and no other modifier opens the dialog.
            If e.Button = MouseButtons.Left And ModifierKeys = Keys.Control Then
                DF = New frmTranslator(Me, "text", OriginValue)
                If DF.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' After OK, the text is reloaded from OriginValue for the active language.
                    Me.Text = TSaver.LoadObjectOnDemand(Me, "text", OriginValue, TSaver.ActiveLanguage, True)
                End If
                ' The dialog is disposed on either result.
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
End Class
