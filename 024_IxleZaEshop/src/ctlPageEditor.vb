' Loads a shop page's HTML from SHOP_PAGES into an HTML editor and saves the edited body back,
' keeping the page's file-based images as blobs in SHOP_Pages_Images. When a page loads, each
' file: image source is checked against the local disk. If the file is missing or its length
' differs from the stored length, the bytes are exported from the database into a temporary folder
' and the source is rewritten to point at that copy. iIDPage, set when a page is selected, scopes
' every query. Saving runs in a fixed order: update the HTML, delete the page's image rows,
' reinsert rows from the current image sources, then reset the save indicator, which the editor's
' change events turn back on.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports System.Reflection
Imports IxleZa.Eshop.ctlPageEditor
Imports Core
Imports Ixleza.Controls
Imports Core.IO
Imports Core.Utils
Imports System.IO

Public Class ctlPageEditor

    ''' <summary>
    ''' Id of the page being edited, -1 when none is selected. Every query embeds it, so it must be
    ''' set before LoadPage or any save step runs.
    ''' </summary>
    Dim iIDPage As Integer = -1
    ''' <summary>
    ''' Reassigned on every LoadPage to a new GUID-named folder under the system temp path.
    ''' GetImageFromDB creates the folder only when it actually has to export an image.
    ''' </summary>
    Dim iTemporaryFolder As String = ""

    ''' <summary>
    ''' Initialises the page list, the menu tree and the menu-set control, the last with id -1.
    ''' </summary>
    Public Sub Nacist()
        CtlPages1.Nacist()
        CtlMenuTree1.Init()
        CtlMenuSet2.Init(-1)
    End Sub

    ''' <summary>
    ''' For -1 the editor is cleared and the indicator reset without any database call. OnSave runs
    ''' after the clear, so the indicator ends up off even if the clear raised a change event.
    ''' </summary>
    Private Sub CtlPages1_OnSelect(ByVal ID As Integer) Handles CtlPages1.OnSelect
        iIDPage = ID
        If ID = -1 Then
            HtmlEditor1.DocumentHTML = ""
            OnSave()
        Else
            LoadPage()
        End If
    End Sub

    ''' <summary>
    ''' Unsaved menu-set changes are offered for saving first; answering No goes straight to
    ''' Init(ID) without saving.
    ''' </summary>
    Private Sub CtlMenuTree1_OnSelect(ByVal ID As Integer) Handles CtlMenuTree1.OnSelect
        If CtlMenuSet2.IsDataChanged Then
            If UI.MsgboxTranslated(TSaver.LoadObject(Me, "MenuSetChanged", "Nastavení menu bylo změněno. Přejete si uložit změny ?"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CtlMenuSet2.Ulozit()
            End If
        End If
        CtlMenuSet2.Init(ID)
    End Sub

    ''' <summary>
    ''' The HTML is loaded into a scratch HTMLEditor so all image sources are rewritten there. The
    ''' finished document is then assigned to HtmlEditor1 only once.
    ''' </summary>
    Private Sub LoadPage()
        Dim iCmd As New SqlCommand
        Dim iRd As SqlDataReader = Nothing
        iCmd.Connection = Database.Connection

        Dim HtmlTemp As New Ixleza.HTML.Editor.HTMLEditor

        Try
            ' A GUID folder name keeps exports from different loads apart.
            iTemporaryFolder = System.IO.Path.GetTempPath() + System.Guid.NewGuid.ToString

            Dim Nalezeno As Boolean = False
            iCmd.CommandText = "SELECT * FROM SHOP_PAGES WHERE ID=" & iIDPage
            iRd = iCmd.ExecuteReader
            ' When no row matches, Nalezeno stays False and HtmlEditor1 keeps its previous
            ' content.
            If iRd.Read Then
                HtmlTemp.DocumentHTML = Trim(iRd("HtmlDoc") & "")
                Nalezeno = True
            End If

            If Nalezeno Then
                'Projdu vsechny odkazy na obrazky ve stránce a for kazdy obrazek spusin proceduru na kopii na disc a nahrazeni obrazku
                For Each Src As String In HtmlTemp.GetImageSrcs()
                    If Src.ToUpper.StartsWith("FILE") Then
                        Dim rIamgeCreateInfo As ImageInfoResponse = GetImageFromDB(Src)
                        If rIamgeCreateInfo.Status = ImageInfoResponse.ResponseStatus.ImageCreated Then
                            If Trim(rIamgeCreateInfo.NewFullURLPath).Length > 0 Then
                                HtmlTemp.DocumentHTML = HtmlTemp.DocumentHTML.Replace(Src, rIamgeCreateInfo.NewFullURLPath)
                            End If
                        End If
                    End If
                Next

                HtmlEditor1.DocumentHTML = HtmlTemp.DocumentHTML
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' Runs even when loading fails: closes the reader, disposes the scratch editor and
            ' resets the indicator, so a freshly loaded page shows no pending change.
            Database.Close(iRd, iCmd)
            HtmlTemp.Dispose()
            HtmlTemp = Nothing
            OnSave()
        End Try
        
    End Sub

    Private Function GetFileNameFromURI(ByVal FileNameURI As Uri) As String
        Try
            If FileNameURI.IsFile Then
                Return Path.GetFileName(FileNameURI.AbsolutePath)
            End If

            Return ""

        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns ImageFoundOnDisc when the local file exists with exactly the stored length, e.g.
    ''' 2048 stored and 2048 on disk. With 1900 on disk the bytes are re-exported and ImageCreated
    ''' is returned. It returns ImageNotFoundInDatabase when there are no bytes and OtherError after
    ''' an exception. Because a missing metadata row reports length 0, an existing empty file counts
    ''' as found.
    ''' </summary>
    Private Function GetImageFromDB(ByVal FileNameURL As String) As ImageInfoResponse
        Dim iCmd As New SqlCommand
        Dim iRd As SqlDataReader = Nothing

        Try
            Dim FileNameURI As New Uri(FileNameURL)
            Dim fFullNameOnDisc As String = FileNameURI.LocalPath
            Dim fFileLength As Long = 0

            'Overim nejdrive jestli obrazek neexistuj na disku
            Dim rImageDetail As ImageDetailResponse = GetImageDetailFromDB(FileNameURL)
            If File.Exists(fFullNameOnDisc) Then
                If New FileInfo(fFullNameOnDisc).Length = rImageDetail.FileLenght Then
                    Return New ImageInfoResponse("", ImageInfoResponse.ResponseStatus.ImageFoundOnDisc)
                End If
            End If

            ' The folder is created only on the first export of a load.
            If Not Directory.Exists(iTemporaryFolder) Then Directory.CreateDirectory(iTemporaryFolder)

            Dim fFile As New Files.File
            Dim img() As Byte = GetImagesBytesFromDB(FileNameURL)

            If Not img Is Nothing Then
                ' The copy keeps the original file name inside the temporary folder, and its path
                ' becomes the new source.
                Dim rPath As String = fFile.ExportToDisc(img, iTemporaryFolder, GetFileNameFromURI(FileNameURI))
                Return New ImageInfoResponse(rPath, ImageInfoResponse.ResponseStatus.ImageCreated)
            End If

            Return New ImageInfoResponse("", ImageInfoResponse.ResponseStatus.ImageNotFoundInDatabase)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Return New ImageInfoResponse("", ImageInfoResponse.ResponseStatus.OtherError)
        Finally
            Database.Close(iRd, iCmd)
        End Try

    End Function

    ''' <summary>
    ''' Result of GetImageFromDB. LoadPage reads only Status and NewFullURLPath.
    ''' </summary>
    Public Class ImageInfoResponse
        Public Enum ResponseStatus
            ImageFoundOnDisc = 1
            ImageCreated = 2
            ImageCreationError = 3
            ImageNotFoundInDatabase = 4
            OtherError = 999
        End Enum

        Private iNewFullPath As String = ""
        Private iNewFullURLPath As String = ""
        Private iStatus As ResponseStatus = ResponseStatus.ImageFoundOnDisc

        Public ReadOnly Property NewFullPath() As String
            Get
                Return iNewFullPath
            End Get
        End Property

        Public ReadOnly Property NewFullURLPath() As String
            Get
                Return iNewFullURLPath
            End Get
        End Property

        Public ReadOnly Property Status() As ResponseStatus
            Get
                Return iStatus
            End Get
        End Property

        Public Sub New(ByVal _NewFullPath As String, ByVal _Status As ResponseStatus)
            iNewFullPath = _NewFullPath
            If Trim(iNewFullPath).Length > 0 Then
                iNewFullURLPath = "file:///" & Replace(_NewFullPath, "\", "/")
            Else
                iNewFullURLPath = ""
            End If
            iStatus = _Status
        End Sub



    End Class

    ''' <summary>
    ''' Matches on the exact FileNameURL string stored at save time, within the current page. A
    ''' missing row gives NotFound with length 0. A failing read, including a null FileLenght that
    ''' CLng cannot convert, is reported and gives OtherError.
    ''' </summary>
    Public Function GetImageDetailFromDB(ByVal FileNameURL As String) As ImageDetailResponse
        Dim iCmd As New SqlCommand
        Dim iRd As SqlDataReader = Nothing

        Try
            iCmd.Connection = Database.Connection
            iCmd.CommandText = "SELECT * FROM SHOP_Pages_Images WITH (NOLOCK) WHERE PageID=" & iIDPage & " AND FileNameURL=@FileNameURL"
            ' Nothing is sent as "" so the parameter always carries a value.
            iCmd.Parameters.AddWithValue("@FileNameURL", If(FileNameURL, ""))
            iRd = iCmd.ExecuteReader
            If iRd.Read Then
                Return New ImageDetailResponse(Trim(iRd("FileName") & ""), Trim(iRd("FileNameFullPath") & ""), Trim(iRd("FileNameURL") & ""), CLng(iRd("FileLenght")), ImageDetailResponse.StatusResponse.OK)
            End If

            Return New ImageDetailResponse("", "", "", 0, ImageDetailResponse.StatusResponse.NotFound)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Return New ImageDetailResponse("", "", "", 0, ImageDetailResponse.StatusResponse.OtherError)
        Finally
            Database.Close(iRd, iCmd)
        End Try

    End Function

    ''' <summary>
    ''' Returns the FileData bytes of the first matching row. It returns Nothing when there is no
    ''' row or on any exception, and unlike the sibling lookup it does not report the error.
    ''' GetImageFromDB maps Nothing to ImageNotFoundInDatabase.
    ''' </summary>
    Public Function GetImagesBytesFromDB(ByVal FileNameURL As String) As Byte()
        Dim iCmd As New SqlCommand
        Dim iRd As SqlDataReader = Nothing

        Try
            iCmd.CommandText = "SELECT FileData from SHOP_Pages_Images WITH (NOLOCK) WHERE PageID=" & iIDPage & " AND FileNameURL=@FileNameURL"
            iCmd.Parameters.AddWithValue("@FileNameURL", If(FileNameURL, ""))
            iCmd.Connection = Database.Connection
            iRd = iCmd.ExecuteReader
            If iRd.Read Then
                Return CType(iRd("FileData"), Byte())
            End If

            Return Nothing

        Catch
            Return Nothing
        Finally
            Database.Close(iRd, iCmd)
        End Try

    End Function

    ''' <summary>
    ''' Writes DocumentBody, not DocumentHTML, into HtmlDoc. Single quotes are doubled so the text
    ''' sits inside the SQL literal, e.g. it's becomes it''s.
    ''' </summary>
    Private Sub SaveProc()
        Dim iCmd As New SqlCommand
        iCmd.Connection = Database.Connection
        Try
            iCmd.CommandText = "UPDATE" & vbTab & vbTab & vbTab & _
                                    "SHOP_PAGES SET" & vbTab & vbTab & vbTab & vbTab & vbTab & _
                                    "HtmlDoc='" & Replace(HtmlEditor1.DocumentBody, "'", "''") & "' " & _
                                    "WHERE" & vbTab & vbTab & vbTab & _
                                    "ID=" & iIDPage
            iCmd.ExecuteNonQuery()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(iCmd)
        End Try

    End Sub

    ''' <summary>
    ''' Each file-scheme source currently in the editor gets its own insert. SaveImageToDB handles
    ''' its own errors, so one failing image does not stop the loop.
    ''' </summary>
    Private Sub SaveImagesToDB()
        Try
            Dim File As String
            For Each File In HtmlEditor1.GetImageSrcs
                If File.ToUpper.StartsWith("FILE") Then SaveImageToDB(File)
            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row per source: the file name, the local path, the source string as written in
    ''' the page (the key later lookups match on), the byte length (later compared with the disk on
    ''' load) and the content as a parameter. A source whose local file does not exist is skipped
    ''' without a row.
    ''' </summary>
    Private Sub SaveImageToDB(ByVal File As String)

        Dim FileNameURL As String = ""
        Dim FileNameURI As Uri
        Dim FileFullName As String = ""
        Dim FileName As String = ""
        Dim FileDelka As Long = 0

        Dim iCmd As New SqlCommand

        Try
            FileNameURL = File
            FileNameURI = New Uri(File)
            FileFullName = FileNameURI.LocalPath

            If System.IO.File.Exists(FileFullName) Then

                FileName = New FileInfo(FileFullName).Name
                Dim fInfo As New FileInfo(FileFullName)
                FileDelka = fInfo.Length

                iCmd.Connection = Database.Connection
                iCmd.CommandText = "INSERT INTO SHOP_Pages_Images (PageID,FileName,FileNameFullPath,FileNameURL,FileLenght,FileData) VALUES ( " & iIDPage & ", '" & Database.CorrectSQLString(FileName) & "', '" & Database.CorrectSQLString(FileFullName) & "', '" & Database.CorrectSQLString(FileNameURL) & "', " & FileDelka & ", @data ) "

                Dim img() As Byte = UtilsIO.FileToByte(FileFullName)

                iCmd.Parameters.AddWithValue("@data", img)
                iCmd.ExecuteNonQuery()
            End If


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(iCmd)
        End Try
    End Sub

    ''' <summary>
    ''' Must run before SaveImagesToDB: the inserts never check for existing rows, so each save
    ''' would otherwise add duplicates.
    ''' </summary>
    Private Sub DeleteImagesFromDB()
        Dim iCmd As New SqlCommand
        iCmd.Connection = Database.Connection
        Try
            iCmd.CommandText = "DELETE FROM SHOP_Pages_Images WHERE PageID=" & iIDPage
            iCmd.ExecuteNonQuery()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(iCmd)
        End Try
    End Sub

    ''' <summary>
    ''' HTML is saved first; then the image rows are cleared and rebuilt so the table mirrors the
    ''' current document, and images removed from the page lose their rows. OnSave runs even when an
    ''' earlier step reported an error.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveProc()
        DeleteImagesFromDB()
        SaveImagesToDB()
        OnSave()
    End Sub

    ''' <summary>
    ''' Only resets the save indicator: disables the button, hides the label and restores the
    ''' neutral background. It is called after loading, clearing and saving.
    ''' </summary>
    Private Sub OnSave()
        btnSave.Enabled = False
        lblSaveInfo.Visible = False
        pnSaving.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Either change event marks the page dirty: the button is enabled, the panel turns pale yellow
    ''' and the label is shown.
    ''' </summary>
    Private Sub HtmlEditor1_HTMLBodyChanged() Handles HtmlEditor1.HTMLBodyChanged
        btnSave.Enabled = True
        pnSaving.BackColor = Color.FromArgb(255, 255, 192)
        lblSaveInfo.Visible = True
    End Sub

    Private Sub HtmlEditor1_HTMLChanged() Handles HtmlEditor1.HTMLChanged
        btnSave.Enabled = True
        pnSaving.BackColor = Color.FromArgb(255, 255, 192)
        lblSaveInfo.Visible = True
    End Sub

    ''' <summary>
    ''' Refreshes the saved menu item in the tree.
    ''' </summary>
    Private Sub CtlMenuSet2_MenuSaved(ByVal IDMenu As Integer) Handles CtlMenuSet2.MenuSaved
        CtlMenuTree1.RefreshMenuItem(IDMenu)
    End Sub

 
    ''' <summary>
    ''' Read-only copy of one SHOP_Pages_Images row's metadata. It defaults to NotFound with length
    ''' 0, and GetImageFromDB reads only FileLenght from it.
    ''' </summary>
    Public Class ImageDetailResponse

        Public Enum StatusResponse
            OK = 1
            NotFound = 2
            OtherError = 999
        End Enum

        Private iFileName As String = ""
        Private iFileNameFullPath As String = ""
        Private iFileNameURL As String = ""
        Private iFileLenght As Long = 0
        Private iStatus As StatusResponse = StatusResponse.NotFound

        Public ReadOnly Property Status As StatusResponse
            Get
                Return iStatus
            End Get
        End Property

        Public ReadOnly Property FileName As String
            Get
                Return iFileName
            End Get
        End Property

        Public ReadOnly Property FileNameFullPath As String
            Get
                Return iFileNameFullPath
            End Get
        End Property


        Public ReadOnly Property FileNameURL As String
            Get
                Return iFileNameURL
            End Get
        End Property

        Public ReadOnly Property FileLenght As Long
            Get
                Return iFileLenght
            End Get
        End Property

        Public Sub New(ByVal _FileName As String, ByVal _FileNameFullPath As String, ByVal _FileNameURL As String, ByVal _FileLenght As Long, ByVal _Status As StatusResponse)
            iFileName = _FileName
            iFileNameFullPath = _FileNameFullPath
            iFileNameURL = _FileNameURL
            iFileLenght = _FileLenght
            iStatus = _Status
        End Sub

    End Class

End Class
