''' <summary>
''' Keeps the texts of an Infragistics explorer bar's groups and items translatable by storing each
''' one under a string key. The key is built from the group's and item's Key, or from their Index
''' when the Key is empty. Translate first snapshots every current text into OriginValues. It then
''' either replaces each text with what TSaver.LoadObject returns for its key or, in write mode,
''' passes each original to TSaver.SaveObject without touching the display. Because the snapshot
''' keeps only the first text seen per key, repeated Translate calls work from the originals rather
''' than from already translated text. A Ctrl+left click in on-demand mode opens frmTranslator for
''' the clicked item or group under the same key, so an edit there is found by later loads.
''' </summary>
Public Class IExplorerBar

    Inherits Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Implements ITranslatable

    ''' <summary>
    ''' When False, Translate neither loads nor saves any text, and a Ctrl+left click only shows a
    ''' message instead of opening the translator.
    ''' </summary>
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
    ''' Original texts by key, for example "ebgroup_index0" or "0ebitem_keyopen"; it is filled only
    ''' by SaveOriginValues and emptied when the control is disposed.
    ''' </summary>
    Private OriginValues As New SortedList(Of String, String)

    Private Sub Me_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        OriginValues.Clear()
    End Sub

    Public Sub Translate() Implements ITranslatable.Translate
        ' Any exception raised while building keys, loading or saving is caught and discarded, so
        ' the texts stay as far as the loop had got.
        Try
            ' Design time and AutoTranslate set to False skip all loading and saving, but the
            ' on-demand Enabled step further down still runs.
            If Not DesignMode And AutoTranslate Then
                Dim Key As String
                Dim orig As String
                Dim KeyItem As String
                Dim OrigItem As String
                ' Runs before any text is replaced, so a group or item seen for the first time has
                ' its untranslated text recorded before LoadObject overwrites it.
                SaveOriginValues()
                Key = ""
                orig = ""
                KeyItem = ""
                OrigItem = ""
                ' Four display modes load translations into the control, _WriteUntranslated only
                ' saves the originals, and any other mode leaves the texts unchanged.
                Select Case TSaver.EnableTranslationMode
                    Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                        For Each group As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In Me.Groups
                            ' A group without a Key is keyed by position. The group at Index 2
                            ' becomes "ebgroup_index2", and its items are prefixed with that
                            ' index: item Index 0 gives "2ebitem_index0", and item Key "open"
                            ' gives "2ebitem_keyopen".
                            If group.Key.Length = 0 Then
                                Key = "ebgroup_index" & group.Index
                                If OriginValues.ContainsKey(Key) Then
                                    orig = OriginValues(Key)
                                Else
                                    orig = group.Text
                                End If
                                ' The stored original is passed with the key, and whatever
                                ' LoadObject returns becomes the group's visible text.
                                group.Text = TSaver.LoadObject(Me, Key, orig)
                                For Each item As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In group.Items
                                    If item.Key.Length = 0 Then
                                        KeyItem = group.Index & "ebitem_index" & item.Index
                                    Else
                                        KeyItem = group.Index & "ebitem_key" & item.Key
                                    End If
                                    If OriginValues.ContainsKey(KeyItem) Then
                                        OrigItem = OriginValues(KeyItem)
                                    Else
                                        OrigItem = item.Text
                                    End If
                                    item.Text = TSaver.LoadObject(Me, KeyItem, OrigItem)
                                Next
                            Else
                                ' A keyed group uses its Key instead, so Key "files" gives
                                ' "ebgroup_keyfiles" and its items "filesebitem_index0" or
                                ' "filesebitem_keyopen". These keys must match those built in
                                ' SaveOriginValues and Me_MouseDown, or originals and on-demand
                                ' edits are looked up under a different name.
                                Key = "ebgroup_key" & group.Key
                                If OriginValues.ContainsKey(Key) Then
                                    orig = OriginValues(Key)
                                Else
                                    orig = group.Text
                                End If
                                group.Text = TSaver.LoadObject(Me, Key, orig)
                                For Each item As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In group.Items
                                    If item.Key.Length = 0 Then
                                        KeyItem = group.Key & "ebitem_index" & item.Index
                                    Else
                                        KeyItem = group.Key & "ebitem_key" & item.Key
                                    End If
                                    If OriginValues.ContainsKey(KeyItem) Then
                                        OrigItem = OriginValues(KeyItem)
                                    Else
                                        OrigItem = item.Text
                                    End If
                                    item.Text = TSaver.LoadObject(Me, KeyItem, OrigItem)
                                Next
                            End If
                        Next
                    ' Writes each original text under its key with TSaver.SaveObject and leaves
                    ' the displayed texts as they are; the key scheme is identical to the load
                    ' branch above.
                    Case TSaver.TranslatorMode._WriteUntranslated
                        For Each group As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In Me.Groups
                            If group.Key.Length = 0 Then
                                Key = "ebgroup_index" & group.Index
                                If OriginValues.ContainsKey(Key) Then
                                    orig = OriginValues(Key)
                                Else
                                    orig = group.Text
                                End If
                                TSaver.SaveObject(Me, Key, orig)
                                For Each item As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In group.Items
                                    If item.Key.Length = 0 Then
                                        KeyItem = group.Index & "ebitem_index" & item.Index
                                    Else
                                        KeyItem = group.Index & "ebitem_key" & item.Key
                                    End If
                                    If OriginValues.ContainsKey(KeyItem) Then
                                        OrigItem = OriginValues(KeyItem)
                                    Else
                                        OrigItem = item.Text
                                    End If
                                    TSaver.SaveObject(Me, KeyItem, OrigItem)
                                Next
                            Else
                                Key = "ebgroup_key" & group.Key
                                If OriginValues.ContainsKey(Key) Then
                                    orig = OriginValues(Key)
                                Else
                                    orig = group.Text
                                End If
                                TSaver.SaveObject(Me, Key, orig)
                                For Each item As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In group.Items
                                    If item.Key.Length = 0 Then
                                        KeyItem = group.Key & "ebitem_index" & item.Index
                                    Else
                                        KeyItem = group.Key & "ebitem_key" & item.Key
                                    End If
                                    If OriginValues.ContainsKey(KeyItem) Then
                                        OrigItem = OriginValues(KeyItem)
                                    Else
                                        OrigItem = item.Text
                                    End If
                                    TSaver.SaveObject(Me, KeyItem, OrigItem)
                                Next
                            End If
                        Next
                End Select
            End If
            ' Sits outside the AutoTranslate check, so in on-demand mode the bar is re-enabled
            ' even when translation is off. A disabled control receives no mouse clicks, so this
            ' keeps the Ctrl+click translator reachable.
            If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
                Me.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Records the current text of every group and item under the same keys Translate uses, adding
    ''' a key only when it is absent. The first text seen therefore wins, and a later call never
    ''' overwrites an original with a translated string, even if the application has since set new
    ''' text.
    ''' </summary>
    Private Sub SaveOriginValues()
        Dim Key As String = ""
        Dim KeyItem As String = ""

        For Each group As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In Me.Groups
            If group.Key.Length = 0 Then
                Key = "ebgroup_index" & group.Index
                If Not OriginValues.ContainsKey(Key) Then OriginValues.Add(Key, group.Text)
                For Each item As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In group.Items
                    If item.Key.Length = 0 Then
                        KeyItem = group.Index & "ebitem_index" & item.Index
                    Else
                        KeyItem = group.Index & "ebitem_key" & item.Key
                    End If
                    If Not OriginValues.ContainsKey(KeyItem) Then OriginValues.Add(KeyItem, item.Text)
                Next
            Else
                Key = "ebgroup_key" & group.Key
                If Not OriginValues.ContainsKey(Key) Then OriginValues.Add(Key, group.Text)
                For Each item As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In group.Items
                    If item.Key.Length = 0 Then
                        KeyItem = group.Key & "ebitem_index" & item.Index
                    Else
                        KeyItem = group.Key & "ebitem_key" & item.Key
                    End If
                    If Not OriginValues.ContainsKey(KeyItem) Then OriginValues.Add(KeyItem, item.Text)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handles MouseClick despite its name. In on-demand mode, a Ctrl+left click opens
    ''' frmTranslator for the element under the pointer. Items are tested first, so a click on an
    ''' item never reaches the group branch.
    ''' </summary>
    Private Sub Me_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        If Not Me.ItemFromPoint(e.Location) Is Nothing Then

            Dim item As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = Me.ItemFromPoint(e.Location)

            If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
                If AutoTranslate Then
                    ' Keys.Control is compared by equality, so Ctrl combined with Shift or Alt
                    ' does not open the translator.
                    If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                        Dim keyTmp As String = ""
                        ' Builds the key exactly as Translate does; for example, the item at Index
                        ' 3 in the group with Key "files" gives "filesebitem_index3".
                        If item.Group.Key.Length = 0 Then
                            If item.Key.Length = 0 Then
                                keyTmp = item.Group.Index & "ebitem_index" & item.Index
                            Else
                                keyTmp = item.Group.Index & "ebitem_key" & item.Key
                            End If
                        Else
                            If item.Key.Length = 0 Then
                                keyTmp = item.Group.Key & "ebitem_index" & item.Index
                            Else
                                keyTmp = item.Group.Key & "ebitem_key" & item.Key
                            End If
                        End If

                        ' The dialog receives the item's current, possibly already translated,
                        ' text rather than the original stored in OriginValues.
                        Dim trans As New frmTranslator(Me, keyTmp, item.Text)
                        If trans.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' On OK the text is reloaded for the active language through
                            ' LoadObjectOnDemand under the same key; on any other result the text
                            ' stays, and the dialog is disposed either way.
                            item.Text = TSaver.LoadObjectOnDemand(Me, keyTmp, item.Text, TSaver.ActiveLanguage, True)
                        End If
                        trans.Dispose()
                    End If
                Else
                    ' With AutoTranslate off the element is treated as set from code, so a
                    ' Ctrl+left click only shows this message.
                    If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                        MsgBox("Dynamic control. Can't be translated outside a code.")
                    End If
                End If
            End If
        ElseIf Not Me.GroupFromPoint(e.Location) Is Nothing Then
            Dim group As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = Me.GroupFromPoint(e.Location)
            If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
                If AutoTranslate Then
                    If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                        Dim keyTmp As String = ""
                        ' Uses the same group key as Translate: "ebgroup_index" plus Index when
                        ' the Key is empty, otherwise "ebgroup_key" plus the Key.
                        If group.Key.Length = 0 Then
                            keyTmp = "ebgroup_index" & group.Index
                        Else
                            keyTmp = "ebgroup_key" & group.Key
                        End If
                        Dim trans As New frmTranslator(Me, keyTmp, group.Text)
                        If trans.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' The group's text is replaced only when the dialog returns OK.
                            group.Text = TSaver.LoadObjectOnDemand(Me, keyTmp, group.Text, TSaver.ActiveLanguage, True)
                        End If
                        trans.Dispose()
                    End If
                Else
                    If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                        MsgBox("Dynamic control. Can't be translated outside a code.")
                    End If
                End If
            End If
        End If
    End Sub

End Class
