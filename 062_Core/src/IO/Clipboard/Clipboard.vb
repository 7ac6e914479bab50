Namespace IO.Clipboard
''' <summary>
''' Schranka manazeru souboru: jedna zkopirovana nebo vyjmuta slozka ci soubor, vlozena do jine
''' slozky. Vyjmuti presouva, kopirovani zaklada kopii (slozka bez podslozek a souboru).
''' </summary>
Public Class Clipboard
    Private Shared iObject As Core.IO.Files.Structures.ObjectInfo
    Private Shared iCut As Boolean
    Private Shared iFull As Boolean

    Public Shared Sub Copy(ByVal Obj As Core.IO.Files.Structures.ObjectInfo)
        iObject = Obj : iCut = False : iFull = True
    End Sub

    Public Shared Sub Cut(ByVal Obj As Core.IO.Files.Structures.ObjectInfo)
        iObject = Obj : iCut = True : iFull = True
    End Sub

    Public Shared Function IsClipboardEmpty() As Boolean
        Return Not iFull
    End Function

    ''' <summary>Vlozi obsah schranky do slozky IDFolder; vyjmuty objekt schranku vyprazdni.</summary>
    Public Shared Sub Paste(ByVal IDFolder As Integer)
        If Not iFull Then Exit Sub
        Dim Folder As Boolean = iObject.Typ = Core.IO.Files.Enums.ObjectTypes.Folder
        If iCut Then
            Core.IO.Folders.Folder.Execute(If(Folder, "UPDATE FILES_Slozky SET ID_Parent=@Folder WHERE ID=@ID", "UPDATE FILES SET ID_Folder=@Folder WHERE ID=@ID"), iObject.ID, "@Folder", IDFolder)
            iFull = False
        ElseIf Folder Then
            Core.IO.Folders.Folder.AddNew(Core.IO.Folders.UI.FolderName(iObject.ID), IDFolder)
        Else
            Dim f As New Core.IO.Files.File
            Dim fi As New Core.IO.Files.File.sFileInfo(iObject.ID)
            Dim ID As Integer = f.Insert(New Global.System.IO.MemoryStream(f.LoadData(iObject.ID, "")), fi.F_Nazev, fi.F_Pripona, IDFolder, False)
            If fi.Encrypted Then Core.IO.Folders.Folder.Execute("UPDATE FILES SET Encrypted=1, Encrypted_IDAlg=@Alg WHERE ID=@ID", ID, "@Alg", CInt(fi.Encrypted_Alg))
        End If
    End Sub
End Class
End Namespace
