Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' Menu key FILES_MANAGER (058's file manager, IxleZa.FileMgm.Form1) through 058's own screens on
''' the SQL Server stand-in: a folder made, a file dropped in, found, opened and deleted, a page
''' scanned (WIA stand-in) into a PDF; the bin's rules for folders and files.
''' </summary>
<Collection("Start")>
Public Class FileMgmTests
    Implements IDisposable

    Private ReadOnly Folders As New List(Of Integer)
    Private ReadOnly Paths As New List(Of String)

    Public Sub New(Fixture As StartFixture)
        ' The start opens the ADODB connections and sets the state once the user is logged in.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, Core.Login.Enums.LoginTypes.NamePassword, Core.Login.Enums.InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_WORKING
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each ID In Folders
            Value("DELETE FROM FILES WHERE ID_Folder=@ID; DELETE FROM FILES_Slozky WHERE ID=@ID OR ID_Parent=@ID", ID)
        Next
        For Each p In Paths
            File.Delete(p)
        Next
    End Sub

#Region "Helpers"
    ''' <summary>Opens the file manager's main window (FILES_MANAGER names no class in 020; Form1 is it).</summary>
    Private Shared Function Open() As IxleZa.FileMgm.Form1
        Dim F As New IxleZa.FileMgm.Form1
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>Clicks the toolbar item with this caption in the part of the window named Owner.</summary>
    Private Shared Sub Tool(F As Form, Owner As String, Caption As String)
        Dim all = AllItems(Find(Of Control)(F, Owner))
        all.First(Function(i) i.Text = Caption).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function AllItems(c As Control) As List(Of ToolStripItem)
        Dim l As New List(Of ToolStripItem)
        For Each s In c.Controls.OfType(Of ToolStrip)()
            AddItems(s.Items, l)
        Next
        For Each ch As Control In c.Controls
            l.AddRange(AllItems(ch))
        Next
        Return l
    End Function

    Private Shared Sub AddItems(Items As ToolStripItemCollection, l As List(Of ToolStripItem))
        For Each i As ToolStripItem In Items
            l.Add(i)
            If TypeOf i Is ToolStripDropDownItem Then AddItems(DirectCast(i, ToolStripDropDownItem).DropDownItems, l)
        Next
    End Sub

    Private Shared Function Tree(F As Form) As UltraTree
        Return Find(Of UltraTree)(F, "UltraTree1")
    End Function

    Private Shared Function List(F As Form) As UltraListView
        Return Find(Of UltraListView)(F, "LstFiles")
    End Function

    Private Shared Sub SelectFolder(F As Form, ID As Integer)
        Tree(F).GetNodeByKey(CStr(ID)).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>A new folder under the shared root, as the folder tree's 'Nová složka' makes it.</summary>
    Private Function NewFolder(F As Form) As Integer
        SelectFolder(F, -1)
        Tool(F, "FoldersView1", "Nová složka")
        Dim ID = CInt(Tree(F).SelectedNodes(0).Key)
        Folders.Add(ID)
        Return ID
    End Function

    ''' <summary>Drops a new file (name and text) from the disk onto the file list.</summary>
    Private Function Drop(F As Form, Name As String, Text As String) As String
        Dim p = Path.Combine(Path.GetTempPath(), Name)
        File.WriteAllText(p, Text)
        Paths.Add(p)
        Dim Data As New DataObject(DataFormats.FileDrop, New String() {p})
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List(F), {New DragEventArgs(Data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        Application.DoEvents()
        Return p
    End Function

    Private Shared Function Names(F As Form) As List(Of String)
        Return List(F).Items.Cast(Of UltraListViewItem).Select(Function(i) i.Text).ToList()
    End Function

    Private Shared Sub SelectItem(F As Form, Text As String)
        List(F).Items.Cast(Of UltraListViewItem).First(Function(i) i.Text = Text).Selected = True
        Application.DoEvents()
    End Sub

    Private Shared Function WithDialog(Of T As Form)(Action As Action, Act As Action(Of T)) As Boolean
        Dim Done As Boolean = False
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      If Done Then Return
                                      Dim Dlg = Application.OpenForms.OfType(Of T).LastOrDefault(Function(d) d.Visible AndAlso d.Modal)
                                      If Dlg Is Nothing Then Return
                                      Done = True
                                      Act(Dlg)
                                  End Sub
            Tick.Start()
            Action()
            Application.DoEvents()
            Tick.Stop()
        End Using
        Return Done
    End Function
#End Region

    <Fact>
    Public Sub FILES_MANAGER_FolderMadeFileAddedFoundOpenedAndDeleted()
        Using F = Open()
            Dim Folder = NewFolder(F)
            Assert.Equal("Nová složka", Value("SELECT Nazev FROM FILES_Slozky WHERE ID=@ID AND ID_Parent=-1", Folder))

            ' A name with a quote: the search doubles it inside its SQL.
            Dim Name = "O'Neil " & Guid.NewGuid.ToString("N")
            Drop(F, Name & ".txt", "Obsah souboru")
            Assert.Equal({Name}, Names(F))
            Dim ID = CInt(Value("SELECT ID FROM FILES WHERE ID_Folder=@ID AND F_Pripona='.txt' AND isnull(Deleted,0)=0", Folder))

            ' Found again from another folder through the search box.
            SelectFolder(F, -2)
            Assert.DoesNotContain(Name, Names(F))
            Dim Hledani = Find(Of Control)(F, "pnHledani")
            Find(Of Ixleza.Controls.ITextEditor)(Hledani, "TxtHledanytext").Text = Name
            Find(Of Button)(Hledani, "BtnHledat").PerformClick()
            Application.DoEvents()
            Assert.Equal({Name}, Names(F))

            ' Opened: written out of the database into the temporary folder.
            SelectItem(F, Name)
            Tool(F, "FilesView1", "Otevřít")
            Dim Opened = Path.Combine(Path.GetTempPath(), "IxleZa", Name & ".txt")
            Paths.Add(Opened)
            Assert.Equal("Obsah souboru", File.ReadAllText(Opened))

            ' Deleted: to the bin, off the list.
            SelectFolder(F, Folder)
            SelectItem(F, Name)
            Tool(F, "FilesView1", "Odstranit")
            Assert.Empty(Names(F))
            Assert.Equal(1, CInt(Value("SELECT Deleted FROM FILES WHERE ID=@ID", ID)))
        End Using
    End Sub

    <Fact>
    Public Sub FILES_MANAGER_ScanTurnedIntoAPdfInTheFolder()
        Using F = Open()
            Dim Folder = NewFolder(F)
            Dim Shown = WithDialog(Of IxleZa.FileMgm.GetScan)(
                Sub() Tool(F, "FilesView1", "Získat ze skeneru"),
                Sub(D)
                    Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(D, "CboScanner").SelectedIndex = 1
                    Find(Of Button)(D, "BtnStart").PerformClick()
                    Find(Of Button)(D, "BtnStart").PerformClick()
                    Find(Of Button)(D, "BtnStopSave").PerformClick()
                    Find(Of Button)(D, "BtnClose").PerformClick()
                End Sub)
            Assert.True(Shown)
            Dim Data = CType(Value("SELECT F_Data FROM FILES WHERE ID_Folder=@ID AND F_Pripona='.pdf'", Folder), Byte())
            Dim Pdf = Text.Encoding.ASCII.GetString(Data)
            Assert.StartsWith("%PDF-", Pdf)
            ' Two pages scanned into one document.
            Assert.Equal(2, Text.RegularExpressions.Regex.Matches(Pdf, "/Type\s*/Page\b").Count)
            Assert.Contains(Names(F), Function(n) n.StartsWith("Nový soubor "))
        End Using
    End Sub

    <Fact>
    Public Sub DeletedFolderGoesToTheBinWithItsFilesAndADeleteThereIsFinal()
        Using F = Open()
            Dim Folder = NewFolder(F)
            Dim Name = "Bin " & Guid.NewGuid.ToString("N")
            Drop(F, Name & ".txt", "x")
            Dim ID = CInt(Value("SELECT ID FROM FILES WHERE ID_Folder=@ID", Folder))

            ' Deleted from the tree: the folder moves under the bin, its file with it.
            Tool(F, "FoldersView1", "Odstranit")
            Assert.NotNull(Tree(F).GetNodeByKey("-3").Nodes.Cast(Of TreeNode).FirstOrDefault(Function(n) n.Name = CStr(Folder)))
            Assert.Equal(1, CInt(Value("SELECT Deleted FROM FILES WHERE ID=@ID", ID)))

            ' The bin lists the file; deleting it there removes the row.
            SelectFolder(F, -3)
            Assert.Contains(Name, Names(F))
            SelectItem(F, Name)
            Tool(F, "FilesView1", "Odstranit")
            Assert.DoesNotContain(Name, Names(F))
            Assert.Null(Value("SELECT ID FROM FILES WHERE ID=@ID", ID))
        End Using
    End Sub

    <Fact>
    Public Sub FolderMadeUnderTheUsersRootIsTheUsersAndListedThereAgain()
        Using F = Open()
            SelectFolder(F, -2)
            Tool(F, "FoldersView1", "Nová složka")
            Dim ID = CInt(Tree(F).SelectedNodes(0).Key)
            Folders.Add(ID)
            Assert.Equal(1, CInt(Value("SELECT ID_Uzivatel FROM FILES_Slozky WHERE ID=@ID AND ID_Parent=-2", ID)))
            ' Reloaded: the user's root lists the folders the user owns.
            Tool(F, "FoldersView1", "Aktualizovat")
            Assert.Equal("-2", Tree(F).GetNodeByKey(CStr(ID)).Parent.Key)
        End Using
    End Sub

    <Fact>
    Public Sub SubfolderWithADescriptionIsListedWithIt()
        Using F = Open()
            NewFolder(F)
            Tool(F, "FoldersView1", "Nová složka")
            Dim Child = CInt(Tree(F).SelectedNodes(0).Key)
            Value("UPDATE FILES_Slozky SET Popis='Smlouvy 2024' WHERE ID=@ID", Child)
            Dim Messages As New List(Of String)
            Using CloseBoxes(Messages)
                ' Opening the parent lists its subfolder with the description beside it.
                SelectFolder(F, CInt(Tree(F).GetNodeByKey(CStr(Child)).Parent.Key))
            End Using
            Assert.Empty(Messages)
            Dim Item = List(F).Items.Cast(Of UltraListViewItem).Single()
            Assert.Equal("Smlouvy 2024", Item.SubItems("Popis").Value)
        End Using
    End Sub

    <Fact>
    Public Sub FolderDraggedOntoAnotherMovesUnderIt()
        Using F = Open()
            Dim A = NewFolder(F)
            Dim B = Tree(F).GetNodeByKey(CStr(NewFolder(F)))
            SelectFolder(F, A)
            Dim At = Tree(F).PointToScreen(New Drawing.Point(B.Bounds.X + 2, B.Bounds.Y + B.Bounds.Height \ 2))
            Dim Data As New DataObject(Tree(F).SelectedNodes)
            GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tree(F), {New DragEventArgs(Data, 0, At.X, At.Y, DragDropEffects.Move, DragDropEffects.Move)})
            Assert.Same(B, Tree(F).GetNodeByKey(CStr(A)).Parent)
        End Using
    End Sub
End Class
