' A button and a check editor share the same caption-translation logic through ITranslatable.
' While a control is still untranslated, TextChanged records its first non-empty text as the
' original caption and marks the control dynamic if the text later changes. Translate then
' restores the original, loads or saves a translation through TSaver according to the active mode,
' or shows a marker for dynamic text. In on-demand mode a Ctrl+left click opens a translator
' dialog for the original caption, and each layout pass keeps the control enabled so it can be
' clicked.
Imports System.Windows.Forms


Public Class IStandardButton
    Inherits Infragistics.Win.Misc.UltraButton
    Implements ITranslatable
    #Region "Members"
    ''' <summary>
    ''' Set False to leave this control's text untouched by Translate, by TextChanged tracking and
    ''' by the on-demand dialog.
    ''' </summary>
    Public Property AutoTranslate As Boolean = True
    ''' <summary>
    ''' Once True, TextChanged stops tracking, so later text changes, including those Translate
    ''' makes itself, are not taken as dynamic.
    ''' </summary>
    Private Property Translated As Boolean = False

    Private Property DynamicValue As Boolean = False
    Private Property OriginValue As String = ""
#End Region


#Region "Function"
    Public Sub Translate() Implements ITranslatable.Translate
        ' Set before any Text assignment below; otherwise a loaded translation would raise
        ' TextChanged, differ from OriginValue and flag the control as dynamic.
        Translated = True
        If (Not Me.DesignMode) And AutoTranslate Then
            ' save or load translation text
            Select Case DynamicValue
                Case True
                    If TSaver.EnableTranslationMode = TSaver.TranslatorMode._ShowTranslated Then
                        ' Dynamic text is replaced by a marker only in _ShowTranslated mode; in
                        ' any other mode it is left as is.
                        Text = "[D]"
                    End If
                Case Else
                    If TSaver.BasicLanguage = TSaver.ActiveLanguage Then
                        ' In the base language the recorded original is restored, which also
                        ' undoes an earlier translation.
                        Text = OriginValue
                    Else
                        Select Case TSaver.EnableTranslationMode
                            Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, _
                                 TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                                ' The current Text is passed with the "text" key, and the returned
                                ' string becomes the caption.
                                text = TSaver.LoadObject(Me, "text", Text)
                            Case TSaver.TranslatorMode._WriteUntranslated
                                ' Only records the current text through TSaver and leaves the
                                ' caption unchanged. Modes not listed here also leave the text as
                                ' is.
                                TSaver.SaveObject(Me, "text", Text)
                        End Select
                    End If
                End Select
        End If
    End Sub
#End Region

#Region "Control Events"
    Private Sub Me_TextChanged() Handles Me.TextChanged
        If (Not Me.DesignMode) And AutoTranslate And (Not Translated) Then
            ' is dynamic
            If OriginValue.Length = 0 And Text.Length > 0 Then
                OriginValue = Text
            ElseIf OriginValue.Length > 0 Then
                If OriginValue <> text Then DynamicValue = True
            End If
        End If
    End Sub
#End Region

#Region "Handles"

    Private Sub ILabel_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            ' on demand translation
            If AutoTranslate And Not DynamicValue Then
                ' ModifierKeys must equal Keys.Control exactly, so Ctrl+Shift or Ctrl+Alt clicks
                ' do not open the dialog.
                If e.Button = MouseButtons.Left And ModifierKeys = Keys.Control Then
                    Dim tForm As New frmTranslator(Me, "text", OriginValue)
                    If tForm.ShowDialog = DialogResult.OK Then
                        ' On OK the caption is reloaded for the active language from the original
                        ' text; on any other result it stays. The dialog is disposed either way.
                        Text = TSaver.LoadObjectOnDemand(Me, "text", OriginValue, TSaver.ActiveLanguage, True)
                    End If
                    tForm.Dispose()
                End If
            Else
                If AutoTranslate And e.Button = MouseButtons.Left And ModifierKeys = Keys.Control Then
                    MsgBox("Dynamic control. Can't be translated outside a code.")
                End If
            End If
        End If
    End Sub

    Private Sub Me_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            ' Disabled controls receive no mouse events, so re-enabling on each layout keeps the
            ' Ctrl+click reachable in on-demand mode.
            Me.Enabled = True
        End If
    End Sub
    
#End Region


End Class
''' <summary>
''' Same tracking, translation and on-demand behavior as IStandardButton, applied to the check
''' editor's caption.
''' </summary>
Public Class IStandardCheckBox
    Inherits Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Implements ITranslatable
    #Region "Members"
    Public Property AutoTranslate As Boolean = True
    Private Property Translated As Boolean = False

    Private Property DynamicValue As Boolean = False
    Private Property OriginValue As String = ""
#End Region


#Region "Function"
    Public Sub Translate() Implements ITranslatable.Translate
        Translated = True
        If (Not Me.DesignMode) And AutoTranslate Then
            ' save or load translation text
            Select Case DynamicValue
                Case True
                    If TSaver.EnableTranslationMode = TSaver.TranslatorMode._ShowTranslated Then
                        Text = "[D]"
                    End If
                Case Else
                    If TSaver.BasicLanguage = TSaver.ActiveLanguage Then
                        Text = OriginValue
                    Else
                        Select Case TSaver.EnableTranslationMode
                            Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, _
                                 TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                                text = TSaver.LoadObject(Me, "text", Text)
                            Case TSaver.TranslatorMode._WriteUntranslated
                                TSaver.SaveObject(Me, "text", Text)
                        End Select
                    End If
                End Select
        End If
    End Sub
#End Region

#Region "Control Events"
    Private Sub Me_TextChanged() Handles Me.TextChanged
        If (Not Me.DesignMode) And AutoTranslate And (Not Translated) Then
            ' is dynamic
            If OriginValue.Length = 0 And Text.Length > 0 Then
                OriginValue = Text
            ElseIf OriginValue.Length > 0 Then
                If OriginValue <> text Then DynamicValue = True
            End If
        End If
    End Sub
#End Region

#Region "Handles"

    Private Sub ILabel_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            ' on demand translation
            If AutoTranslate And Not DynamicValue Then
                If e.Button = MouseButtons.Left And ModifierKeys = Keys.Control Then
                    Dim tForm As New frmTranslator(Me, "text", OriginValue)
                    If tForm.ShowDialog = DialogResult.OK Then
                        Text = TSaver.LoadObjectOnDemand(Me, "text", OriginValue, TSaver.ActiveLanguage, True)
                    End If
                    tForm.Dispose()
                End If
            Else
                If AutoTranslate And e.Button = MouseButtons.Left And ModifierKeys = Keys.Control Then
                    MsgBox("Dynamic control. Can't be translated outside a code.")
                End If
            End If
        End If
    End Sub

    Private Sub Me_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            Me.Enabled = True
        End If
    End Sub

#End Region


End Class
