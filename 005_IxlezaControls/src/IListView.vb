' Adds translation of column header texts to the list view. The main column is keyed "MainCol_" +
' its key, and each subitem column "Col_" + its key. The first text seen for each key is kept in
' OriginValues and passed to TSaver, so repeated translation always starts from the source text.
' Translate branches on TSaver.EnableTranslationMode to either load texts or save the originals. A
' Ctrl+left click on a header in on-demand mode opens frmTranslator and reloads that header's
' text.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Public Class IListView
    Inherits Infragistics.Win.UltraWinListView.UltraListView
    Implements ITranslatable

    ''' <summary>
    ''' When False, Translate does nothing and a Ctrl+click on a header is ignored.
    ''' </summary>
    Public Property AutoTranslate As Boolean = True
    Private OriginValues As New SortedList(Of String, String) 'Column keys from translation needs

    Private Sub Me_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        OriginValues.Clear()
    End Sub
    ''' <summary>
    ''' Reached through ITranslatable. The four display modes replace header texts with LoadObject
    ''' results. _WriteUntranslated saves the originals and leaves the texts unchanged. Any other
    ''' mode does nothing. Any exception ends the pass silently.
    ''' </summary>
    Private Sub Translate() Implements ITranslatable.Translate
        Try
            If Not Me.DesignMode And AutoTranslate Then

                Dim RefString As String = ""
                Select Case TSaver.EnableTranslationMode
                    Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                        ' The main column has its own prefix, so a subitem column with the same
                        ' key still gets a separate entry.
                        RefString = "MainCol_" + CStr(Me.MainColumn.Key)

                        If Not OriginValues.ContainsKey(RefString) Then
                            OriginValues.Add(RefString, Me.MainColumn.Text)
                        End If
                        Me.MainColumn.Text = TSaver.LoadObject(Me, RefString, OriginValues(RefString))
                        ' Unlike the grid, subitem columns with an empty key are not skipped here;
                        ' they all share the key "Col_".
                        For Each col As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn In Me.SubItemColumns

                            RefString = "Col_" + CStr(col.Key)

                            If Not OriginValues.ContainsKey(RefString) Then
                                OriginValues.Add(RefString, col.Text)
                            End If
                            col.Text = TSaver.LoadObject(Me, RefString, OriginValues(RefString))
                        Next
                    ' Same keys and stored originals as the display branch, so what is saved
                    ' matches what LoadObject is later asked for.
                    Case TSaver.TranslatorMode._WriteUntranslated

                        RefString = "MainCol_" + CStr(Me.MainColumn.Key)

                        If Not OriginValues.ContainsKey(RefString) Then
                            OriginValues.Add(RefString, Me.MainColumn.Text)
                        End If
                        TSaver.SaveObject(Me, RefString, OriginValues(RefString))
                        For Each col As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn In Me.SubItemColumns

                            RefString = "Col_" + CStr(col.Key)

                            If Not OriginValues.ContainsKey(RefString) Then
                                OriginValues.Add(RefString, col.Text)
                            End If
                            TSaver.SaveObject(Me, RefString, OriginValues(RefString))
                        Next
                End Select

            End If

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The mode, AutoTranslate and the Ctrl+left-click checks come before hit testing. The hit
    ''' element's parent must be a column header element for the dialog to open.
    ''' </summary>
    Private Sub IListView_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            If AutoTranslate Then 'Only for autotranslating control
                If (e.Button = Windows.Forms.MouseButtons.Left) And (Windows.Forms.Control.ModifierKeys = Keys.Control) Then

                    If Not Me.ControlUIElement.ElementFromPoint(e.Location) Is Nothing Then
                        If Not Me.ControlUIElement.ElementFromPoint(e.Location).Parent Is Nothing Then
                            If TypeOf Me.ControlUIElement.ElementFromPoint(e.Location).Parent Is Infragistics.Win.UltraWinListView.UltraListViewColumnHeaderUIElement Then
                                Dim header As UltraListViewColumnHeaderUIElement
                                header = Me.ControlUIElement.ElementFromPoint(e.Location).Parent

                                ' The main column is recognised by comparing keys, and it gets the
                                ' "MainCol_" key. No empty-key check is made on this branch.
                                If header.Column.Key = Me.MainColumn.Key Then
                                    'main column translation
                                    Dim f As New frmTranslator(Me, "MainCol_" + CStr(header.Column.Key), header.Column.Text)
                                    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                        'Range translation
                                        header.Column.Text = TSaver.LoadObjectOnDemand(Me, "MainCol_" + CStr(header.Column.Key), header.Column.Text, TSaver.ActiveLanguage, True)
                                        ' Refresh repaints the header at once so the new text is
                                        ' visible while the dialog result is fresh.
                                        Me.Refresh()
                                    End If
                                    f.Dispose()

                                Else
                                    ' A subitem column without a key is refused with a message,
                                    ' since every such column would share the key "Col_".
                                    If header.Column.Key.Length = 0 Then
                                        MsgBox("Column key not set. Column without key can't be translated.")
                                        Exit Sub
                                    End If
                                    Dim f As New frmTranslator(Me, "Col_" + CStr(header.Column.Key), header.Column.Text)
                                    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                        'Range translation
                                        header.Column.Text = TSaver.LoadObjectOnDemand(Me, "Col_" + CStr(header.Column.Key), header.Column.Text, TSaver.ActiveLanguage, True)
                                        Me.Refresh()
                                    End If
                                    ' Disposed here because ShowDialog does not dispose the form
                                    ' when it closes.
                                    f.Dispose()

                                End If

                            End If
                        End If
                    End If

                End If
            End If
        End If
    End Sub
    Private Sub Me_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Re-enabled on every layout in on-demand mode, so a disabled list view still receives the
        ' Ctrl+click used for translation.
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            Me.Enabled = True
        End If
    End Sub

End Class
