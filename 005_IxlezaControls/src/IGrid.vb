' Extends the grid with translation of column header captions and with a Ctrl+C copy of cell
' values. Each header is keyed as "b" + band index + "gCol_" + column key. The first caption seen
' for a key is kept in OriginValues and passed to TSaver on every later lookup, whether from
' Translate, from a caption change caught in PropertyChanged, or after the Ctrl+click translator
' dialog. TSaver.EnableTranslationMode and AutoTranslate decide which of these paths acts. The key
' handler joins values from the selected rows or cells with CrLf and places the text on the
' clipboard.
Imports Ixleza

Public Class IGrid
    Inherits Infragistics.Win.UltraWinGrid.UltraGrid
    Implements ITranslatable

    ''' <summary>
    ''' When False, Translate and PropertyChanged leave captions unchanged, and a Ctrl+click on a
    ''' header in on-demand mode only shows a message.
    ''' </summary>
    Public Property AutoTranslate As Boolean = True
    ''' <summary>
    ''' Maps each header key to the first caption seen for it. Captions may already be translated
    ''' later on, so every lookup passes this stored original instead of the current caption. The
    ''' map is cleared when the control is disposed.
    ''' </summary>
    Private OriginValues As New SortedList(Of String, String)

    Private Sub Me_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        OriginValues.Clear()
    End Sub

    ''' <summary>
    ''' Reached through ITranslatable. It does not check the translation mode, so in any mode each
    ''' keyed column gets a LoadObject result. Example: band 0, column key "Name", caption "Name"
    ''' gives the key "b0gCol_Name"; "Name" is stored on the first call, and on each call the
    ''' caption becomes LoadObject(Me, "b0gCol_Name", "Name").
    ''' </summary>
    Private Sub Translate() Implements ITranslatable.Translate
        ' Any exception ends the pass silently, so columns after the failing one and the group-by
        ' prompt keep their current text.
        Try
            If Not Me.DesignMode And AutoTranslate Then
                Dim b As Infragistics.Win.UltraWinGrid.UltraGridBand
                For Each b In Me.DisplayLayout.Bands
                    Dim c As Infragistics.Win.UltraWinGrid.UltraGridColumn
                    For Each c In b.Columns
                        ' Columns without a key are skipped, since they would all share a key such
                        ' as "b0gCol_".
                        If c.Key.Length > 0 Then
                            Dim RefString As String = "b" + CStr(b.Index) + "gCol_" + CStr(c.Key)

                            If Not OriginValues.ContainsKey(RefString) Then
                                OriginValues.Add(RefString, c.Header.Caption)
                            End If
                            c.Header.Caption = TSaver.LoadObject(Me, RefString, OriginValues(RefString))
                        End If
                    Next
                Next

                ' The group-by prompt is looked up by its literal source text through
                ' TranslateObject rather than by a key. It is padded with two spaces on each side.
                Me.DisplayLayout.GroupByBox.Prompt = "  " + TSaver.TranslateObject("Sem přetáhněte záhlaví sloupců podle kterých chcete data seskupit") + "  "

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Catches header captions changed after the control was built. The match is done on the text
    ''' of ChangeInfo, and FindSource picks the ColumnHeader out of the change chain.
    ''' </summary>
    Private Sub IGrid_PropertyChanged(sender As Object, e As Infragistics.Win.PropertyChangedEventArgs) Handles Me.PropertyChanged
        Try
            If e.ChangeInfo.ToString.Contains("ColumnHeader.Caption") Then
                Dim c As Infragistics.Win.UltraWinGrid.ColumnHeader = e.ChangeInfo.FindSource(GetType(Infragistics.Win.UltraWinGrid.ColumnHeader))
                If Not c Is Nothing Then
                    If Not Me.DesignMode Then
                        Dim RefString As String
                        If Not AutoTranslate Then Exit Sub
                        Select Case TSaver.EnableTranslationMode
                            ' In these four modes an already stored original wins over the new
                            ' caption. Example: "b0gCol_Name" holds "Name", code sets the caption
                            ' to "Full name", and the handler replaces it with LoadObject(Me,
                            ' "b0gCol_Name", "Name"). Only a key not yet stored takes the new
                            ' caption as its original.
                            Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                                If c.Column.Key.Length > 0 Then
                                    RefString = "b" + CStr(c.Band.Index) + "gCol_" + CStr(c.Column.Key)

                                    If Not OriginValues.ContainsKey(RefString) Then
                                        OriginValues.Add(RefString, c.Caption)
                                    End If
                                    c.Caption = TSaver.LoadObject(Me, RefString, OriginValues(RefString))
                                End If
                            ' In _WriteUntranslated mode the caption is left as it is, and the
                            ' original text for the key is handed to TSaver.SaveObject.
                            Case TSaver.TranslatorMode._WriteUntranslated
                                If c.Column.Key.Length > 0 Then
                                    RefString = "b" + CStr(c.Band.Index) + "gCol_" + CStr(c.Column.Key)

                                    If Not OriginValues.ContainsKey(RefString) Then
                                        OriginValues.Add(RefString, c.Caption)
                                    End If
                                    TSaver.SaveObject(Me, RefString, OriginValues(RefString))
                                End If
                        End Select
                    End If

                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handles MouseClick. It acts only when the element under the pointer has a HeaderUIElement as
    ''' its parent, only in _TranslateOnDemand mode, and only for a left click with Ctrl held.
    ''' </summary>
    Private Sub IExplorerBar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Try
            If Not Me.DisplayLayout.UIElement.ElementFromPoint(e.Location) Is Nothing Then
                If Not Me.DisplayLayout.UIElement.ElementFromPoint(e.Location).Parent Is Nothing Then
                    If TypeOf Me.DisplayLayout.UIElement.ElementFromPoint(e.Location).Parent Is Infragistics.Win.UltraWinGrid.HeaderUIElement Then
                        Dim header As Infragistics.Win.UltraWinGrid.HeaderUIElement
                        header = Me.DisplayLayout.UIElement.ElementFromPoint(e.Location).Parent
                        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
                            If AutoTranslate Then 'Only for autotranslating control
                                If (e.Button = Windows.Forms.MouseButtons.Left) And (Windows.Forms.Control.ModifierKeys = Keys.Control) Then
                                    ' Built the same way as in Translate and PropertyChanged, so
                                    ' the dialog edits the same entry the automatic lookups read.
                                    Dim RefString As String = "b" + CStr(header.Header.Band.Index) + "gCol_" + CStr(header.Header.Column.Key)
                                    Dim f As New frmTranslator(Me, RefString, header.Header.Caption)
                                    ' The dialog receives the control, the key and the current
                                    ' caption. On OK the caption is reloaded through
                                    ' LoadObjectOnDemand for TSaver.ActiveLanguage; on any other
                                    ' result it is left unchanged.
                                    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                        'Range translation
                                        header.Header.Caption = TSaver.LoadObjectOnDemand(Me, RefString, header.Header.Caption, TSaver.ActiveLanguage, True)
                                    End If
                                    ' A form shown with ShowDialog is not disposed when it closes,
                                    ' so it is disposed here.
                                    f.Dispose()
                                End If

                            Else
                                If (e.Button = Windows.Forms.MouseButtons.Left) And (Windows.Forms.Control.ModifierKeys = Keys.Control) Then
                                    MsgBox("Dynamic control. Can't be translated outside a code.")
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Unlike Translate, errors here are shown to the user with the full exception text.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Me_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' In on-demand mode the grid is re-enabled on every layout, so a grid disabled elsewhere
        ' still receives the Ctrl+click used for translation.
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Names the column whose values Ctrl+C copies from selected rows. Both copy branches act only
    ''' when the first selected item's band has a column with this name.
    ''' </summary>
    Public Property DefaultClipboardColumn As String = ""
    Public Property AutoClipboard As Boolean = True
    ''' <summary>
    ''' Text placed between copied values; being private, it can only be changed inside this class.
    ''' </summary>
    Private Property AutoClipboardSeparator As String = vbCrLf

    ''' <summary>
    ''' Acts only on Ctrl+C without Shift or Alt, and only when AutoClipboard is True. Selected rows
    ''' take precedence: if any row is selected, selected cells are ignored even when the row branch
    ''' copies nothing because the first row is not a data row.
    ''' </summary>
    Private Sub IGrid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.Control And Not e.Shift And Not e.Alt Then
                If e.KeyCode = Keys.C Then 'Copy
                    If AutoClipboard Then
                        If Me.Selected.Rows.Count > 0 Then
                            If Me.Selected.Rows(0).IsDataRow Then 'Clipboard only from the data ROWS not column header
                                If Me.Selected.Rows(0).Band.Columns.Exists(DefaultClipboardColumn) Then 'Clipboard only if column Exist
                                    Dim str As String = ""
                                    For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.Selected.Rows
                                        If str.Length = 0 Then
                                            ' Concatenating with an empty string turns the cell
                                            ' value into text before trimming. Example: values " A
                                            ' " and "B" give "A" + CrLf + "B".
                                            str = str + Trim(Row.Cells(DefaultClipboardColumn).Value & "")
                                        Else
                                            str = str + AutoClipboardSeparator + Trim(Row.Cells(DefaultClipboardColumn).Value & "")
                                        End If
                                        ' The clipboard is cleared and set again after each row,
                                        ' so once the loop ends it holds the full joined text.
                                        ' SetDataObject is called with copy False and retries up
                                        ' to 5 times, 100 ms apart, if the clipboard is busy.
                                        Clipboard.Clear()
                                        Clipboard.SetDataObject(str, False, 5, 100)
                                    Next
                                End If
                            End If
                        ElseIf Me.Selected.Cells.Count > 0 Then 'header select or/and column
                            ' Only the existence of DefaultClipboardColumn is checked here. Every
                            ' selected cell is then copied in Selected.Cells order, whatever
                            ' column it belongs to.
                            If Me.Selected.Cells(0).Band.Columns.Exists(DefaultClipboardColumn) Then 'Clipboard only if column Exist
                                Dim str As String = ""
                                For Each Cell As Infragistics.Win.UltraWinGrid.UltraGridCell In Me.Selected.Cells
                                    If str.Length = 0 Then
                                        str = str + Trim(Cell.Value & "")
                                    Else
                                        str = str + AutoClipboardSeparator + Trim(Cell.Value & "")
                                    End If

                                Next
                                Clipboard.Clear()
                                Clipboard.SetDataObject(str, False, 5, 100)
                            End If

                        End If

                    End If
                End If

            End If
        Catch ex As System.Exception
            MsgBox("Erro copy to clipboard: " & ex.ToString, MsgBoxStyle.Exclamation)
        End Try

    End Sub
End Class
