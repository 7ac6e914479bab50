' Edits the HTML text of one SKLAD_Produkty_Akce row and keeps the images it references as file
' URLs in SKLAD_Produkty_Akce_Images, keyed by the row ID and the exact src string. On
' construction Nacist loads the HTML. For each file image, GetImageFromDB either accepts a file
' already on disk whose size matches the stored FileLenght, or writes the stored bytes into a
' per-load GUID folder and rewrites the src to point there. When the form closes with OK, Ulozit
' writes the HTML back, deletes every image row of the ID and inserts one row per file src that
' exists on disk. Because the HTML and the image rows are both written from the same editor srcs,
' the src saved in the HTML is the lookup key on the next load.
Imports Core
Imports Core.Utils
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class frmAkceHTML
    ''' <summary>
    ''' ID of the edited row; it is an Integer, so every query that concatenates it into SQL text
    ''' gets only digits.
    ''' </summary>
    Private iIDAkce As Integer = -1

    ''' <summary>
    ''' Per-load export folder, set in Nacist to the temp path plus a new GUID, so each opening of
    ''' the form exports into a fresh folder; GetImageFromDB creates it only when an image must be
    ''' written.
    ''' </summary>
    Private iTemporaryFolder As String = ""

    Public Sub New(ByVal IDAkce As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        iIDAkce = IDAkce

        ' Loading runs after InitializeComponent because it writes into HtmlEditor1.
        Nacist()

    End Sub

    Sub Nacist()
        Dim SqlC As New System.Data.SqlClient.SqlCommand
        Dim Rs As System.Data.SqlClient.SqlDataReader = Nothing
        SqlC.Connection = NETCore.Database.Connection
        Try
            ' Set before any image lookup, since GetImageFromDB exports into this folder.
            iTemporaryFolder = System.IO.Path.GetTempPath & Guid.NewGuid.ToString

            Dim Nalezeno As Boolean = False
            SqlC.CommandText = "SELECT * from SKLAD_Produkty_Akce WHERE ID= " & iIDAkce

            Rs = SqlC.ExecuteReader

            If Rs.Read Then
                ' Appending "" turns a DBNull HTML column into an empty string before Trim.
                Me.HtmlEditor1.DocumentHTML = Trim(Rs("HTML") & "")
                Nalezeno = True
            End If
            ' With no row for the ID the editor keeps its initial content and Exit Sub leaves
            ' early; Finally still closes reader and command.
            If Nalezeno Then
                For Each Zaznam As String In Me.HtmlEditor1.GetImageSrcs
                    ' Only srcs starting with FILE, in any letter case, are handled; other srcs
                    ' stay as they are.
                    If Zaznam.ToUpper.StartsWith("FILE") Then
                        Dim _ImageInfo As ImageInfoResponse = GetImageFromDB(Zaznam)

                        ' Only a freshly exported image changes the src, and Replace swaps every
                        ' occurrence of that text in the HTML; ImageFoundOnDisc carries an empty
                        ' path, so a disk file of matching size keeps its old src.
                        If (_ImageInfo.Status = ImageInfoResponse.ResponseStatus.ImageCreated) AndAlso (Trim(_ImageInfo.NewFullURLPath).Length > 0) Then
                            'prepise info o adrese tagu img na lokalni soubor
                            Me.HtmlEditor1.DocumentHTML = Me.HtmlEditor1.DocumentHTML.Replace(Zaznam, _ImageInfo.NewFullURLPath)
                        End If
                    End If
                Next
                Me.HtmlEditor1.DocumentHTML = Me.HtmlEditor1.DocumentHTML
            Else
                Exit Sub
            End If

            Rs.Close()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(Rs, SqlC)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the HTML is written first, then all image rows of the ID are deleted and
    ''' rebuilt from the editor's current srcs, so rows for images removed from the text disappear,
    ''' and a src whose file is gone from disk is left without any row.
    ''' </summary>
    Private Sub Ulozit()
        Dim SqlC As New System.Data.SqlClient.SqlCommand
        SqlC.Connection = NETCore.Database.Connection
        Try
            SqlC.Parameters.Add(New System.Data.SqlClient.SqlParameter("HTMLContent", Me.HtmlEditor1.DocumentHTML))
            SqlC.CommandText = "UPDATE SKLAD_Produkty_Akce SET" & _
                           "			HTML=@HTMLContent  " & _
                           "WHERE ID=" & iIDAkce
            SqlC.ExecuteNonQuery()
            'kvuli predchozi implementaci
            DeleteImagesFromDB()

            SaveImagesToDB()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(SqlC)
        End Try
    End Sub


    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Setting DialogResult before Close lets FormClosing see OK and save.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving happens here rather than in BtnOK_Click, so it runs on any close carrying
    ''' DialogResult OK; any other result writes nothing.
    ''' </summary>
    Private Sub frmAkceHTML_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
        End If
    End Sub

