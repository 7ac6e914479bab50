' Shows the files and subfolders of one folder, or of the recent, trash and search lists, in an
' Infragistics list view. It reads the rows through ADO and turns each one into a tagged list
' item. Navigation code sets the current folder ID and calls the parameterless Nacist, which
' rebuilds the whole list. Nacist(ID) also appends to the back/forward history, while back,
' forward, refresh and search reload without touching it. Each item's Tag holds an ObjectInfo (ID
' and type) that the toolbar actions, selection handlers and rename handler read back, and
' SetTlacitka recomputes the toolbar after selection or history changes.
Imports Ixleza.Controls
Imports System.IO
Imports Core.IO
Imports Infragistics.Win
Public Class FilesView
    ''' <summary>
    ''' Raised with the new current folder ID after Nacist(ID) loads it, and with -4 after a search.
    ''' </summary>
    Public Event OpenFolder(ByVal ID As Integer)
    ''' <summary>
    ''' Raised with the item ID when a file or shortcut is opened by double click, Enter or the Open
    ''' tool; folders are navigated here instead.
    ''' </summary>
    Public Event OpenFile(ByVal ID As Integer)
    ''' <summary>
    ''' Otevreni soubroru ve vieweru
    ''' </summary>
    Public Event OpenFileView(ByVal ID As Integer)
    ''' <summary>
    ''' File-system operations used for export, insert, delete, encryption and decryption; every
    ''' such action here is followed by a reload of the list.
    ''' </summary>
    Private WithEvents FileSystem As New Core.IO.Files.File
    ''' <summary>
    ''' ID of the folder or list shown. Positive values are real folders; the inline comments mark
    ''' -2 as recent files, -3 as the trash and -4 as search results. Starting at -999 lets the
    ''' first Nacist(ID) call with any other value pass the "same folder" check.
    ''' </summary>
    Private iIDSlozka As Integer = -999
    ''' <summary>
    ''' Raised from the selection handler: (-1, File) for a multi-selection, (current folder,
    ''' Folder) for none, and the item's own ID and type for one.
    ''' </summary>
    Public Event SelectItem(ByVal ID As Integer, ByVal Typ As Core.IO.Files.Enums.ObjectTypes)
    ''' <summary>
    ''' Last search text. It is used by the -4 queries and by the fallback queries for IDs that
    ''' match no other branch.
    ''' </summary>
    Dim iHledanyText As String = ""
    ''' <summary>
    ''' Cache of file-type info keyed by lowercased extension, filled by ControlFileTypesCollection.
    ''' A VB Collection compares keys without case, so the unlowered lookup in Nacist finds the same
    ''' entry.
    ''' </summary>
    Dim FileTypes As New Collection
    ''' <summary>
    ''' Back/forward history of folder IDs. Each entry's key is its 1-based position as a string,
    ''' which FolderGoBack and FolderGoFwd use to look entries up.
    ''' </summary>
    Private OpenedFolders As New Collection
    ''' <summary>
    ''' 1-based position in OpenedFolders of the folder shown; 0 means no folder has been added to
    ''' the history yet.
    ''' </summary>
    Private CurrentOpendedFolder As Integer = 0

    ''' <summary>
    ''' Vytvoreni noveho objekutu
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Init()
    End Sub

    ''' <summary>
    ''' Adds the two sub-item columns that Nacist fills by the keys "Popis" and "Velikost"; the keys
    ''' must match those lookups exactly.
    ''' </summary>
    Private Sub Init()
        Me.LstFiles.SubItemColumns.Add("Popis")
        Me.LstFiles.SubItemColumns.Add("Velikost")

    End Sub
    ''' <summary>
    ''' Navigates to a folder and records it in the history. Calling it again with the current ID
    ''' does nothing, so no duplicate history entry and no second OpenFolder event. The order
    ''' matters: the list is loaded, then the history is appended (which also refreshes the
    ''' toolbar), then the host is told.
    ''' </summary>
    Public Shadows Sub Nacist(ByVal IDSlozka As Integer)

        If iIDSlozka = IDSlozka Then Exit Sub
        iIDSlozka = IDSlozka

        Nacist()
        AddOpenedFolder(IDSlozka)
        RaiseEvent OpenFolder(IDSlozka)
    End Sub
    ''' <summary>
    ''' Naciteni vysledku hledani
    ''' </summary>
    Public Sub Hledat(ByVal HledanyText As String)
        ' Puts the view into search mode. The check used by Nacist(ID) is skipped, so searching
        ' again while already on -4 still reloads; no history entry is added.
        iHledanyText = HledanyText
        iIDSlozka = -4
        Nacist()

        RaiseEvent OpenFolder(-4)
    End Sub
    ''' <summary>
    ''' Nacteni vyhledaneho textu
    ''' </summary>
    Private Shadows Sub Nacist()
        ' Rebuilds the list for iIDSlozka. It clears items and groups and adds one folder group
        ' and one file group. It then loads file rows, then folder rows, tagging each item with an
        ' ObjectInfo. Progress is reported through the main form, and the progress bar is reset
        ' even after an error.
        Dim rs As New ADODB.Recordset
        Try
            ' Tells the host that no file is selected before the items are replaced.
            RaiseEvent OpenFileView(-1)


            LstFiles.View = UltraWinListView.UltraListViewStyle.Tiles
            LstFiles.Items.Clear()
            LstFiles.Groups.Clear()
            ' Group keys embed the ID with "-" turned into "_", so -4 gives "SLOZKA__4" and
            ' "SOUBOR__4"; the item loops below rebuild the same keys to find their group.
            LstFiles.Groups.Add("SLOZKA_" & Replace(iIDSlozka, "-", "_"), "Obsah složky : " & Core.IO.Folders.UI.FolderName(iIDSlozka))
            LstFiles.Groups.Add("SOUBOR_" & Replace(iIDSlozka, "-", "_"), "Soubory ve složce : " & Core.IO.Folders.UI.FolderName(iIDSlozka))

            ' Chooses the file query by the kind of list. All branches keep only rows whose
            ' AttachDocType is null or -1, and every branch except the trash also drops deleted
            ' rows.
            If iIDSlozka > 0 Then
                rs.Open("SELECT ID, 1 as Typ ,Encrypted, F_Nazev as Nazev,F_Pripona as Popis,convert(nchar(15),F_Velikost) as Velikost  FROM FILES WHERE isnull(AttachDocType,-1)=-1 and isnull(Deleted,0)=0 AND ID_Folder=" & iIDSlozka & " ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            Else
                If iIDSlozka = -2 Then 'Sezsam nedávných sobrů
                    ' Recent list: rows whose ID_Folder is -2 and that belong to the logged-in
                    ' user.
                    rs.Open("SELECT ID, 1 as Typ ,Encrypted, F_Nazev as Nazev,F_Pripona as Popis,convert(nchar(15),F_Velikost) as Velikost  FROM FILES WHERE isnull(AttachDocType,-1)=-1 and isnull(Deleted,0)=0 AND ID_Folder=" & iIDSlozka & " AND ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

                Else
                    If iIDSlozka = -4 Then 'Seznam hledani
                        ' Search: a substring match on the file name, with single quotes doubled
                        ' so the text stays inside the SQL literal, e.g. O'Neil becomes O''Neil.
                        rs.Open("SELECT ID, 1 as Typ ,Encrypted, F_Nazev as Nazev,F_Pripona as Popis,convert(nchar(15),F_Velikost) as Velikost  FROM FILES WHERE isnull(AttachDocType,-1)=-1 and isnull(Deleted,0)=0 AND F_Nazev like '%" & Replace(iHledanyText, "'", "''") & "%' ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                    Else
                        If iIDSlozka = -3 Then 'Sezsam Koše
                            ' Trash: every deleted file regardless of folder or owner.
                            rs.Open("SELECT ID, 1 as Typ ,Encrypted, F_Nazev as Nazev,F_Pripona as Popis,convert(nchar(15),F_Velikost) as Velikost  FROM FILES WHERE isnull(AttachDocType,-1)=-1 and isnull(Deleted,0)=1 ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                        Else
                            ' Any other non-positive ID (for example 0 or -1) falls back to the
                            ' same name search as -4, using whatever text was last searched.
                            rs.Open("SELECT ID, 1 as Typ ,Encrypted, F_Nazev as Nazev,F_Pripona as Popis,convert(nchar(15),F_Velikost) as Velikost  FROM FILES WHERE isnull(AttachDocType,-1)=-1 and isnull(Deleted,0)=0 AND F_Nazev like '%" & Replace(iHledanyText, "'", "''") & "%' ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

                        End If
                    End If
                End If
            End If
            While Not rs.EOF
                ' The keyset cursor supplies RecordCount and AbsolutePosition, which drive the
                ' progress bar per row.
                Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress(rs.RecordCount, rs.AbsolutePosition, "Načítá se obsah složky...")
                Dim Lv As New UltraWinListView.UltraListViewItem
                ' Rows of list -1 are walked but never added to the list.
                If iIDSlozka <> -1 Then
                    ' Caches the type info and icon for this extension first, because the
                    ' description and image lookups just below depend on that entry.
                    ControlFileTypesCollection(Trim(rs.Fields("Popis").Value & ""))

                    ' Item key is the row ID and text is the trimmed name; null columns become ""
                    ' through the & "" concatenation.
                    Lv = LstFiles.Items.Add(rs.Fields("ID").Value, Trim(rs.Fields("Nazev").Value & ""))
                    Lv.Group = LstFiles.Groups("SOUBOR_" & Replace(iIDSlozka, "-", "_"))


                    If Trim(rs.Fields("Popis").Value & "") <> "" Then
                        ' Description comes from the cached type info for the extension, e.g. a
                        ' row with Popis "pdf" shows the Popis of the cached pdf type.
                        Lv.SubItems("Popis").Value = CType(FileTypes.Item(Trim(rs.Fields("Popis").Value & "")), Core.IO.Files.FileTypeInfo.FileType).Popis

                    Else
                        ' With an empty extension the text is just "Soubor " followed by the empty
                        ' value.
                        Lv.SubItems("Popis").Value = "Soubor " & rs.Fields("Popis").Value
                    End If
                    Lv.SubItems("Popis").Appearance.ForeColor = Color.Gray
                    ' The icon is picked by the extension key under which
                    ' ControlFileTypesCollection stored it.
                    Lv.Appearance.Image = ImageList1.Images(Trim(rs.Fields("Popis").Value & ""))


                    ' The size was converted to text in the query; Val reads the leading number
                    ' back before it is formatted for display.
                    Lv.SubItems("Velikost").Value = Core.IO.Files.UI.FileSizeToString(Val(rs.Fields("Velikost").Value & ""))
                    Lv.SubItems("Velikost").Appearance.ForeColor = Color.Gray
                    ' Encrypted files get a key icon on the size column; that column, not the
                    ' description, carries the marker.
                    If Val(rs.Fields("Encrypted").Value & "") = 1 Then
                        Lv.SubItems("Velikost").Appearance.Image = My.Resources.Keys_16

                    End If
                    ' The tag lets later handlers tell files from folders and get the ID without
                    ' another query.
                    Dim Info As Core.IO.Files.Structures.ObjectInfo
                    Info.ID = Val(rs.Fields("ID").Value & "")
                    Info.Typ = Core.IO.Files.Enums.ObjectTypes.File
                    Lv.Tag = Info

                End If
                rs.MoveNext()
            End While
            rs.Close()

            'Nacteni slozek
            If iIDSlozka > 0 Then
                ' Chooses the folder query the same way as for files: children of a real folder,
                ' the user's folders for -2, a name search for -4, deleted folders for -3, and
                ' children of the ID otherwise. These rows carry the fixed text "Složka souborů"
                ' as Velikost, which the loop below does not display.
                rs.Open("SELECT ID, 2 as Typ , Nazev as Nazev, Popis as Popis, 'Složka souborů' as Velikost  FROM FILES_Slozky WHERE ID_Parent=" & iIDSlozka, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
            Else
                If iIDSlozka = -2 Then 'Seznam nedavne soubory
                    rs.Open("SELECT ID, 2 as Typ , Nazev as Nazev, Popis as Popis, 'Složka souborů' as Velikost  FROM FILES_Slozky WHERE ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                Else
                    If iIDSlozka = -4 Then 'Seznam hledani
                        rs.Open("SELECT ID, 2 as Typ , Nazev as Nazev, Popis as Popis, 'Složka souborů' as Velikost  FROM FILES_Slozky WHERE Nazev like '%" & Replace(iHledanyText, "'", "''") & "%'", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                    Else
                        If iIDSlozka = -3 Then 'Seznam kos
                            rs.Open("SELECT ID, 2 as Typ , Nazev as Nazev, Popis as Popis, 'Složka souborů' as Velikost  FROM FILES_Slozky WHERE Deleted=1 ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                        Else
                            rs.Open("SELECT ID, 2 as Typ , Nazev as Nazev, Popis as Popis, 'Složka souborů' as Velikost  FROM FILES_Slozky WHERE ID_Parent=" & iIDSlozka, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
                        End If
                    End If
                End If

            End If
            While Not rs.EOF

                Dim Lv As New UltraWinListView.UltraListViewItem
                ' Folder items go into the SLOZKA group and always use the first image of
                ' ImageList1.
                Lv = LstFiles.Items.Add(rs.Fields("ID").Value, Trim(rs.Fields("Nazev").Value & ""))
                Lv.Group = LstFiles.Groups("SLOZKA_" & Replace(iIDSlozka, "-", "_"))
                If Trim(rs.Fields("Popis").Value & "") <> "" Then
                    Lv.SubItems("Popis").Value = Trim(rs.Fields("Popis").Value & "")
                Else
                    Lv.SubItems("Popis").Value = "Soubor " & rs.Fields("Popis").Value
                End If
                Lv.SubItems("Popis").Appearance.ForeColor = Color.Gray
                Lv.Appearance.Image = ImageList1.Images(0)

                Dim Info As Core.IO.Files.Structures.ObjectInfo
                ' Tagged as Folder so Open, Delete, Properties and rename treat the item as a
                ' folder.
                Info.ID = (Val(rs.Fields("ID").Value & ""))
                Info.Typ = Core.IO.Files.Enums.ObjectTypes.Folder
                Lv.Tag = Info

                rs.MoveNext()
            End While
            rs.Close()
            rs = Nothing

        Catch ex As Exception
            ' Any failure while loading shows the error text. The cursor is closed only if it is
            ' still open, so the next rs.Open is not blocked.
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            If rs IsNot Nothing AndAlso (rs.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then rs.Close()
        End Try
        ' Called with no arguments after loading, to clear the progress shown during the loops.
        Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()

    End Sub
    ''' <summary>
    ''' Caches the file-type info for an extension once, keyed by its lowercase form, and adds its
    ''' 32×32 icon to ImageList1 under the same key. Empty extensions are ignored, and any exception
    ''' here is swallowed.
    ''' </summary>
    Private Sub ControlFileTypesCollection(ByVal Pripona As String)
        Try
            If Len(Pripona) > 0 Then
                If FileTypes.Contains(LCase(Pripona)) = False Then
                    FileTypes.Add(Core.IO.Files.FileTypeInfo.GetFileTypeInfo(Pripona), LCase(Pripona))

                    ImageList1.Images.Add(LCase(Pripona), CType(FileTypes.Item(LCase(Pripona)), Core.IO.Files.FileTypeInfo.FileType).Ikona_32_32)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnHledat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnHledat.Click
        ' Uses the text as typed; the button is enabled only while the box has text.
        Hledat(Me.TxtHledanytext.Text)
    End Sub

    Private Sub TxtHledanytext_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtHledanytext.KeyPress
        ' Enter runs the search; with an empty box it shows localized message 119 and returns
        ' focus to the box.
        If Asc(e.KeyChar) = Keys.Enter Then
            If Len(TxtHledanytext.Text) > 0 Then

                Hledat(Me.TxtHledanytext.Text)
            Else
                MsgboxTranslated(Translator.LocalizedString(119), MsgBoxStyle.Information, Nothing, "")
                TxtHledanytext.Focus()

            End If
        End If

    End Sub

    Private Sub TxtHledanytext_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHledanytext.ValueChanged
        ' Keeps the search button usable only while there is text to search for.
        If Len(TxtHledanytext.Text) > 0 Then
            BtnHledat.Enabled = True

        Else
            BtnHledat.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Enables toolbar tools by selection size. With nothing selected only the create/import tools
    ''' are on. With one item every item tool is on. With several, rename and open are off.
    ''' Encryption and properties stay off whenever a folder or shortcut is selected. Back/forward
    ''' follow the position in the history.
    ''' </summary>
    Private Sub SetTlacitka()

        If Me.LstFiles.SelectedItems.Count = 0 Then

            Me.UltraToolbarsManager1.Tools("Import").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Soubor").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Zástupce").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Složka").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("mnCrypting").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Decrypt").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Encrypt").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Vyjmout").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Kopírovat").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Otevřít").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
        Else

            If Me.LstFiles.SelectedItems.Count = 1 Then

                Me.UltraToolbarsManager1.Tools("Import").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Soubor").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Zástupce").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Složka").SharedProps.Enabled = True
                ' The crypto and properties tools need a selection made only of files, as seen
                ' through the item tags.
                If SelectionContainFolder() = False And SelectionContainShortcuts() = False Then
                    Me.UltraToolbarsManager1.Tools("mnCrypting").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("Decrypt").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("Encrypt").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = True
                Else
                    Me.UltraToolbarsManager1.Tools("mnCrypting").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("Decrypt").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("Encrypt").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = False
                End If
                Me.UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Vyjmout").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Kopírovat").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Otevřít").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("Import").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Soubor").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Zástupce").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Složka").SharedProps.Enabled = True
                If SelectionContainFolder() = False And SelectionContainShortcuts() = False Then
                    Me.UltraToolbarsManager1.Tools("mnCrypting").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("Decrypt").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("Encrypt").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = True
                Else
                    Me.UltraToolbarsManager1.Tools("mnCrypting").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("Decrypt").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("Encrypt").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("Vlastnosti").SharedProps.Enabled = False
                End If
                Me.UltraToolbarsManager1.Tools("Přejmenovat").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Vyjmout").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Vložit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Kopírovat").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Otevřít").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = True
            End If
        End If

        ' With fewer than two history entries there is nowhere to move. Otherwise position 3 of 3
        ' allows only back, position 1 allows only forward, and a middle position allows both.
        If OpenedFolders.Count < 2 Then
            Me.UltraToolbarsManager1.Tools("GoForward").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("GoBack").SharedProps.Enabled = False
        Else
            If CurrentOpendedFolder = OpenedFolders.Count Then
                Me.UltraToolbarsManager1.Tools("GoForward").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("GoBack").SharedProps.Enabled = True

            Else
                If CurrentOpendedFolder = 1 Then
                    Me.UltraToolbarsManager1.Tools("GoForward").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("GoBack").SharedProps.Enabled = False
                Else
                    If CurrentOpendedFolder > 1 And CurrentOpendedFolder < OpenedFolders.Count Then
                        Me.UltraToolbarsManager1.Tools("GoForward").SharedProps.Enabled = True
                        Me.UltraToolbarsManager1.Tools("GoBack").SharedProps.Enabled = True
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each of these three checks reports whether any selected item's tag has the given type; they
    ''' stop at the first match.
    ''' </summary>
    Private Function SelectionContainFiles() As Boolean
        For Each Lv As UltraWinListView.UltraListViewItem In Me.LstFiles.SelectedItems
            Dim Info As Core.IO.Files.Structures.ObjectInfo = Lv.Tag
            If Info.Typ = Core.IO.Files.Enums.ObjectTypes.File Then
                Return True
            End If
        Next
        Return False
    End Function
    Private Function SelectionContainFolder() As Boolean
        For Each Lv As UltraWinListView.UltraListViewItem In Me.LstFiles.SelectedItems
            Dim Info As Core.IO.Files.Structures.ObjectInfo = Lv.Tag
            If Info.Typ = Core.IO.Files.Enums.ObjectTypes.Folder Then
                Return True
            End If
        Next
        Return False
    End Function
    Private Function SelectionContainShortcuts() As Boolean
        For Each Lv As UltraWinListView.UltraListViewItem In Me.LstFiles.SelectedItems
            Dim Info As Core.IO.Files.Structures.ObjectInfo = Lv.Tag
            If Info.Typ = Core.IO.Files.Enums.ObjectTypes.Shortcut Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Three separate Select blocks handle view and panel tools, history and parent navigation, and
    ''' item actions in turn. A key matches at most one case across them.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "Seznam"
                LstFiles.View = UltraWinListView.UltraListViewStyle.List
            Case "Ikony"
                LstFiles.View = UltraWinListView.UltraListViewStyle.Tiles
            Case "Podrobnosti"
                LstFiles.View = UltraWinListView.UltraListViewStyle.Details
            Case "Vedlesebe"
                LstFiles.View = UltraWinListView.UltraListViewStyle.Icons
            Case "Hledání"
                ' Toggles the search panel.
                If Me.PnFind.Visible = True Then
                    Me.PnFind.Visible = False
                Else
                    Me.PnFind.Visible = True
                End If
        End Select
        Select Case e.Tool.Key
            Case "GoBack"
                FolderGoBack()
            Case "GoForward"
                FolderGoFwd()
            Case "Nahoru"
                ' Going up uses Nacist(ID), so the parent is added to the history like any other
                ' opened folder.
                Nacist(Core.IO.Folders.UI.FolderParentID(iIDSlozka))

        End Select


        Select Case e.Tool.Key
            Case "Soubor"
            Case "Složka"
            Case "Zástupce"
            Case "Odstranit"
                Delete()
            Case "Otevřít"
                Open()
            Case "ExportovatToDisc"
                ExportToDisc()
            Case "Náhled"
                OpenView()
            Case "Kopírovat"
                StartCopy()
            Case "Vložit"
                StartPaste()
            Case "Vyjmout"
                StartCut()
            Case "Přejmenovat"
                Rename()

            Case "Vlastnosti"
                Properties()
            Case "Import"
                Import()
            Case "FromScan"
                ImportFromScanner()
            Case "Encrypt"
                Encrypt()
            Case "Decrypt"
                Decrypt()

            Case "Aktualizovat"
                ' Refresh reloads the current list without touching the history.
                Nacist()
            Case Else

        End Select

    End Sub

    Private Sub LstFiles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstFiles.DoubleClick
        Open()

    End Sub
    ''' <summary>
    ''' Acts only on the first selected item: a folder is navigated to with a history entry, and a
    ''' file or shortcut is handed to the host through OpenFile.
    ''' </summary>
    Private Sub Open()

        If Me.LstFiles.SelectedItems.Count > 0 Then
            Dim Info As Core.IO.Files.Structures.ObjectInfo = LstFiles.SelectedItems(0).Tag

            If Info.Typ = Core.IO.Files.Enums.ObjectTypes.Folder Then
                Nacist(Info.ID)
            Else
                If Info.Typ = Core.IO.Files.Enums.ObjectTypes.File Or Info.Typ = Core.IO.Files.Enums.ObjectTypes.Shortcut Then
                    RaiseEvent OpenFile(Info.ID)
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Same first-item rule as Open, but only files and shortcuts raise OpenFileView; folders are
    ''' ignored.
    ''' </summary>
    Private Sub OpenView()
        Dim Info As Core.IO.Files.Structures.ObjectInfo

        If Me.LstFiles.SelectedItems.Count > 0 Then
            Info = Me.LstFiles.SelectedItems(0).Tag
            If Info.Typ = Core.IO.Files.Enums.ObjectTypes.File Or Info.Typ = Core.IO.Files.Enums.ObjectTypes.Shortcut Then
                RaiseEvent OpenFileView(Info.ID)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the first selected item to disk under its stored name. For an encrypted file the user
    ''' must supply a decryption key first; an empty key cancels without exporting. The list is
    ''' reloaded after a successful save.
    ''' </summary>
    Public Sub ExportToDisc()
        If Me.LstFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim Info As Core.IO.Files.Structures.ObjectInfo = LstFiles.SelectedItems(0).Tag
        Dim File As New Core.IO.Files.File.sFileInfo(Info.ID)


        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.FileName = File.F_Nazev
        ' The filter's display text and pattern are both the stored extension value.
        SaveFileDialog1.Filter = File.F_Pripona & "|" & File.F_Pripona
        SaveFileDialog1.FilterIndex = 0

        SaveFileDialog1.AddExtension = True
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If File.Encrypted = True Then
                Dim DecryptKey As String = Core.IO.Files.File.GetDecryptKey()
                If DecryptKey = "" Then Exit Sub
                Me.FileSystem.Export(Info.ID, SaveFileDialog1.FileName, DecryptKey)

            Else
                Me.FileSystem.Export(Info.ID, SaveFileDialog1.FileName, "")

            End If
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' Starts in-place editing only for a single selection; the new name is written by
    ''' LstFiles_ItemExitingEditMode.
    ''' </summary>
    Private Sub Rename()
        If Me.LstFiles.SelectedItems.Count <> 1 Then Exit Sub
        Me.LstFiles.SelectedItems(0).BeginEdit()
    End Sub
    Private Sub AddFile()

    End Sub
    Private Sub AddShortcut()

    End Sub
    ''' <summary>
    ''' Inserts each chosen file into the current folder, then reloads once after all of them.
    ''' </summary>
    Private Sub Import()

        Dim fdlg As New OpenFileDialog
        fdlg.Multiselect = True
        If fdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            For x As Integer = 0 To fdlg.FileNames.Length - 1
                Me.FileSystem.Insert(fdlg.FileNames(x), iIDSlozka, False)
            Next
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' DragEnter accepts only FileDrop data, so the data here is the array of dropped paths. If an
    ''' insert throws, the remaining files are skipped, the reload does not run and a message is
    ''' shown; files inserted before the failure stay.
    ''' </summary>
    Private Sub Grd_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LstFiles.DragDrop
        Dim FileList() As String
        Dim i As Integer
        FileList = e.Data.GetData(DataFormats.FileDrop)
        Try
            For i = 0 To FileList.Length - 1
                Me.FileSystem.Insert(FileList(i), iIDSlozka, False)
            Next
            Nacist()
        Catch ex As Exception
            MsgboxTranslated("Invalid File", MsgBoxStyle.Exclamation, "Error", "")
        End Try
    End Sub

    ''' <summary>
    ''' Copy is the only effect offered, and only for files dragged from the shell.
    ''' </summary>
    Private Sub Grd_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles LstFiles.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub ImportFromScanner()
        ' Scanning needs a real folder (positive ID) to store into; for the special lists
        ' localized message 120 is shown.
        If Me.iIDSlozka > 0 Then
            Dim Scann As New GetScan(Me.iIDSlozka)
            If Scann.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()

            End If
        Else
            MsgboxTranslated(Translator.LocalizedString(120), MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub
    ''' <summary>
    ''' Deletes only selected files and shortcuts; selected folders are skipped. The list is
    ''' reloaded once at the end.
    ''' </summary>
    Private Sub Delete()
        For Each Lv As UltraWinListView.UltraListViewItem In Me.LstFiles.SelectedItems
            Dim Info As Core.IO.Files.Structures.ObjectInfo = Lv.Tag

            If Info.Typ = Core.IO.Files.Enums.ObjectTypes.File _
            Or Info.Typ = Core.IO.Files.Enums.ObjectTypes.Shortcut Then

                Me.FileSystem.Delete(Info.ID)
            End If

        Next
        Nacist()

    End Sub
    ''' <summary>
    ''' Opens a property dialog for each selected file; folders and shortcuts are skipped.
    ''' </summary>
    Private Sub Properties()
        For Each Lv As UltraWinListView.UltraListViewItem In Me.LstFiles.SelectedItems
            Dim Info As Core.IO.Files.Structures.ObjectInfo = Lv.Tag

            If Info.Typ = Core.IO.Files.Enums.ObjectTypes.File Then
                Core.IO.Files.UI.ShowFileProperty(Info.ID, False)


            End If

        Next
    End Sub
    Private Sub StartCopy()

    End Sub
    Private Sub StartCut()

    End Sub
    Private Sub StartPaste()

    End Sub
    ''' <summary>
    ''' Works on the first selected item, which SetTlacitka guarantees exists by disabling the tool
    ''' otherwise. The key is requested before the encrypted check, so an already encrypted file
    ''' shows message 121 only after the prompt. An empty key cancels.
    ''' </summary>
    Private Sub Encrypt()

        Dim Info As Core.IO.Files.Structures.ObjectInfo = Me.LstFiles.SelectedItems(0).Tag
        Dim EncryptInfo As Core.IO.Files.File.stCryptoKey = Core.IO.Files.File.GetEncryptKey()
        Dim File As New Core.IO.Files.File.sFileInfo(Info.ID)
        If File.Encrypted = True Then
            MsgboxTranslated(Translator.LocalizedString(121), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If EncryptInfo.Key <> "" Then
            Me.FileSystem.EncryptFile(Info.ID, EncryptInfo.Key, EncryptInfo.Algorithm)
            Nacist()

        End If

    End Sub
    ''' <summary>
    ''' Mirrors Encrypt: asks for the key, shows message 122 for a file that is not encrypted, and
    ''' decrypts and reloads only with a non-empty key.
    ''' </summary>
    Private Sub Decrypt()
        Dim Info As Core.IO.Files.Structures.ObjectInfo = Me.LstFiles.SelectedItems(0).Tag
        Dim DecryptKey As String = Core.IO.Files.File.GetDecryptKey()
        Dim File As New Core.IO.Files.File.sFileInfo(Info.ID)
        If File.Encrypted = False Then
            MsgboxTranslated(Translator.LocalizedString(122), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If DecryptKey <> "" Then
            Me.FileSystem.DecryptFile(Info.ID, DecryptKey)
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' Pridani otevrene slozky do kolekce
    ''' </summary>
    Private Sub AddOpenedFolder(ByVal ID As Integer)

        ' Appends the ID under the key of its new position, e.g. the third entry gets key "3", and
        ' moves the current position to the end. Entries after the current position are kept and
        ' the new one goes after them.
        OpenedFolders.Add(ID, OpenedFolders.Count + 1)
        CurrentOpendedFolder = OpenedFolders.Count
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Steps one entry back and reloads that folder through the parameterless Nacist, so no history
    ''' entry is added and no OpenFolder event is raised. The toolbar is then updated for the new
    ''' position.
    ''' </summary>
    Private Sub FolderGoBack()
        If CurrentOpendedFolder = 0 Then Exit Sub
        If CurrentOpendedFolder = 0 Then
            MsgboxTranslated("Can't go back", MsgBoxStyle.OkOnly, Nothing, "")
        Else
            CurrentOpendedFolder = CurrentOpendedFolder - 1
            ' History keys were stored as position strings, so the lookup must be by CStr of the
            ' position, not by index.
            iIDSlozka = OpenedFolders(CStr(CurrentOpendedFolder))
            Nacist()
        End If
        Me.SetTlacitka()
    End Sub
    ''' <summary>
    ''' Steps one entry forward the same way as FolderGoBack; at the last entry it only shows a
    ''' message.
    ''' </summary>
    Private Sub FolderGoFwd()
        If CurrentOpendedFolder = 0 Then Exit Sub
        If CurrentOpendedFolder = OpenedFolders.Count Then
            MsgboxTranslated("Can't go forward", MsgBoxStyle.OkOnly, Nothing, "")

        Else
            CurrentOpendedFolder = CurrentOpendedFolder + 1
            iIDSlozka = OpenedFolders(CStr(CurrentOpendedFolder))
            Nacist()
        End If
        Me.SetTlacitka()
    End Sub


    ''' <summary>
    ''' Writes the edited name to the database when in-place editing ends. Cancelled edits and empty
    ''' names are ignored, and the item tag decides between the folder table and the file table.
    ''' Quotes in the name are doubled for the SQL literal.
    ''' </summary>
    Private Sub LstFiles_ItemExitingEditMode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemExitingEditModeEventArgs) Handles LstFiles.ItemExitingEditMode
        If e.Cancel = True Or e.Item.Text = "" Then Exit Sub

        Dim rs As New ADODB.Recordset
        If CType(e.Item.Tag, Core.IO.Files.Structures.ObjectInfo).Typ = Core.IO.Files.Enums.ObjectTypes.Folder Then
            rs.Open("UPDATE FILES_Slozky SET Nazev='" & Replace(e.Item.Text, "'", "''") & "' WHERE ID=" & CType(e.Item.Tag, Core.IO.Files.Structures.ObjectInfo).ID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            rs.Open("UPDATE FILES SET F_Nazev='" & Replace(e.Item.Text, "'", "''") & "' WHERE ID=" & CType(e.Item.Tag, Core.IO.Files.Structures.ObjectInfo).ID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the host and toolbar in step with the selection. Several items clear the viewer and
    ''' report (-1, File); none reports the current folder; one item reports its own ID and type,
    ''' and the viewer opens only for a file.
    ''' </summary>
    Private Sub LstFiles_ItemSelectionChanged1(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles LstFiles.ItemSelectionChanged
        Dim Info As Core.IO.Files.Structures.ObjectInfo

        If Me.LstFiles.SelectedItems.Count > 1 Then
            RaiseEvent OpenFileView(-1)
            RaiseEvent SelectItem(-1, Core.IO.Files.Enums.ObjectTypes.File)
            SetTlacitka()
            Exit Sub
        Else
            If Me.LstFiles.SelectedItems.Count = 0 Then
                RaiseEvent OpenFileView(-1)
                RaiseEvent SelectItem(Me.iIDSlozka, Core.IO.Files.Enums.ObjectTypes.Folder)
                SetTlacitka()
                Exit Sub
            End If
        End If
        Info = Me.LstFiles.SelectedItems(0).Tag
        If Info.Typ = Core.IO.Files.Enums.ObjectTypes.File Then RaiseEvent OpenFileView(Info.ID)
        RaiseEvent SelectItem(Info.ID, Info.Typ)
        SetTlacitka()
    End Sub

    Private Sub LstFiles_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LstFiles.KeyPress
        ' Enter opens the first selected item: folders are navigated to directly, other items go
        ' through Open.
        If Asc(e.KeyChar) = Keys.Enter Then
            If Me.LstFiles.SelectedItems.Count > 0 Then
                Dim Info As Core.IO.Files.Structures.ObjectInfo = LstFiles.SelectedItems(0).Tag
                If Info.Typ = Core.IO.Files.Enums.ObjectTypes.Folder Then
                    Nacist(Info.ID)
                Else
                    Open()
                End If
            End If

        Else
            ' Backspace moves to the parent of the current folder and records it in the history.
            If Asc(e.KeyChar) = Keys.Back Then
                Nacist(Core.IO.Folders.UI.FolderParentID(Me.iIDSlozka))
            End If

        End If
    End Sub




    Private Sub FilesView_OpenFile(ByVal ID As Integer) Handles Me.OpenFile

    End Sub
End Class
