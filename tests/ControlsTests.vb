Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls

''' <summary>
''' The rules of 005's controls that the screens rest on: a form of IGrid, IToolbar and an editor
''' shows its rows and hands a tool click to the form, and IGrid copies a column with Ctrl+C.
''' </summary>
Public Class ControlsTests

    ''' <summary>A screen as the parts build them: grid, toolbar with its dock area, editor.</summary>
    Private Class ScreenForm
        Inherits IForm
        Public WithEvents Grid As New IGrid With {.Dock = DockStyle.Fill}
        Public WithEvents Toolbar As New IToolbar
        Public ReadOnly DockTop As New UltraToolbarsDockArea
        Public ReadOnly Editor As New ITextEditor With {.Dock = DockStyle.Bottom}
        Public ReadOnly Clicked As New List(Of String)

        Public Sub New(data As DataTable)
            Dim bar As New UltraToolbar("Tools")
            bar.Tools.AddRange(New ToolBase() {New ButtonTool("Save"), New ButtonTool("Close")})
            Toolbar.Toolbars.Add(bar)
            Dim save As New ButtonTool("Save")
            save.SharedPropsInternal.Caption = "Uložit"
            Dim close As New ButtonTool("Close")
            close.SharedPropsInternal.Caption = "Zavřít"
            Toolbar.Tools.AddRange(New ToolBase() {save, close})
            Toolbar.DockWithinContainer = Me
            Controls.Add(Grid)
            Controls.Add(Editor)
            DockTop.DockedPosition = DockedPosition.Top
            DockTop.ToolbarsManager = Toolbar
            Controls.Add(DockTop)
            Grid.DataSource = data
            Size = New Size(500, 300)
        End Sub

        Private Sub Toolbar_ToolClick(sender As Object, e As ToolClickEventArgs) Handles Toolbar.ToolClick
            Clicked.Add(e.Tool.Key)
        End Sub
    End Class

    Private Shared Function Items() As DataTable
        Dim t As New DataTable("Polozky")
        t.Columns.Add("ID", GetType(Integer))
        t.Columns.Add("Nazev", GetType(String))
        t.Rows.Add(1, "Šroub")
        t.Rows.Add(2, "Matice")
        t.Rows.Add(3, "Podložka")
        Return t
    End Function

    <Fact>
    Public Sub ScreenShowsGridRowsAndToolClickReachesForm()
        Using f As New ScreenForm(Items())
            f.Show()
            Application.DoEvents()

            Assert.Equal(3, f.Grid.Rows.Count)
            Assert.Equal("Matice", f.Grid.Rows(1).Cells("Nazev").Value)
            Assert.True(DirectCast(f.Grid, DataGridView).Rows(2).Displayed)

            Dim strip = f.DockTop.Controls.OfType(Of ToolStrip).Single
            Dim saveItem = strip.Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Uložit")
            saveItem.PerformClick()
            Application.DoEvents()

            Assert.Equal({"Save"}, f.Clicked.ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub GridCtrlCCopiesDefaultColumnOfSelectedRows()
        Using f As New ScreenForm(Items())
            f.Grid.DefaultClipboardColumn = "Nazev"
            f.Show()
            Application.DoEvents()
            f.Grid.Rows(0).Selected = True
            f.Grid.Rows(2).Selected = True

            ' The key as the grid receives it from Windows Forms.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(f.Grid, {New KeyEventArgs(Keys.Control Or Keys.C)})

            Assert.Equal("Šroub" & vbCrLf & "Podložka", Clipboard.GetText)
        End Using
    End Sub

    ' IForm.vb

    ''' <summary>
    ''' A window (an MDI child) closes while its floating child asks about unsaved changes and the
    ''' user cancels: the child is asked once and stays, the window closes.
    ''' </summary>
    <Fact>
    Public Sub ClosingAWindowAsksACancellingChildOnce()
        Dim Before = UI.MDIForm
        Using Main As New IMDIForm With {.Size = New Size(800, 600)}
            Main.Show()
            Dim Owner As New IForm With {.MdiParent = Main}
            Owner.Show()
            Dim Child As New IForm
            Dim Asked As Integer = 0
            ' Cancelled on the first three asks only, so that a loop that asks again ends.
            AddHandler Child.FormClosing, Sub(s, e)
                                              Asked += 1
                                              e.Cancel = Asked <= 3
                                          End Sub
            Owner.ChildManager.ShowForm(Child)
            Application.DoEvents()

            Owner.Close()
            Application.DoEvents()

            Assert.Equal(1, Asked)
            Assert.True(Owner.IsDisposed)
            Assert.False(Child.IsDisposed)
            Child.Dispose()
        End Using
        UI.MDIForm = Before
    End Sub

    ' NForm.vb
    ''' <summary>
    ''' Ctrl+S confirms a dialog only while its accept button can be pressed: a document in a
    ''' locked period or without the right disables or hides it.
    ''' </summary>
    <Fact>
    Public Sub CtrlSSavesOnlyWhileTheAcceptButtonIsEnabled()
        Using f As New NForm
            Dim Saved As Integer = 0
            AddHandler f.OnSaveForm, Sub() Saved += 1
            f.AcceptButtonEnabled = False
            f.Show()
            Application.DoEvents()
            Dim KeyDown = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            KeyDown.Invoke(f, {New KeyEventArgs(Keys.Control Or Keys.S)})
            Assert.Equal(0, Saved)

            f.AcceptButtonEnabled = True
            KeyDown.Invoke(f, {New KeyEventArgs(Keys.Control Or Keys.S)})
            Assert.Equal(1, Saved)
        End Using
    End Sub
End Class