#Region "Images (Start)"
    ''' <summary>
    ''' Resolves one file src for display: the disk file is reused when it exists with the stored
    ''' size, otherwise the stored bytes are exported to iTemporaryFolder and the result carries the
    ''' new path and URL.
    ''' </summary>
    Private Function GetImageFromDB(ByVal FileNameURL As String) As ImageInfoResponse
        Dim SqlC As New System.Data.SqlClient.SqlCommand
        Dim Rs As System.Data.SqlClient.SqlDataReader = Nothing

        Try
            Dim _Uri As New System.Uri(FileNameURL)
            Dim _NewFullPath As String = _Uri.LocalPath
            Dim _FileLenght As Long = 0

            Dim _ImageDetailInfo As ImageDetailResponse = GetImageDetailFromDB(FileNameURL)

            ' When no image row exists the detail length is 0, so only an empty file on disk
            ' passes this check.
            If System.IO.File.Exists(_NewFullPath) AndAlso (New System.IO.FileInfo(_NewFullPath).Length = _ImageDetailInfo.FileLenght) Then
                'Soubor existuje na disku
                Return New ImageInfoResponse("", ImageInfoResponse.ResponseStatus.ImageFoundOnDisc)
            End If

            If Not System.IO.Directory.Exists(iTemporaryFolder) Then
                System.IO.Directory.CreateDirectory(iTemporaryFolder)
            End If

            Dim _CoreFile As New Core.IO.Files.File()

            ' Nothing means no row or a read error; both end as ImageNotFoundInDatabase.
            Dim _data As Byte() = Me.GetImagesBytesFromDB(FileNameURL)

            If Not _data Is Nothing Then
                ' The exported file keeps only the unescaped file name from the source URI, so all
                ' images of one load share the single temporary folder.
                Dim NewFullPath As String = _CoreFile.ExportToDisc(_data, Me.iTemporaryFolder, System.Uri.UnescapeDataString(GetFileNameFromURI(_Uri)))

                Return New ImageInfoResponse(NewFullPath, ImageInfoResponse.ResponseStatus.ImageCreated)
            End If

            Return New ImageInfoResponse("", ImageInfoResponse.ResponseStatus.ImageNotFoundInDatabase)


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            ' Any exception, including a src the Uri constructor rejects, ends as OtherError,
            ' which Nacist leaves untouched.
            Return New ImageInfoResponse("", ImageInfoResponse.ResponseStatus.OtherError)
        Finally
            Database.Close(Rs, SqlC)
        End Try
    End Function

    ''' <summary>
    ''' Matches on the whole src text, so the same file written with different escaping is a
    ''' different key; NotFound and OtherError results carry empty strings and length 0.
    ''' </summary>
    Public Function GetImageDetailFromDB(ByVal FileNameURL As String) As ImageDetailResponse
        Dim SqlC As New System.Data.SqlClient.SqlCommand
        Dim Rs As System.Data.SqlClient.SqlDataReader = Nothing

        Try
            SqlC.Connection = NETCore.Database.Connection
            SqlC.CommandText = "SELECT * FROM SKLAD_Produkty_Akce_Images WITH (NOLOCK) WHERE AkceID=" & Me.iIDAkce & " AND FileNameURL=@FileNameURL"
            SqlC.Parameters.AddWithValue("@FileNameURL", FileNameURL)
            Rs = SqlC.ExecuteReader

            ' A NULL FileLenght makes the CType to Long throw, which lands in the OtherError
            ' branch.
            If Rs.Read Then
                'obrazek existuje v db
                Return New ImageDetailResponse(Trim(Rs("FileName") & ""), Trim(Rs("FileNameFullPath") & ""), Trim(Rs("FileNameURL") & ""), CType(Rs("FileLenght"), Long), ImageDetailResponse.StatusResponse.OK)
            End If

            Return New ImageDetailResponse("", "", "", 0, ImageDetailResponse.StatusResponse.NotFound)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return New ImageDetailResponse("", "", "", 0, ImageDetailResponse.StatusResponse.OtherError)
        Finally
            Database.Close(Rs, SqlC)
        End Try
    End Function

    ''' <summary>
    ''' Returns the stored bytes, or Nothing when no row matches or reading fails; a NULL FileData
    ''' makes the cast throw and also yields Nothing.
    ''' </summary>
    Public Function GetImagesBytesFromDB(ByVal FileNameURL As String) As Byte()
        Dim SqlC As New System.Data.SqlClient.SqlCommand
        Dim Rs As System.Data.SqlClient.SqlDataReader = Nothing

        Try
            SqlC.CommandText = "SELECT FileData from SKLAD_Produkty_Akce_Images WITH (NOLOCK) WHERE AkceID=" & Me.iIDAkce & " AND FileNameURL=@FileNameURL"
            SqlC.Parameters.AddWithValue("@FileNameURL", FileNameURL)
            SqlC.Connection = NETCore.Database.Connection
            Rs = SqlC.ExecuteReader

            If Rs.Read Then
                Return CType(Rs("FileData"), Byte())
            End If

            Return Nothing

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return Nothing
        Finally
            Database.Close(Rs, SqlC)
        End Try
    End Function

    ''' <summary>
    ''' Returns the last path segment still escaped, which is why the caller unescapes it; a
    ''' non-file URI or any error gives an empty string.
    ''' </summary>
    Private Function GetFileNameFromURI(ByVal FileNameURI As System.Uri) As String
        Try
            If FileNameURI.IsFile Then
                Return System.IO.Path.GetFileName(FileNameURI.AbsolutePath)
            Else
                Return ""
            End If

        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Removes every image row of the ID, not only changed ones; SaveImagesToDB must follow to
    ''' refill the table.
    ''' </summary>
    Private Sub DeleteImagesFromDB()
        Dim SqlC As New System.Data.SqlClient.SqlCommand
        SqlC.Connection = NETCore.Database.Connection
        Try
            SqlC.CommandText = "DELETE FROM SKLAD_Produkty_Akce_Images WHERE AkceID=" & Me.iIDAkce
            SqlC.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(SqlC)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same FILE prefix test as Nacist, so the saved set matches the set restored on load;
    ''' SaveImageToDB handles its own errors, so one failed image does not stop the loop.
    ''' </summary>
    Private Sub SaveImagesToDB()
        Try
            For Each Zaznam As String In Me.HtmlEditor1.GetImageSrcs
                If Zaznam.ToUpper.StartsWith("FILE") Then
                    Me.SaveImageToDB(Zaznam)
                End If
            Next

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Stores one image with the src text as FileNameURL; a src whose local path does not exist is
    ''' skipped without writing a row.
    ''' </summary>
    Private Sub SaveImageToDB(ByVal File As String)
        Dim _FileNameURL As String = ""
        Dim _FileNameFullPath As String = ""
        Dim _FileName As String = ""
        Dim _FileLenght As Long = 0

        Dim _Uri As System.Uri

        Dim SqlC As New System.Data.SqlClient.SqlCommand
        Try
            _FileNameURL = File
            _Uri = New System.Uri(_FileNameURL)
            _FileNameFullPath = _Uri.LocalPath

            If System.IO.File.Exists(_FileNameFullPath) Then
                _FileName = New System.IO.FileInfo(_FileNameFullPath).Name
                Dim fi As New System.IO.FileInfo(_FileNameFullPath)
                _FileLenght = fi.Length

                SqlC.Connection = Database.Connection

                ' The length comes from FileInfo; GetImageFromDB later compares a disk file's size
                ' against this value to decide whether to export again.
                SqlC.CommandText = "INSERT INTO SKLAD_Produkty_Akce_Images (AkceID,FileName,FileNameFullPath,FileNameURL,FileLenght,FileData) VALUES ( " & Me.iIDAkce & ", @FileName, @FileNameFullPath, @FileNameURL, " & _FileLenght & ", @data ) "
                SqlC.Parameters.AddWithValue("@FileName", _FileName)
                SqlC.Parameters.AddWithValue("@FileNameFullPath", _FileNameFullPath)
                SqlC.Parameters.AddWithValue("@FileNameURL", _FileNameURL)
                Dim _data As Byte() = Utils.UtilsIO.FileToByte(_FileNameFullPath)
                SqlC.Parameters.AddWithValue("@data", _data)
                SqlC.ExecuteNonQuery()
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(SqlC)
        End Try
    End Sub

    ''' <summary>
    ''' Result of GetImageFromDB: a status plus, for an exported image, the local path and the file
    ''' URL used to rewrite the src.
    ''' </summary>
    Class ImageInfoResponse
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
                Return Me.iNewFullPath
            End Get
        End Property

        Public ReadOnly Property NewFullURLPath() As String
            Get
                Return Me.iNewFullURLPath
            End Get
        End Property

        Public ReadOnly Property Status() As ResponseStatus
            Get
                Return Me.iStatus
            End Get
        End Property


        Public Sub New(ByVal _NewFullPath As String, ByVal _Status As ResponseStatus)
            Me.iNewFullPath = _NewFullPath

            'nactena cesta ke slozce do URL retezce (ProtocolSeparator "file:///")
            If Trim(Me.iNewFullPath).Length > 0 Then
                Me.iNewFullURLPath = New System.Uri(_NewFullPath).AbsoluteUri
            Else
                Me.iNewFullURLPath = ""
            End If

            Me.iStatus = _Status
        End Sub
    End Class

    ''' <summary>
    ''' Metadata of one image row as read by GetImageDetailFromDB; GetImageFromDB uses only
    ''' FileLenght from it.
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

        Public ReadOnly Property Status() As StatusResponse
            Get
                Return iStatus
            End Get
        End Property


        Public ReadOnly Property FileName() As String
            Get
                Return Me.iFileName
            End Get
        End Property


        Public ReadOnly Property FileNameFullPath() As String
            Get
                Return Me.iFileNameFullPath
            End Get
        End Property


        Public ReadOnly Property FileNameURL() As String
            Get
                Return Me.iFileNameURL
            End Get
        End Property


        Public ReadOnly Property FileLenght() As Long
            Get
                Return Me.iFileLenght
            End Get
        End Property


        Public Sub New(ByVal _FileName As String, ByVal _FileNameFullPath As String, ByVal _FileNameURL As String, ByVal _FileLenght As Long, ByVal _Status As StatusResponse)
            Me.iFileName = _FileName
            Me.iFileNameFullPath = _FileNameFullPath
            Me.iFileNameURL = _FileNameURL
            Me.iFileLenght = _FileLenght

            Me.iStatus = _Status
        End Sub

    End Class
#End Region

End Class
