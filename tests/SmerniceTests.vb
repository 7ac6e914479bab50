' Each test puts its own folders, directives, user assignments and files into the SMERNICE tables,
' opens the directives screen and works on its tree, its SmerniceTree control and the dialogs that
' control opens. It then checks both the tree nodes and the rows. Rows a test seeds are deleted in
' a Finally block, so a failed assertion does not leave them for the next test. Modal dialogs
' block the test thread, so WithDialog fills and closes them from a timer while the blocking call
' runs. Open must come before any lookup in the tree, because it lets the shown form handle its
' pending messages first.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinTree
Imports IxleZa.Smernice

''' <summary>
''' Menu key FSMERNICE_ (IxleZa.Smernice.FrmSmernice) through 006's own code on the SQL Server
''' stand-in: the tree shows folders and directives, a directive shows in the view; folders and
''' directives are added, renamed, edited, signed and deleted.
''' </summary>
<Collection("Start")>
Public Class SmerniceTests

    Public Sub New(Fixture As StartFixture)
        ' xUnit builds a new instance for each test, so every test starts with this user, whose
        ' flag is the one DirectivesOfOthersAreClosedToNonSupervisors sets to False. That switch
        ' therefore never reaches the other tests.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
    End Sub

#Region "Helpers"
    ''' <summary>Opens the screen as MainForm's RunModuleInternal does for FSMERNICE_.</summary>
    Private Shared Function Open() As FrmSmernice
        Dim F As New FrmSmernice
        F.Show()
        ' Messages queued by Show are handled here, so the tree and view are in place before a
        ' test looks up nodes.
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>
    ''' Runs Action (which opens a modal dialog of type T) while a timer, once the dialog shows,
    ''' lets Fill act on it and then closes it with Result.
    ''' </summary>
    Private Shared Sub WithDialog(Of T As Form)(Action As Action, Fill As Action(Of T), Result As DialogResult)
        ' Guards Fill so it runs once: the timer keeps ticking until Action returns, and the
        ' closing dialog may still be listed and visible on the next tick.
        Dim Done As Boolean = False
        ' A Windows Forms timer ticks on the UI thread's message loop, and ShowDialog runs such a
        ' loop while it blocks, so the ticks arrive while Action is still waiting on the dialog.
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      If Done Then Return
                                      ' LastOrDefault takes the most recently opened form of type
                                      ' T; with T as Form, as in SigningNeedsThePassword, any open
                                      ' form matches.
                                      Dim Dlg = Application.OpenForms.OfType(Of T).LastOrDefault()
                                      ' The dialog may not be shown yet on this tick; the next
                                      ' tick tries again.
                                      If Dlg Is Nothing OrElse Not Dlg.Visible Then Return
                                      Done = True
                                      Fill(Dlg)
                                      ' The result is posted rather than set at once, so it is
                                      ' applied after the tick handler returns; setting
                                      ' DialogResult on a modal form closes it and lets Action
                                      ' return.
                                      Dlg.BeginInvoke(New MethodInvoker(Sub() Dlg.DialogResult = Result))
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        ' If no dialog of type T ever became visible, Fill never ran and the test fails here.
        Assert.True(Done)
    End Sub
#End Region

    <Fact>
    Public Sub FSMERNICE_ShowsFoldersAndDirectives()
        ' ID_Parent -1 places the folder at the top level, as AddFolder does for a folder under
        ' the root.
        Dim IDFolder = CInt(Value("INSERT INTO SMERNICE_Struktura (ID_Parent, Nazev, Deleted) VALUES (-1, N'Provoz', 0); SELECT SCOPE_IDENTITY()"))
        Dim IDSmernice = CInt(Value("INSERT INTO SMERNICE (ID_Folder, Nazev, Obsah, ID_Typ, ID_Zavedl, Datum_Zavedeni) VALUES (@ID, N'Požární řád', N'{\rtf1 Hasici pristroj je u vchodu.}', 1, 1, getdate()); SELECT SCOPE_IDENTITY()", IDFolder))
        Value("INSERT INTO SMERNICE_Uzivatele (ID_Uzivatel, ID_Smernice, Podepsano) VALUES (1, @ID, 0)", IDSmernice)
        ' AttachDocType.Smernice together with AttachDocID ties the file to this directive; the
        ' view's files list checks it below.
        Value("INSERT INTO FILES (F_Nazev, AttachDocID, AttachDocType, Deleted) VALUES (N'plan_unikovych_cest.pdf', @ID, " & CInt(Core.IO.Files.Enums.AttachDocType.Smernice) & ", 0)", IDSmernice)
        Try
            Using F = Open()
                Dim Tree = Find(Of UltraTree)(F, "UltraTree1")
                Dim Folder = Tree.GetNodeByKey(CStr(IDFolder))
                Assert.Equal("Provoz", Folder.Text)
                ' Directive nodes are keyed by their ID plus "_F" and folder nodes by the bare ID,
                ' so a directive and a folder with the same number do not clash in the tree.
                Dim Node = Tree.GetNodeByKey(IDSmernice & "_F")
                Assert.Same(Folder, Node.Parent)
                ' File, assigned to the user, not signed yet.
                Assert.Equal(3, Node.LeftImages.Count)

                Node.Selected = True
                Application.DoEvents()
                Assert.Contains("Hasici pristroj je u vchodu.", Find(Of RichTextBox)(F, "TxtObsah").Text)
                Assert.EndsWith(" - Správce Admin", Find(Of Control)(F, "CreatedByLabel").Text)
                Assert.True(Find(Of Control)(F, "BtnPodpis").Visible)
                ' The view lists the files attached to the directive when it was edited.
                Dim Files = Find(Of Core.FilesView)(F, "FilesDokumenty").Controls.OfType(Of ListView).Single()
                Assert.Equal("plan_unikovych_cest.pdf", Files.Items.Cast(Of ListViewItem).Single().Text)
            End Using
        Finally
            ' Dependent rows go first: files and user assignments, then the directive, then its
            ' folder.
            Value("DELETE FILES WHERE AttachDocID=@ID; DELETE SMERNICE_Uzivatele WHERE ID_Smernice=@ID; DELETE SMERNICE WHERE ID=@ID", IDSmernice)
            Value("DELETE SMERNICE_Struktura WHERE ID=@ID", IDFolder)
        End Try
    End Sub

    <Fact>
    Public Sub DirectivesOfOthersAreClosedToNonSupervisors()
        ' ID_Folder -1 puts both directives directly under the root.
        Dim Mine = CInt(Value("INSERT INTO SMERNICE (ID_Folder, Nazev, ID_Typ) VALUES (-1, N'Docházka', 1); SELECT SCOPE_IDENTITY()"))
        Dim Others = CInt(Value("INSERT INTO SMERNICE (ID_Folder, Nazev, ID_Typ) VALUES (-1, N'Pokladna', 1); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SMERNICE_Uzivatele (ID_Uzivatel, ID_Smernice, Podepsano) VALUES (1, @ID, 1)", Mine)
        ' Others is assigned only to user 2, so the logged-in user 1 has no row for it.
        Value("INSERT INTO SMERNICE_Uzivatele (ID_Uzivatel, ID_Smernice, Podepsano) VALUES (2, @ID, 0)", Others)
        ' The same user without the supervisor flag; the constructor restores it for the next
        ' test.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", False, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Try
            Using F = Open()
                Dim Tree = Find(Of UltraTree)(F, "UltraTree1")
                Dim MineNode = Tree.GetNodeByKey(Mine & "_F")
                Assert.True(MineNode.Enabled)
                ' Signed: file and user, no lock.
                Assert.Equal(2, MineNode.LeftImages.Count)
                ' The directive of another user is still in the tree but cannot be selected.
                Assert.False(Tree.GetNodeByKey(Others & "_F").Enabled)
            End Using
        Finally
            Value("DELETE SMERNICE_Uzivatele WHERE ID_Smernice IN (@ID, " & Others & "); DELETE SMERNICE WHERE ID IN (@ID, " & Others & ")", Mine)
        End Try
    End Sub

    <Fact>
    Public Sub FSMERNICE_AddRenameEditDelete()
        Using F = Open()
            Dim Tree = Find(Of UltraTree)(F, "UltraTree1")
            Dim Ctl = Find(Of SmerniceTree)(F, "SmerniceTree1")

            ' New folder under the root, renamed in place.
            Ctl.AddFolder()
            ' AddFolder leaves the new folder selected, and its key is the new SMERNICE_Struktura
            ' ID.
            Dim Folder = Tree.SelectedNodes(0)
            Dim IDFolder = CInt(Folder.Key)
            Assert.Equal(-1, CInt(Value("SELECT ID_Parent FROM SMERNICE_Struktura WHERE ID=@ID", IDFolder)))
            ' Lets the in-place edit that AddFolder starts open its text box, which the next line
            ' fills.
            Application.DoEvents()
            Tree.Controls.OfType(Of TextBox).Single().Text = "Bezpečnost"
            ' False ends the edit without cancelling it, so the typed name is saved; compare
            ' EndEdit(True) in the last test, which keeps the default name.
            Folder.EndEdit(False)
            Application.DoEvents()
            Assert.Equal("Bezpečnost", Value("SELECT Nazev FROM SMERNICE_Struktura WHERE ID=@ID", IDFolder))

            ' New directive in the folder, for everyone.
            Folder.Selected = True
            WithDialog(Of AddSmernice)(Sub() Ctl.AddFile(),
                                       Sub(d)
                                           Find(Of Control)(d, "TxtNazev").Text = "Práce ve výškách"
                                           Find(Of Core.ctlRTFEditor)(d, "CtlRTFEditor1").RTF = "{\rtf1 Jen s jistenim.}"
                                       End Sub, DialogResult.OK)
            ' Val reads the leading digits of the key, so a key of "57_F" gives 57.
            Dim IDSmernice = CInt(Val(Tree.SelectedNodes(0).Key))
            Assert.Equal(IDSmernice & "_F", Tree.SelectedNodes(0).Key)
            Assert.Equal("Práce ve výškách", Value("SELECT Nazev FROM SMERNICE WHERE ID=@ID", IDSmernice))
            Assert.Equal(IDFolder, CInt(Value("SELECT ID_Folder FROM SMERNICE WHERE ID=@ID", IDSmernice)))
            Assert.Equal(1, CInt(Value("SELECT ID_Zavedl FROM SMERNICE WHERE ID=@ID", IDSmernice)))
            Assert.Contains("Jen s jistenim.", CStr(Value("SELECT Obsah FROM SMERNICE WHERE ID=@ID", IDSmernice)))
            ' The seeded user is an employee, so the directive is his to sign.
            Assert.Equal(0, CInt(Value("SELECT Podepsano FROM SMERNICE_Uzivatele WHERE ID_Uzivatel=1 AND ID_Smernice=@ID", IDSmernice)))

            ' Edit: the new name is saved, with who changed it.
            Value("UPDATE SMERNICE_Uzivatele SET Podepsano=1 WHERE ID_Smernice=@ID", IDSmernice)
            WithDialog(Of AddSmernice)(Sub() Ctl.EditSmernice(), Sub(d) Find(Of Control)(d, "TxtNazev").Text = "Práce ve výšce", DialogResult.OK)
            Assert.Equal("Práce ve výšce", Value("SELECT Nazev FROM SMERNICE WHERE ID=@ID", IDSmernice))
            Assert.Equal(1, CInt(Value("SELECT ID_Upravil FROM SMERNICE WHERE ID=@ID", IDSmernice)))
            ' Saving asks everyone to sign again.
            Assert.Equal(0, CInt(Value("SELECT Podepsano FROM SMERNICE_Uzivatele WHERE ID_Uzivatel=1 AND ID_Smernice=@ID", IDSmernice)))

            ' Deleting the folder deletes its directive.
            Tree.GetNodeByKey(CStr(IDFolder)).Selected = True
            ' The folder's row and its directive are both gone after this, checked in the database
            ' as well as in the tree.
            Ctl.DeleteFolder()
            Assert.Null(Tree.GetNodeByKey(CStr(IDFolder)))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM SMERNICE_Struktura WHERE ID=@ID", IDFolder)))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM SMERNICE WHERE ID=@ID", IDSmernice)))
            ' The assignment row is not covered by the deletion, so the test removes it itself.
            Value("DELETE SMERNICE_Uzivatele WHERE ID_Smernice=@ID", IDSmernice)
        End Using
    End Sub

    <Fact>
    Public Sub CancelledNewDirectiveIsNotKept()
        Using F = Open()
            Dim Tree = Find(Of UltraTree)(F, "UltraTree1")
            ' Counts taken before the cancelled dialog; both must be the same after it.
            Dim Before = CInt(Value("SELECT count(*) FROM SMERNICE"))
            Dim Nodes = Tree.Nodes(0).Nodes.Count
            WithDialog(Of AddSmernice)(Sub() Find(Of SmerniceTree)(F, "SmerniceTree1").AddFile(), Sub(d) Find(Of Control)(d, "TxtNazev").Text = "Nechci", DialogResult.Cancel)
            Assert.Equal(Before, CInt(Value("SELECT count(*) FROM SMERNICE")))
            Assert.Equal(Nodes, Tree.Nodes(0).Nodes.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SigningNeedsThePassword()
        Dim IDSmernice = CInt(Value("INSERT INTO SMERNICE (ID_Folder, Nazev, ID_Typ) VALUES (-1, N'Mlčenlivost', 1); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SMERNICE_Uzivatele (ID_Uzivatel, ID_Smernice, Podepsano) VALUES (1, @ID, 0)", IDSmernice)
        Try
            Using F = Open()
                Find(Of UltraTree)(F, "UltraTree1").GetNodeByKey(IDSmernice & "_F").Selected = True
                Application.DoEvents()
                Dim Podpis = Find(Of Button)(F, "BtnPodpis")

                ' The password dialog is found as a plain Form with a single TextBox; a wrong
                ' password leaves Podepsano at 0.
                WithDialog(Of Form)(Sub() Podpis.PerformClick(), Sub(d) d.Controls.OfType(Of TextBox).Single().Text = "spatne", DialogResult.OK)
                Assert.Equal(0, CInt(Value("SELECT Podepsano FROM SMERNICE_Uzivatele WHERE ID_Smernice=@ID", IDSmernice)))

                ' The same text as the "admin" string the constructor gives the user; this time
                ' the signature is stored and the button hides.
                WithDialog(Of Form)(Sub() Podpis.PerformClick(), Sub(d) d.Controls.OfType(Of TextBox).Single().Text = "admin", DialogResult.OK)
                Assert.Equal(1, CInt(Value("SELECT Podepsano FROM SMERNICE_Uzivatele WHERE ID_Smernice=@ID", IDSmernice)))
                Assert.False(Podpis.Visible)
            End Using
        Finally
            Value("DELETE SMERNICE_Uzivatele WHERE ID_Smernice=@ID; DELETE SMERNICE WHERE ID=@ID", IDSmernice)
        End Try
    End Sub

    <Fact>
    Public Sub AFolderWithADirectiveShowsItsSubfoldersAndTheRootIsNotDeleted()
        ' A folder with a subfolder and a directive directly in it, to show that the directive
        ' does not replace the subfolder in the tree.
        Dim IDFolder = CInt(Value("INSERT INTO SMERNICE_Struktura (ID_Parent, Nazev, Deleted) VALUES (-1, N'Sklad', 0); SELECT SCOPE_IDENTITY()"))
        Dim IDSub = CInt(Value("INSERT INTO SMERNICE_Struktura (ID_Parent, Nazev, Deleted) VALUES (@ID, N'Vozíky', 0); SELECT SCOPE_IDENTITY()", IDFolder))
        Dim IDSmernice = CInt(Value("INSERT INTO SMERNICE (ID_Folder, Nazev, ID_Typ) VALUES (@ID, N'Skladový řád', 1); SELECT SCOPE_IDENTITY()", IDFolder))
        Try
            Using F = Open()
                Dim Tree = Find(Of UltraTree)(F, "UltraTree1")
                Dim Ctl = Find(Of SmerniceTree)(F, "SmerniceTree1")
                ' The folder's directive does not hide its subfolder.
                Assert.Same(Tree.GetNodeByKey(CStr(IDFolder)), Tree.GetNodeByKey(CStr(IDSub)).Parent)

                ' With the directive selected, a new folder goes into the directive's folder.
                Tree.GetNodeByKey(IDSmernice & "_F").Selected = True
                Ctl.AddFolder()
                ' True cancels the in-place edit; the folder row already exists from AddFolder, so
                ' its parent can still be read.
                Tree.SelectedNodes(0).EndEdit(True)
                Assert.Equal(IDFolder, CInt(Value("SELECT ID_Parent FROM SMERNICE_Struktura WHERE ID=@ID", CInt(Tree.SelectedNodes(0).Key))))

                ' Delete with the root selected deletes nothing.
                Tree.Nodes(0).Selected = True
                Ctl.DeleteFolder()
                Assert.Equal(1, Tree.Nodes.Count)
                ' 3 rows: the folder, its subfolder and the folder added with the directive
                ' selected; nothing was deleted with the root selected.
                Assert.Equal(3, CInt(Value("SELECT count(*) FROM SMERNICE_Struktura WHERE ID=@ID OR ID_Parent=@ID", IDFolder)))
                Assert.Equal(1, CInt(Value("SELECT count(*) FROM SMERNICE WHERE ID_Folder=@ID", IDFolder)))
            End Using
        Finally
            Value("DELETE SMERNICE WHERE ID=@ID", IDSmernice)
            ' Removes the folder together with its direct children, which includes the folder the
            ' test added.
            Value("DELETE SMERNICE_Struktura WHERE ID=@ID OR ID_Parent=@ID", IDFolder)
        End Try
    End Sub

End Class
