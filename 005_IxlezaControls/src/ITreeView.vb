' A tree control built on UltraTree that rewrites its node texts and column header captions
' through TSaver each time it lays out. Translate walks the top-level nodes and hands each to
' TranslateNode, which recurses through the children; column captions are handled in the same pass
' under "Col_" keys, with OriginValues remembering each caption's first-seen text. In on-demand
' mode a Ctrl+left-click on a column header opens frmTranslator and reloads that caption.
' ChceckedNodes gathers checked nodes across the whole tree, using GetSubNodes for every level
' below the roots.
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class ITreeView
    Inherits UltraTree
    Implements ITranslatable

    'for item Translate
    Private _AutoTranslateItems As Boolean = False
    Public Property AutoTranslateItems() As Boolean
        Get
            Return _AutoTranslateItems
        End Get
        Set(ByVal value As Boolean)
            _AutoTranslateItems = value
        End Set
    End Property

    'For column header translate
    Private _AutoTranslateColumns As Boolean = True
    Public Property AutoTranslateColumns() As Boolean
        Get
            Return _AutoTranslateColumns
        End Get
        Set(ByVal value As Boolean)
            _AutoTranslateColumns = value
        End Set
    End Property

    ''' <summary>
    ''' Holds each column's caption as first seen, keyed "Col_" plus the column key, so every later
    ''' pass translates from that text rather than from an already translated caption. Node texts
    ''' are not cached here, so TranslateNode always passes the node's current text.
    ''' </summary>
    Dim OriginValues As New SortedList(Of String, String)

    Private Sub Me_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Cleared on dispose.
        OriginValues.Clear()
    End Sub

    Private Sub Translate() Implements ITranslatable.Translate
        ' Called on every Layout event. The empty Catch swallows any exception, so a failure
        ' part-way leaves the remaining nodes or columns unchanged without notice.
        Try
            If Not Me.DesignMode Then
                If AutoTranslateItems Then
                    Dim myEnumerator As Infragistics.Win.UltraWinTree.NodeEnumerator = Me.Nodes.GetEnumerator
                    While myEnumerator.MoveNext
                        Dim i As UltraTreeNode = myEnumerator.Current
                        TranslateNode(i)
                    End While
                End If
                If Not Me.DesignMode And AutoTranslateColumns Then
                    Dim bstrKey As String = ""

                    ' Any mode not listed in either Case leaves column captions untouched. Here
                    ' _TranslateOnDemand loads captions, but TranslateNode has no branch for it.
                    Select Case TSaver.EnableTranslationMode
                        Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                            Dim myEnumerator As TreeColumnsCollection.UltraTreeNodeColumnEnumerator = ColumnSettings.RootColumnSet.Columns.GetEnumerator
                            Do While myEnumerator.MoveNext
                                Dim C As UltraTreeNodeColumn = myEnumerator.Current
                                bstrKey = "Col_" + C.Key
                                ' For example, a column keyed "Name" and captioned "Name" stores
                                ' "Col_Name" → "Name" on the first pass. Later passes still pass
                                ' "Name" as the original, even after the caption has been
                                ' replaced.
                                If OriginValues.ContainsKey(bstrKey) = False Then OriginValues.Add(bstrKey, C.Text)
                                C.Text = TSaver.LoadObject(Me, bstrKey, OriginValues(bstrKey))
                            Loop
                        Case TSaver.TranslatorMode._WriteUntranslated
                            Dim myEnumerator As TreeColumnsCollection.UltraTreeNodeColumnEnumerator = ColumnSettings.RootColumnSet.Columns.GetEnumerator
                            Do While myEnumerator.MoveNext
                                Dim C As UltraTreeNodeColumn = myEnumerator.Current
                                bstrKey = "Col_" + C.Key
                                If OriginValues.ContainsKey(bstrKey) = False Then OriginValues.Add(bstrKey, C.Text)
                                ' Write mode stores the original caption under its key and does
                                ' not change C.Text.
                                TSaver.SaveObject(Me, bstrKey, OriginValues(bstrKey))
                            Loop
                    End Select
                End If
            End If
        Catch ex As Exception : End Try
    End Sub

    ''' <summary>
    ''' Acts only in on-demand mode with column translation on, on a left click while Control is the
    ''' only modifier held. The hit-tested element's parent must be a column header.
    ''' </summary>
    Private Sub IListView_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Dim F As frmTranslator
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            If AutoTranslateColumns Then
                'this bit handles the click on the column inf OnDemand mode
                If e.Button = Windows.Forms.MouseButtons.Left And Control.ModifierKeys = Keys.Control Then
                    If Not Me.ControlUIElement.ElementFromPoint(e.Location) Is Nothing Then
                        If Not Me.ControlUIElement.ElementFromPoint(e.Location).Parent Is Nothing Then
                            If TypeOf Me.ControlUIElement.ElementFromPoint(e.Location).Parent Is UltraTreeNodeColumnHeaderUIElement Then
                                Dim CUI As UltraTreeNodeColumnHeaderUIElement = CType(Me.ControlUIElement.ElementFromPoint(e.Location).Parent, UltraTreeNodeColumnHeaderUIElement)
                                ' Without a key every such column would share the single key
                                ' "Col_", so the click is refused.
                                If (CUI.Column.Key.Length = 0) Then
                                    MsgBox("Column key not set. Column without key can't be translated.")
                                    Exit Sub
                                End If
                                F = New frmTranslator(Me, "Col_" & CUI.Column.Key, CUI.Column.Text)

                                If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    ' Runs only when the dialog returns OK. The caption is
                                    ' reloaded for the active language, and Refresh repaints the
                                    ' header.
                                    CUI.Column.Text = TSaver.LoadObjectOnDemand(Me, "Col_" & CUI.Column.Key, CUI.Column.Text, TSaver.ActiveLanguage, True)
                                    Me.Refresh()
                                End If
                                F.Dispose()
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Depth-first and pre-order: each node is handled before its children. In modes without a
    ''' branch, including _TranslateOnDemand, neither the node nor its subtree is touched.
    ''' </summary>
    Private Sub TranslateNode(ByVal n As UltraTreeNode)
        Select Case TSaver.EnableTranslationMode
            Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated
                ' Keys take the form "treenode_" plus the node key. Nodes with empty keys
                ' therefore all share "treenode_".
                n.Text = TSaver.LoadObject(Me, "treenode_" + n.Key, n.Text)
                Dim myEnumerator As NodeEnumerator = n.Nodes.GetEnumerator
                Do While myEnumerator.MoveNext
                    Dim i As UltraTreeNode = myEnumerator.Current
                    TranslateNode(i)
                Loop
            Case TSaver.TranslatorMode._WriteUntranslated
                TSaver.SaveObject(Me, "treenode_" + n.Key, n.Text)
                Dim myEnumerator As NodeEnumerator = n.Nodes.GetEnumerator
                Do While myEnumerator.MoveNext
                    Dim i As UltraTreeNode = myEnumerator.Current
                    TranslateNode(i)
                Loop
        End Select
    End Sub

    Private Sub ITreeView_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Call Translate()
    End Sub

    Private Sub Me_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        'the following code is part of ontime translation
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            ' Re-enables the tree on every layout in on-demand mode. A disabled control gets no
            ' mouse input, so this keeps the Ctrl+click header path in IListView_MouseDown
            ' reachable.
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Gets the list of all checked nodes.
    ''' </summary>
    ''' <value>The checked nodes.</value>
    ''' <remarks></remarks>
    Public ReadOnly Property ChceckedNodes As List(Of UltraTreeNode)
        Get
            Dim TotalSelections As New List(Of UltraTreeNode)
            Dim myEnumerator As NodeEnumerator = Me.Nodes.GetEnumerator
            Do While myEnumerator.MoveNext
                Dim n As UltraTreeNode
                n = myEnumerator.Current
                ' A root node counts only when it is checked and its Override.NodeStyle is 1, 2 or
                ' 3. Its children are scanned whatever the parent's state.
                If n.CheckedState = CheckState.Checked And (n.Override.NodeStyle = 1 Or n.Override.NodeStyle = 2 Or n.Override.NodeStyle = 3) Then TotalSelections.Add(n)
                If n.Nodes.Count > 0 Then
                    ' Each checked parent is added before its checked descendants, so the list
                    ' follows tree order.
                    Call GetSubNodes(TotalSelections, n)
                End If
            Loop
            Return TotalSelections
        End Get
    End Property
    ''' <summary>
    ''' Gets the list of all checked children for parent
    ''' </summary>
    ''' <param name="Selections">List of all current checked nodes.</param>
    ''' <param name="parent">The node that contains the selected children.</param>
    ''' <remarks>This is a recursive function.</remarks>
    Private Sub GetSubNodes(ByVal Selections As List(Of UltraTreeNode), ByVal parent As UltraTreeNode)
        Dim myEnumerator As NodeEnumerator = parent.Nodes.GetEnumerator
        Do While myEnumerator.MoveNext
            Dim node As UltraTreeNode
            node = myEnumerator.Current
            ' Below the root level only CheckedState is tested, with no NodeStyle condition.
            If node.CheckedState = CheckState.Checked Then Selections.Add(node)
            If node.Nodes.Count > 0 Then
                Call GetSubNodes(Selections, node)
            End If
        Loop
    End Sub

End Class
