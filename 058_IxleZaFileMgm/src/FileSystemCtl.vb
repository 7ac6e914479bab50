' A user control that ties a folder tree, a file list and a preview pane together by passing their
' events between them. Choosing a folder in the tree reloads the list and previews the folder,
' selecting an item previews it, and opening a folder from the list or preview moves the tree
' selection. Opening a file checks whether it is encrypted and runs it through one shared
' file-system object, whose read events drive the main form's progress display. It also imports a
' disk folder tree recursively and routes toolbar keys and the search box to the child views.
Imports Infragistics.Win.UltraWinDock

Public Class FileSystemCtl
    Public Property ViewFolderTree As Boolean
        Get
            Return FoldersView1.Visible
        End Get
        Set(value As Boolean)
            FoldersView1.Visible = value
        End Set
    End Property
    Public Property ViewPreviewPane As Boolean
        Get
            Return PreviewPane1.Visible
        End Get
        Set(value As Boolean)
            PreviewPane1.Visible = value
        End Set
    End Property

    Private WithEvents FileSystem As New Core.IO.Files.File

    ''' <summary>
    ''' Reloads the folder tree before selecting, so the selection is applied to fresh contents; -1
    ''' means no folder is selected here.
    ''' </summary>
    Public Sub Nacist(InitialFolder As Integer)
        FoldersView1.Nacist()
        If InitialFolder <> -1 Then FoldersView1.SelectedFolder = InitialFolder
    End Sub

    ''' <summary>
    ''' Only encrypted files get a key from GetDecryptKey; all others run with an empty key. The
    ''' preview pane's handler repeats this same logic.
    ''' </summary>
    Private Sub FilesView1_OpenFile(ID As Integer) Handles FilesView1.OpenFile
        Dim fi As New Core.IO.Files.File.sFileInfo(ID)
        If Not fi.Encrypted Then
            FileSystem.Run(ID, "")
        Else
            FileSystem.Run(ID, Core.IO.Files.File.GetDecryptKey())
        End If
    End Sub

    Private Sub FilesView1_SelectItem(ID As Integer, ByVal Typ As Core.IO.Files.Enums.ObjectTypes) Handles FilesView1.SelectItem
        PreviewPane1.Nacist(ID, Typ)
    End Sub

    Private Sub PreviewPane1_OpenFile(ID As Integer) Handles PreviewPane1.OpenFile
        Dim fi As New Core.IO.Files.File.sFileInfo(ID)
        If Not fi.Encrypted Then
            FileSystem.Run(ID, "")
        Else
            FileSystem.Run(ID, Core.IO.Files.File.GetDecryptKey())
        End If
    End Sub

    ''' <summary>
    ''' Unlike the list's OpenFolder handler, this one also reloads the file list explicitly after
    ''' moving the tree selection.
    ''' </summary>
    Private Sub PreviewPane1_OpenFolder(ID As Integer) Handles PreviewPane1.OpenFolder
        FoldersView1.SelectedFolder = ID
        FilesView1.Nacist(ID)
    End Sub

    Private Sub FilesView1_OpenFolder(ID As Integer) Handles FilesView1.OpenFolder
        FoldersView1.SelectedFolder = ID
    End Sub

    ''' <summary>
    ''' The preview is told the item is a FOLDER, because the ID comes from the tree rather than
    ''' from a selected list item.
    ''' </summary>
    Private Sub FoldersView1_FolderSelect(ID As Integer) Handles FoldersView1.FolderSelect
        FilesView1.Nacist(ID)
        PreviewPane1.Nacist(ID, Core.IO.Files.Enums.ObjectTypes.FOLDER)
    End Sub

    ''' <summary>
    ''' Parent -1 makes the imported folder a new top-level folder. For example, importing a disk
    ''' folder A that holds x.txt and a subfolder B with y.txt creates A with x.txt, then B under A
    ''' with y.txt.
    ''' </summary>
    Private Sub ImportFolderStructure(FolderPath As String)
        Dim FoldrInfo As New System.IO.DirectoryInfo(FolderPath)
        Dim NewFolderID As Integer = Core.IO.Folders.Folder.AddNew(FoldrInfo.Name, -1)
        ImportFiles(FoldrInfo.FullName, NewFolderID)
        ImportSubfolders(FoldrInfo.FullName, NewFolderID)
    End Sub

    ''' <summary>
    ''' Depth-first: each subdirectory is stored under FolderID before its contents are imported, so
    ''' its new ID exists when its children are added. Exceptions from GetDirectories are not caught
    ''' here.
    ''' </summary>
    Private Sub ImportSubfolders(Folder As String, FolderID As Integer)
        Dim FoldrInfo As New System.IO.DirectoryInfo(Folder)
        Dim SubfolderDirs As System.IO.DirectoryInfo() = FoldrInfo.GetDirectories()
        For i As Integer = 0 To SubfolderDirs.Length - 1
            Dim SFInfo As New System.IO.DirectoryInfo(SubfolderDirs(i).FullName)
            Dim New_FolderID As Integer = Core.IO.Folders.Folder.AddNew(SFInfo.Name, FolderID)
            ImportFiles(SFInfo.FullName, New_FolderID)
            ImportSubfolders(SFInfo.FullName, New_FolderID)
        Next
    End Sub

    Private Sub ImportFiles(Folder As String, FolderID As Integer)
        Dim FoldrInfo As New System.IO.DirectoryInfo(Folder)
        Dim FoldrFiles As System.IO.FileInfo() = FoldrInfo.GetFiles()
        For i As Integer = 0 To FoldrFiles.Length - 1
            ' Only the files directly in this folder are inserted; subdirectories are handled by
            ' ImportSubfolders.
            FileSystem.Insert(FoldrFiles(i).FullName, FolderID, False)
        Next
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        ' Keys must match the toolbar's tool keys exactly, and every handled action goes to the
        ' folder tree.
        Select Case e.Tool.Key
            Case "Nová"
                FoldersView1.AddFolder()
            Case "Vložit"
                FoldersView1.PasteFolder()
            Case "Kopírovat"
            Case "Vyjmout"
            Case "Přejmenovat"
                FoldersView1.RenameFolder()
            Case "Odstranit"
                FoldersView1.DeleteFolder()
            Case "Aktualizovat"
                FoldersView1.Nacist()
            Case "Vlastnosti"
                FoldersView1.ShowProperties()
            Case "ImportvoatSložku"
                FoldersView1.ImportFolder()
        End Select
    End Sub

    ''' <summary>
    ''' When the read ends, the task indicator is hidden and RaiseProgress is called with no
    ''' arguments.
    ''' </summary>
    Private Sub FileSystem_FileReadEnd() Handles FileSystem.FileReadEnd
        Core.NETCore.UserInterface.UI.TaskHide()
        Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
    End Sub

    Private Sub FileSystem_FileReadProgress(Max As Long, Val As Long) Handles FileSystem.FileReadProgress
        ' Max and Val are scaled down together so both fit in an Integer for CInt.
        Dim Scale As Long = Max \ Integer.MaxValue + 1
        Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress(CInt(Max \ Scale), CInt(Val \ Scale), "Čtení souboru")
    End Sub

    Private Sub FileSystem_FileReadStart() Handles FileSystem.FileReadStart

    End Sub
    Private Sub FilesView1_OpenFileView(ID As Integer)

    End Sub

    Private Sub BtnHledat_Click(sender As Object, e As EventArgs) Handles BtnHledat.Click
        FilesView1.Hledat(TxtHledanytext.Text)
    End Sub

    Private Sub TxtHledanytext_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtHledanytext.KeyPress
        ' Enter (13) starts a search. If the text is empty, a localized message is shown and focus
        ' returns to the box.
        If Asc(e.KeyChar) = 13 Then
            If Len(TxtHledanytext.Text) > 0 Then
                FilesView1.Hledat(TxtHledanytext.Text)
            Else
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(123), MsgBoxStyle.Information, Nothing, "")
                TxtHledanytext.Focus()
            End If
        End If
    End Sub

    Private Sub TxtHledanytext_ValueChanged(sender As Object, e As EventArgs) Handles TxtHledanytext.ValueChanged
        ' The search button is enabled only while there is text, which matches the empty-text
        ' check on Enter.
        If Len(TxtHledanytext.Text) > 0 Then
            BtnHledat.Enabled = True
        Else
            BtnHledat.Enabled = False
        End If
    End Sub
End Class
