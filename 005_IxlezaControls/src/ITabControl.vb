' Extends the Infragistics tab control so tab captions can be translated. Each tab gets a key:
' "Tab_" plus its Key, or "Tab_index" plus its Index when the Key is empty. OriginValues keeps the
' first caption seen for each key, so translations are looked up from the untranslated text.
' Translate loads or saves captions through TSaver depending on the translation mode. In on-demand
' mode a Ctrl+left click on a tab opens frmTranslator for that tab alone. Both paths share
' OriginValues, which is cleared when the control is disposed.
Imports System.Drawing
Imports System.Windows
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl

''' <summary>
''' Tab control with translatable tab captions
''' </summary>
Public Class ITabControl
    Inherits UltraTabControl
    Implements ITranslatable

#Region "Translatable"
    Public Property AutoTranslate As Boolean = True

    Private Property Translated As Boolean = False

    Private Property DynamicValue As Boolean = False

    ''' <summary>
    ''' Maps each tab key to its untranslated caption; entries are only added, never replaced, until
    ''' Disposed clears them.
    ''' </summary>
    Dim OriginValues As New SortedList(Of String, String)

    ''' <summary>
    ''' Translate the control
    ''' </summary>
    Public Sub Translate() Implements ITranslatable.Translate
        Try
            If Not Me.DesignMode And AutoTranslate Then
                Select Case EnableTranslationMode
                    Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                        Dim e = Me.Tabs.GetEnumerator
                        While e.MoveNext
                            Dim _tab = e.Current
                            Dim tag As String = ""
                            ' Example: a tab with no Key at index 2 gets "Tab_index2", while a tab
                            ' keyed "General" gets "Tab_General".
                            If _tab.Key.Length = 0 Then
                                tag = "Tab_index" & _tab.Index
                            Else
                                tag = "Tab_" & _tab.Key
                            End If
                            ' Because the caption is recorded only once, a second Translate call
                            ' translates from the original rather than from the already translated
                            ' text.
                            If Not OriginValues.ContainsKey(tag) Then
                                OriginValues.Add(tag, _tab.Text)
                            End If
                            _tab.Text = TSaver.LoadObject(Me, tag, OriginValues(tag))
                        End While
                    Case TSaver.TranslatorMode._WriteUntranslated
                        Dim e = Me.Tabs.GetEnumerator
                        While e.MoveNext
                            Dim _tab = e.Current
                            Dim tag As String = ""
                            If _tab.Key.Length = 0 Then
                                tag = "Tab_index" & _tab.Index
                            Else
                                tag = "Tab_" & _tab.Key
                            End If
                            If Not OriginValues.ContainsKey(tag) Then
                                OriginValues.Add(tag, _tab.Text)
                            End If
                            ' In write mode the original caption is stored, and the displayed text
                            ' is left unchanged.
                            TSaver.SaveObject(Me, tag, OriginValues(tag))
                        End While
                End Select
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Me_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        OriginValues.Clear()
    End Sub

    Private Sub Me_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        If EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            ' Keeps the control enabled in on-demand mode so that Ctrl+clicks still reach the
            ' MouseDown handler.
            MyBase.Enabled = True
        End If
    End Sub

    Private Sub IListView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            If AutoTranslate Then
                If e.Button = Windows.Forms.MouseButtons.Left And System.Windows.Forms.Control.ModifierKeys = Keys.Control Then
                    ' Clicks outside any tab header have no effect.
                    If Not TabFromPoint(e.Location) Is Nothing Then
                        Dim _tab = TabFromPoint(e.Location)
                        Dim tag As String = ""
                        ' Both branches do the same steps and differ only in how the tag is built,
                        ' which matches the keys Translate uses.
                        If _tab.Key.Length = 0 Then
                            tag = "Tab_index" & _tab.Index
                            ' Records the current caption when Translate has not seen this tag yet.
                            If Not OriginValues.ContainsKey(tag) Then
                                OriginValues.Add(tag, _tab.Text)
                            End If
                            Dim ota As New frmTranslator(Me, tag, OriginValues(tag))
                            If ota.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                _tab.Text = TSaver.LoadObjectOnDemand(Me, tag, OriginValues(tag), TSaver.ActiveLanguage, True)
                                ' Refresh redraws the header with the new caption.
                                Me.Refresh()
                            End If
                            ota.Dispose()
                        Else
                            tag = "Tab_" & _tab.Key
                            If Not OriginValues.ContainsKey(tag) Then
                                OriginValues.Add(tag, _tab.Text)
                            End If
                            Dim ota As New frmTranslator(Me, tag, OriginValues(tag))
                            If ota.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                _tab.Text = TSaver.LoadObjectOnDemand(Me, tag, OriginValues(tag), TSaver.ActiveLanguage, True)
                                Me.Refresh()
                            End If
                            ota.Dispose()
                        End If
                    End If
                End If
            End If
        End If
    End Sub
#End Region

End Class
