' Lets the user edit a product's HTML description and stores the local images it references in the
' database next to it. On construction the form loads the stored HTML into the editor. For each
' file: image source it either keeps the source, when a file of the recorded size is already on
' disk, or writes the stored bytes into a per-load temporary folder and points the source there.
' On save the HTML is upserted, all image rows of the product are deleted, and each file: image
' the HTML now references is read from disk and inserted again. Image rows are keyed by product id
' plus the exact source text, so a source rewritten to a temporary file is stored under that new
' text on the next save.
Imports System.IO
Imports System.Reflection
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.UI.ErrorHandler

Public Class frmHTMLPopis
    Inherits Ixleza.Controls.NForm
    ''' <summary>
    ''' Product whose description is edited; every query here filters on it, and it stays -1 only
    ''' until the constructor assigns it.
    ''' </summary>
    Private iIDProduct As Integer = -1
    ''' <summary>
    ''' Unique subfolder of the system temp path, chosen anew on each load and created only when an
    ''' image actually has to be exported.
    ''' </summary>
    Private iTemporaryFolder As String = ""
    Public Sub New(ByVal IDProduct As Integer)
        Me.InitializeComponent()
        Me.iIDProduct = IDProduct
        Me.HtmlEditor1.BringToFront()
        ' Loading runs inside the constructor, so the editor already holds the HTML and any
        ' rewritten image sources before the form is shown.
        Me.Nacist()
    End Sub
    Private Sub Nacist()
        Dim OCmd As New SqlClient.SqlCommand
        Dim ODBReader As SqlClient.SqlDataReader = Nothing
        OCmd.Connection = Database.Connection
        Try
            Me.iTemporaryFolder = Path.GetTempPath & Guid.NewGuid.ToString
            'Nacist HTML
            Dim mHTMLLoaded As Boolean = False
            ' Only the first row is read; with no row the editor is left unchanged and no image
            ' work is done.
            OCmd.CommandText = "SELECT * from SKLAD_Produkty_HTMLDesc WHERE IDProdukt= " & Me.iIDProduct
            ODBReader = OCmd.ExecuteReader
            If ODBReader.Read = True Then
                Me.HtmlEditor1.DocumentHTML = Trim(ODBReader.Item("HTMLDesc") & "")
                mHTMLLoaded = True
            End If
            If mHTMLLoaded = True Then
                'Nacist vsechny obrazky
                Dim sImageSRC As String
                For Each sImageSRC In Me.HtmlEditor1.GetImageSrcs
                    ' Only sources starting with "file" in any letter case are treated as local
                    ' files; web or other sources are left as they are.
                    If sImageSRC.ToUpper.StartsWith("FILE") = True Then
                        Dim iImageInfo As ImageInfoResponse = Me.GetImageFromDB(sImageSRC)
                        If iImageInfo.Status = ImageInfoResponse.ResponseStatus.ImageCreated AndAlso Trim(iImageInfo.NewFullURLPath).Length > 0 Then
                            Me.HtmlEditor1.DocumentHTML = Me.HtmlEditor1.DocumentHTML.Replace(sImageSRC, iImageInfo.NewFullURLPath)
                        End If
                    End If
                Next
                Me.HtmlEditor1.DocumentHTML = Me.HtmlEditor1.DocumentHTML
            Else
                ' Exit Sub inside Try still runs the Finally block, so the reader is closed on
                ' this path too.
                Exit Sub
            End If
            ODBReader.Close()
        Catch ex As Exception
            HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(ODBReader, OCmd)
        End Try
    End Sub
    Private Sub Ulozit()
        Dim OCmd As New SqlClient.SqlCommand
        OCmd.Connection = Database.Connection
        Try
            OCmd.Parameters.Add(New SqlParameter("HTMLContent", Me.HtmlEditor1.DocumentHTML))
            ' The IF EXISTS wrapper lets one statement update the product's row or insert it the
            ' first time, so saving twice updates instead of adding a second row.
            OCmd.CommandText = "IF EXISTS (SELECT IDPRodukt FROM SKLAD_Produkty_HTMLDesc WHERE IDProdukt=" & Me.iIDProduct & ") " & _
                                "BEGIN" & _
                               vbTab & vbTab & "UPDATE" & vbTab & vbTab & "SKLAD_Produkty_HTMLDesc" & _
                               " " & vbTab & "SET" & vbTab & vbTab & vbTab & "HTMLDesc=@HTMLContent " & _
                               " " & vbTab & "WHERE" & vbTab & vbTab & "IDProdukt=" & Me.iIDProduct & _
                                " END" & _
                                " ELSE " & _
                                "BEGIN" & _
                               vbTab & vbTab & "INSERT INTO " & vbTab & "SKLAD_Produkty_HTMLDesc (IDProdukt, HTMLDesc)" & _
                               " " & vbTab & "SELECT" & vbTab & vbTab & vbTab & Me.iIDProduct & " , @HTMLContent " & _
                                " END "

            ' If this statement throws, control jumps to the Catch and the image table is left
            ' untouched. Deleting before re-inserting removes rows for images dropped from the
            ' HTML and keeps images that are still referenced from being stored twice.
            OCmd.ExecuteNonQuery()

            'Promazat obrazky v databazi
            Me.DeleteImagesFromDB()

            'Ulozit obrazky do databaze
            Me.SaveImagesToDB()

        Catch ex As Exception
            HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(OCmd)
        End Try
    End Sub

    ''' <summary>
    ''' Read-only copy of one image row as returned by GetImageDetailFromDB; GetImageFromDB uses
    ''' only its length.
    ''' </summary>
    Public Class ImageDetailResponse
        'LocalPath, FileNameURL, Lenght
        Private iFileName As String = ""
        Private iFileNameFullPath As String = ""
        Private iFileNameURL As String = ""
        Private iFileLenght As Long = 0
        Private iStatus As StatusResponse = StatusResponse.NotFound
        Public ReadOnly Property Status As StatusResponse
            Get
                Return Me.iStatus
            End Get
        End Property
        Public ReadOnly Property FileName As String
            Get
                Return Me.iFileName
            End Get
        End Property
        Public ReadOnly Property FileNameFullPath As String
            Get
                Return Me.iFileNameFullPath
            End Get
        End Property
        Public ReadOnly Property FileNameURL As String
            Get
                Return Me.iFileNameURL
            End Get
        End Property
        Public ReadOnly Property FileLenght As Long
            Get
                Return Me.iFileLenght
            End Get
        End Property
        ''' <summary>
        ''' OK means a row was read, NotFound that none matched, and OtherError that the query
        ''' threw; in both failure cases the strings are empty and the length is 0.
        ''' </summary>
        Enum StatusResponse
            OK = 1
            NotFound = 2
            OtherError = 999
        End Enum
        Public Sub New(ByVal _FileName As String, ByVal _FileNameFullPath As String, ByVal _FileNameURL As String, ByVal _FileLenght As Long, ByVal _Status As StatusResponse)
            Me.iFileName = _FileName
            Me.iFileNameFullPath = _FileNameFullPath
            Me.iFileNameURL = _FileNameURL
            Me.iFileLenght = _FileLenght
            Me.iStatus = _Status
        End Sub
    End Class
    ''' <summary>
    ''' Result of GetImageFromDB; the caller rewrites a source only when Status is ImageCreated and
    ''' NewFullURLPath is not empty.
    ''' </summary>
    Public Class ImageInfoResponse
        Private iNewFullPath As String = ""
        Private iNewFullURLPath As String = ""
        Private iStatus As ResponseStatus = ResponseStatus.ImageFoundOnDisc
        Public ReadOnly Property NewFullPath As String
            Get
                Return Me.iNewFullPath
            End Get
        End Property
        Public ReadOnly Property NewFullURLPath As String
            Get
                Return Me.iNewFullURLPath
            End Get
        End Property
        Public ReadOnly Property Status As ResponseStatus
            Get
                Return Me.iStatus
            End Get
        End Property
        Enum ResponseStatus
            ImageFoundOnDisc = 1
            ImageCreated = 2
            ImageCreationError = 3
            ImageNotFoundInDatabase = 4
            OtherError = 999
        End Enum
        Public Sub New(ByVal _NewFullPath As String, ByVal _Status As ResponseStatus)
            Me.iNewFullPath = _NewFullPath
            If Trim(Me.iNewFullPath).Length > 0 Then
                Me.iNewFullURLPath = New System.Uri(_NewFullPath).AbsoluteUri
            Else
                Me.iNewFullURLPath = ""
            End If
            Me.iStatus = _Status
        End Sub
    End Class

    ''' <summary>
    ''' Makes sure the image behind a file: source is on disk, exporting it from the database when
    ''' needed, and reports what happened; the source text is used unchanged as the database lookup
    ''' key.
    ''' </summary>
    Private Function GetImageFromDB(ByVal FileNameURL As String) As ImageInfoResponse
        Dim OCmd As New SqlClient.SqlCommand
        Dim ODBReader As SqlClient.SqlDataReader = Nothing
        Try
            'prevest URI na FullPath
            Dim newURI As New System.Uri(FileNameURL)
            Dim FileName As String = newURI.LocalPath
            Dim FileLenght As Long = 0

            'zjistit, jestli existuje tento soubor
            Dim Detail As ImageDetailResponse = Me.GetImageDetailFromDB(FileNameURL)
            ' With no matching row the recorded length is 0, so an existing non-empty file fails
            ' this test and an export is tried. A size mismatch also forces a fresh export instead
            ' of trusting the file on disk.
            If File.Exists(FileName) = True AndAlso New IO.FileInfo(FileName).Length = Detail.FileLenght Then
                'Existuje
                Return New ImageInfoResponse("", ImageInfoResponse.ResponseStatus.ImageFoundOnDisc)
            Else
                'Neexistuje, pokusit se vychrlit z databaze na HDD
                If Directory.Exists(Me.iTemporaryFolder) = False Then
                    'Vytvorit TempFolder
                    Directory.CreateDirectory(Me.iTemporaryFolder)
                End If
                'Export souboru
                Dim iFileToBytes As New Core.IO.Files.File
                Dim iFileByte As Byte() = Me.GetImagesBytesFromDB(FileNameURL)
                ' Nothing means no row was found, or the query failed, because
                ' GetImagesBytesFromDB reports its errors itself.
                If Not iFileByte Is Nothing Then
                    ' The exported file keeps the unescaped last segment of the original URI's
                    ' AbsolutePath. A space in the name therefore stays a space.
                    Dim FullPath As String = iFileToBytes.ExportToDisc(iFileByte, Me.iTemporaryFolder, System.Uri.UnescapeDataString(Me.GetFileNameFromURI(newURI)))
                    ' The path returned by ExportToDisc becomes the new source after conversion to
                    ' a file URI.
                    Return New ImageInfoResponse(FullPath, ImageInfoResponse.ResponseStatus.ImageCreated)
                Else
                    Return New ImageInfoResponse("", ImageInfoResponse.ResponseStatus.ImageNotFoundInDatabase)
                End If
            End If
        Catch ex As Exception
            HandleErr(ex, MethodBase.GetCurrentMethod)
            ' Errors are already reported by HandleErr; the caller only sees the status and keeps
            ' the original source.
            Return New ImageInfoResponse("", ImageInfoResponse.ResponseStatus.OtherError)
        Finally
            Database.Close(ODBReader, OCmd)
        End Try
    End Function
    ''' <summary>
    ''' Looks up the stored metadata for one image of this product by its exact source text.
    ''' </summary>
    Function GetImageDetailFromDB(ByVal FileNameURL As String) As ImageDetailResponse
        Dim OCmd As New SqlClient.SqlCommand
        Dim ODBReader As SqlClient.SqlDataReader = Nothing
        Try
            OCmd.Connection = Database.Connection
            OCmd.CommandText = "SELECT * FROM SKLAD_Produkty_HTMLDesc_Images WITH (NOLOCK) WHERE IDProdukt=" & Me.iIDProduct & " AND FileNameURL=@FileNameURL"
            OCmd.Parameters.AddWithValue("@FileNameURL", FileNameURL)
            ODBReader = OCmd.ExecuteReader

            If ODBReader.Read Then
                Return New ImageDetailResponse(Trim(ODBReader("FileName") & ""), Trim(ODBReader("FileNameFullPath") & ""), Trim(ODBReader("FileNameURL") & ""), CLng(ODBReader("FileLenght")), ImageDetailResponse.StatusResponse.OK)
            Else
                Return New ImageDetailResponse("", "", "", 0, ImageDetailResponse.StatusResponse.NotFound)
            End If
        Catch ex As Exception
            HandleErr(ex, MethodBase.GetCurrentMethod)
            Return New ImageDetailResponse("", "", "", 0, ImageDetailResponse.StatusResponse.OtherError)
        Finally
            Database.Close(ODBReader, OCmd)
        End Try
    End Function
    ''' <summary>
    ''' Returns the stored image bytes, or Nothing when no row matches or the query fails;
    ''' GetImageFromDB relies on Nothing to choose ImageNotFoundInDatabase.
    ''' </summary>
    Public Function GetImagesBytesFromDB(ByVal FileNameURL As String) As Byte()
        Dim OCmd As New SqlClient.SqlCommand
        Dim ODBReader As SqlClient.SqlDataReader = Nothing
        Try
            OCmd.CommandText = "SELECT FileData from SKLAD_Produkty_HTMLDesc_Images WITH (NOLOCK) WHERE IDProdukt=" & Me.iIDProduct & " AND FileNameURL=@FileNameURL"
            OCmd.Parameters.AddWithValue("@FileNameURL", FileNameURL)
            OCmd.Connection = Database.Connection
            ODBReader = OCmd.ExecuteReader
            If ODBReader.Read = True Then
                'Vratit bajty
                Return ODBReader.Item("FileData")
            Else
                Return Nothing
            End If

        Catch ex As Exception
            HandleErr(ex, MethodBase.GetCurrentMethod)
            Return Nothing
        Finally
            Database.Close(ODBReader, OCmd)
        End Try
    End Function
    Private Function GetFileNameFromURI(ByVal FileNameURI As System.Uri) As String
        Try
            If FileNameURI.IsFile = True Then
                'Je to soubor
                Return IO.Path.GetFileName(FileNameURI.AbsolutePath)
            Else
                Return ""
            End If
        Catch
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Removes every image row of the product; Ulozit calls it right before SaveImagesToDB so the
    ''' table matches the HTML just saved.
    ''' </summary>
    Private Sub DeleteImagesFromDB()
        Dim OCmd As New SqlClient.SqlCommand
        OCmd.Connection = Database.Connection
        Try
            OCmd.CommandText = "DELETE FROM SKLAD_Produkty_HTMLDesc_Images WHERE IDProdukt=" & Me.iIDProduct
            OCmd.ExecuteNonQuery()

        Catch ex As Exception
            HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(OCmd)
        End Try
    End Sub
    ''' <summary>
    ''' SaveImageToDB catches its own errors, so one failing image does not stop the rest; this
    ''' Catch covers only failures while listing the sources.
    ''' </summary>
    Private Sub SaveImagesToDB()
        Dim Image As String
        Try
            For Each Image In Me.HtmlEditor1.GetImageSrcs
                If Image.ToUpper.StartsWith("FILE") = True Then
                    'Lokalni
                    Me.SaveImageToDB(Image)
                End If
            Next
        Catch ex As Exception
            HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one image row with its name, local path, original source text, size and bytes.
    ''' </summary>
    Private Sub SaveImageToDB(ByVal File As String)
        Dim OCmd As New SqlClient.SqlCommand
        Dim FileNameURL As String = ""
        Dim FileNameFullPath As String = ""
        Dim FileName As String = ""
        Dim FileLenght As Long = 0
        Try
            FileNameURL = File
            Dim newURI As New System.Uri(FileNameURL)
            FileNameFullPath = newURI.LocalPath
            ' A source whose file no longer exists is skipped without an error, so that image
            ' cannot be restored on a later load.
            If IO.File.Exists(FileNameFullPath) = True Then
                FileName = New IO.FileInfo(FileNameFullPath).Name
                Dim iFileInfo As New IO.FileInfo(FileNameFullPath)
                FileLenght = iFileInfo.Length
                OCmd.Connection = Database.Connection
                ' FileNameURL keeps the source text exactly as written, which is the value the
                ' lookup methods match on. FileLenght is the size GetImageFromDB later compares
                ' with the file on disk.
                OCmd.CommandText = "INSERT INTO SKLAD_Produkty_HTMLDesc_Images (IDProdukt,FileName,FileNameFullPath,FileNameURL,FileLenght,FileData) VALUES ( " & Me.iIDProduct & ", '" & Database.CorrectSQLString(FileName) & "', '" & Database.CorrectSQLString(FileNameFullPath) & "', '" & Database.CorrectSQLString(FileNameURL) & "', " & FileLenght & ", @data ) "

                Dim data() As Byte = Core.Utils.UtilsIO.FileToByte(FileNameFullPath)
                OCmd.Parameters.AddWithValue("@data", data)
                OCmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(OCmd)
        End Try
    End Sub

    ''' <summary>
    ''' Saving the form runs Ulozit, which writes the HTML first and then rebuilds the image rows.
    ''' </summary>
    Private Sub frmHTMLPopis_OnSaveForm() Handles Me.OnSaveForm
        Me.Ulozit()
    End Sub
End Class
