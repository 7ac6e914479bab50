Namespace IO.Folders
''' <summary>
''' Slozky manazeru souboru (FILES_Slozky): zalozeni, odstraneni do kose a obnova, vysypani kose,
''' import struktury slozek z disku a pocty podslozek a souboru. Odstranena slozka ma Deleted=1.
''' </summary>
Public Class Folder

    ''' <summary>Zalozi slozku Nazev pod slozkou IDParent; vraci jeji ID.</summary>
    Public Shared Function AddNew(ByVal Nazev As String, ByVal IDParent As Integer) As Integer
        Dim ID As Integer = Core.NETCore.Database.NewID("FILES_Slozky")
        Execute("UPDATE FILES_Slozky SET Nazev=@Nazev, ID_Parent=@Parent, Deleted=0 WHERE ID=@ID", ID, "@Nazev", Nazev, "@Parent", IDParent)
        Return ID
    End Function

    ''' <summary>
    ''' Presune slozku do kose (Deleted=1); s Permanent=True ji odstrani uplne. S Subfolders=True
    ''' totez i pro jeji podslozky; soubory slozek jdou do kose (Permanent: jsou odstraneny).
    ''' </summary>
    Public Shared Sub DeleteFolder(ByVal ID As Integer, ByVal Subfolders As Boolean, ByVal Permanent As Boolean)
        If Subfolders Then
            For Each s As Integer In SubfolderIDs(ID)
                DeleteFolder(s, True, Permanent)
            Next
        End If
        If Permanent Then
            Execute("DELETE FROM FILES WHERE ID_Folder=@ID AND isnull(AttachDocType,-1)=-1; DELETE FROM FILES_Slozky WHERE ID=@ID", ID)
        Else
            Execute("UPDATE FILES SET Deleted=1 WHERE ID_Folder=@ID AND isnull(AttachDocType,-1)=-1; UPDATE FILES_Slozky SET Deleted=1 WHERE ID=@ID", ID)
        End If
    End Sub

    ''' <summary>Vrati slozku z kose (Deleted=0), s Subfolders=True i jeji podslozky a soubory.</summary>
    Public Shared Sub RestoreFolder(ByVal ID As Integer, ByVal Subfolders As Boolean)
        If Subfolders Then
            For Each s As Integer In SubfolderIDs(ID)
                RestoreFolder(s, True)
            Next
        End If
        Execute("UPDATE FILES SET Deleted=0 WHERE ID_Folder=@ID AND isnull(AttachDocType,-1)=-1; UPDATE FILES_Slozky SET Deleted=0 WHERE ID=@ID", ID)
    End Sub

    ''' <summary>Odstrani uplne vse v kosi: odstranene slozky i soubory.</summary>
    Public Shared Sub ClearRecycleBin()
        For Each ID As Integer In IDs("SELECT ID FROM FILES_Slozky WHERE Deleted=1", -1)
            DeleteFolder(ID, True, True)
        Next
        Execute("DELETE FROM FILES WHERE isnull(Deleted,0)=1 AND isnull(AttachDocType,-1)=-1", -1)
    End Sub

    ''' <summary>
    ''' Necha vybrat slozku na disku a vlozi ji se vsemi podslozkami a soubory pod slozku IDParent;
    ''' vraci True, kdyz byla slozka vlozena. Ask=False bere slozku z posledniho vyberu.
    ''' </summary>
    Public Shared Function ImportFolderStructure(ByVal Ask As Boolean, ByVal IDParent As Integer) As Boolean
        Dim dlg As New FolderBrowserDialog
        If dlg.ShowDialog() <> DialogResult.OK Then Return False
        ImportFolder(New Global.System.IO.DirectoryInfo(dlg.SelectedPath), IDParent)
        Return True
    End Function

    Private Shared Sub ImportFolder(ByVal Dir As Global.System.IO.DirectoryInfo, ByVal IDParent As Integer)
        Dim ID As Integer = AddNew(Dir.Name, IDParent)
        Dim f As New Core.IO.Files.File
        For Each fi In Dir.GetFiles()
            f.Insert(fi.FullName, ID, False)
        Next
        For Each d In Dir.GetDirectories()
            ImportFolder(d, ID)
        Next
    End Sub

    ''' <summary>Pocet podslozek (neodstranenych) slozky.</summary>
    Public Shared Function SubfoldersCount(ByVal ID As Integer) As Integer
        Return SubfolderIDs(ID).Count
    End Function

    ''' <summary>Pocet souboru (neodstranenych) ve slozce.</summary>
    Public Shared Function FilesCount(ByVal ID As Integer) As Integer
        Return IDs("SELECT ID FROM FILES WHERE ID_Folder=@ID AND isnull(Deleted,0)=0 AND isnull(AttachDocType,-1)=-1", ID).Count
    End Function

    Private Shared Function SubfolderIDs(ByVal ID As Integer) As List(Of Integer)
        Return IDs("SELECT ID FROM FILES_Slozky WHERE ID_Parent=@ID AND isnull(Deleted,0)=0", ID)
    End Function

    Friend Shared Function IDs(ByVal Sql As String, ByVal ID As Integer) As List(Of Integer)
        Dim l As New List(Of Integer)
        Dim cm As New SqlCommand(Sql, Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        Try
            While rd.Read()
                l.Add(CInt(rd(0)))
            End While
        Finally
            Core.NETCore.Database.Close(rd, cm)
        End Try
        Return l
    End Function

    Friend Shared Function Execute(ByVal Sql As String, ByVal ID As Integer, ParamArray NameValue As Object()) As Object
        Dim cm As New SqlCommand(Sql, Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        For i As Integer = 0 To NameValue.Length - 2 Step 2
            cm.Parameters.AddWithValue(CStr(NameValue(i)), NameValue(i + 1))
        Next
        Try
            Return cm.ExecuteScalar()
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
