' A user control that previews one stored file, identified by its ID. Files with a document, text
' or source extension are exported to a "viewtmp" folder under the application directory and
' opened in the web browser control. Image extensions are loaded from a stream into the picture
' box. Directories, profiles, encrypted files, files without an extension and unknown extensions
' show the label instead. The public Nacist overload records the file ID and calls the private
' one, which clears the temp folder and hands off to ShowPreview for the extension dispatch.
Imports Core.IO

Public Class FilePreview

    ''' <summary>
    ''' -1 means nothing is loaded. The public Nacist compares against this to skip reloads, and the
    ''' private Nacist shows the label when it sees -1.
    ''' </summary>
    Private iIDFile As Integer = -1
    Private iIDTyp As Core.IO.Files.Enums.ObjectTypes = Files.Enums.ObjectTypes.File
    ''' <summary>
    ''' Holds the stream behind the image currently shown. It stays open because Image.FromStream
    ''' needs its stream for the image's lifetime, and ShowImage disposes it only after the
    ''' replacement image is in place.
    ''' </summary>
    Private imgStream As System.IO.Stream = Nothing

    ''' <summary>
    ''' Selecting the same ID again returns at once, so nothing is exported twice. A non-file type
    ''' resets the ID to -1, so in the sequence file 5, directory 7, file 5, the second selection of
    ''' file 5 loads again.
    ''' </summary>
    Public Sub Nacist(ByVal IDFile As Integer, ByVal Typ As Files.Enums.ObjectTypes)
        If Me.iIDFile = IDFile Then Exit Sub
        If Not Typ = Files.Enums.ObjectTypes.File Then
            Me.iIDFile = -1
            ShowNoAvail()
            Exit Sub
        End If
        Me.iIDFile = IDFile
        Nacist()
    End Sub

    Private Sub Nacist()

        If iIDFile = -1 Then
            ShowNoAvail()
            Exit Sub
        End If

        Select Case Me.iIDTyp

            Case Files.Enums.ObjectTypes.File
                ' Layout is suspended while the browser content changes and is resumed after the
                ' extension check.
                Me.WebBrowser1.SuspendLayout()
                Me.WebBrowser1.IsAccessible = False

                Me.ClearTempFiles()
                Dim fi As New Files.File.sFileInfo(Me.iIDFile)


                ' A file with an empty extension goes straight to the label without trying any
                ' viewer.
                If Len(fi.F_Pripona) > 0 Then
                    ShowPreview()
                Else
                    ShowNoAvail()
                End If


                Me.WebBrowser1.ResumeLayout()
            Case Files.Enums.ObjectTypes.Directory
                ShowNoAvail()
            Case Files.Enums.ObjectTypes.Profile
                ShowNoAvail()
        End Select

    End Sub


    ''' <summary>
    ''' Creates viewtmp if it is missing, otherwise deletes every file in it. Any exception, such as
    ''' a file still held open, is swallowed so the preview can continue.
    ''' </summary>
    Private Sub ClearTempFiles()
        Try
            If Not IO.Directory.Exists(Application.StartupPath & "\viewtmp") Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\viewtmp")
            Else
                Dim dir As New IO.DirectoryInfo(Application.StartupPath & "\viewtmp")
                Dim allfiles() As IO.FileInfo = dir.GetFiles()
                For ii As Integer = 0 To allfiles.Length - 1
                    IO.File.Delete(allfiles(ii).FullName)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ShowPreview()
        Dim fi As New Files.File.sFileInfo(iIDFile)
        ' Lower-casing lets ".JPG" match ".jpg" and reach ShowImage. The extension is compared
        ' with its leading dot.
        Dim Ext As String = LCase(fi.F_Pripona)

        If Ext = ".pdf" Then
            Me.ShowFile()
        ElseIf Ext = ".txt" Then
            Me.ShowFile()
        ElseIf Ext = ".xml" Then
            Me.ShowFile()
        ElseIf Ext = ".csv" Then
            Me.ShowFile()
        ElseIf Ext = ".eml" Then
            Me.ShowFile()
        ElseIf Ext = ".cpx" Then
            Me.ShowFile()
        ElseIf Ext = ".tmp" Then
            Me.ShowFile()
        ElseIf Ext = ".msc" Then
            Me.ShowFile()

        ElseIf Ext = ".htm" Then
            Me.ShowFile()
        ElseIf Ext = ".html" Then
            Me.ShowFile()
        ElseIf Ext = ".h" Then
            Me.ShowFile()
        ElseIf Ext = ".sql" Then
            Me.ShowFile()
        ElseIf Ext = ".licx" Then
            Me.ShowFile()
        ElseIf Ext = ".vb" Then
            Me.ShowFile()
        ElseIf Ext = ".sln" Then
            Me.ShowFile()
        ElseIf Ext = ".resx" Then
            Me.ShowFile()
        ElseIf Ext = ".cs" Then
            Me.ShowFile()
        ElseIf Ext = ".user" Then
            Me.ShowFile()

        ElseIf Ext = ".jpg" Then
            Me.ShowImage()
        ElseIf Ext = ".jpeg" Then
            Me.ShowImage()
        ElseIf Ext = ".bmp" Then
            Me.ShowImage()
        ElseIf Ext = ".gif" Then
            Me.ShowImage()
        ElseIf Ext = ".png" Then
            Me.ShowImage()
        ElseIf Ext = ".wmf" Then
            Me.ShowImage()
        ElseIf Ext = ".tif" Then
            Me.ShowImage()

        Else
            Me.ShowNoAvail()
        End If
    End Sub

    Private Sub ShowFile()
        Dim file As New Files.File
        Dim fi As New Files.File.sFileInfo(iIDFile)
        ' The GUID gives each export a distinct name, such as report_<guid>.pdf, even if an older
        ' copy could not be deleted.
        Dim newPath As String = TempFilePath(fi.F_Nazev & "_" & Guid.NewGuid.ToString & "" & fi.F_Pripona)
        If Not fi.Encrypted Then
            file.Export(Me.iIDFile, newPath, "")
            WebBrowser1.Navigate(newPath)
        Else
            Me.ShowNoAvail()
            Exit Sub
        End If
        WebBrowser1.Visible = True
        ImgPicture.Visible = False
        Label1.Visible = False
    End Sub

    Private Sub ShowStream()
        Dim file As New Files.File
        Dim fi As New Files.File.sFileInfo(iIDFile)
        Dim newPath As String = TempFilePath(fi.F_Nazev & "_" & Guid.NewGuid.ToString & "" & fi.F_Pripona)
        If Not fi.Encrypted Then
            ' Gives the browser the loaded stream directly rather than exporting a temp file.
            Dim mem As New System.IO.MemoryStream
            Me.WebBrowser1.DocumentStream = file.LoadStream(Me.iIDFile)
        Else
            Me.ShowNoAvail()
        End If
        WebBrowser1.Visible = True
        ImgPicture.Visible = False
        Label1.Visible = False
    End Sub

    Private Sub ShowImage()
        Dim file As New Files.File

        Dim fi As New Files.File.sFileInfo(iIDFile)
        If Not fi.Encrypted Then
            ' The old image and stream are captured first and disposed only after the new image is
            ' assigned, so the picture box never shows a disposed image.
            Dim oldImage As Image = ImgPicture.Image
            Dim oldStream As System.IO.Stream = Me.imgStream
            Me.imgStream = file.LoadStream(iIDFile)
            ImgPicture.Image = Image.FromStream(Me.imgStream)
            If oldImage IsNot Nothing Then oldImage.Dispose()
            If oldStream IsNot Nothing Then oldStream.Dispose()
            ' A copy is also exported to viewtmp under the plain name plus extension.
            file.Export(iIDFile, TempFilePath(fi.F_Nazev & fi.F_Pripona), "")
        Else
            Me.ShowNoAvail()
            Exit Sub
        End If
        WebBrowser1.Visible = False
        ImgPicture.Visible = True
        Label1.Visible = False
    End Sub

    Private Function TempFilePath(ByVal fileName As String) As String
        Dim tempDir As String = IO.Path.GetFullPath(Application.StartupPath & "\viewtmp")
        ' GetFileName drops any directory parts, so "..\x.txt" becomes "x.txt" inside viewtmp. The
        ' prefix check then throws if the normalised path still falls outside the folder.
        Dim fullPath As String = IO.Path.GetFullPath(IO.Path.Combine(tempDir, IO.Path.GetFileName(fileName)))
        If Not fullPath.StartsWith(tempDir & IO.Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
            Throw New IO.IOException("Invalid file name.")
        End If
        Return fullPath
    End Function

    Private Sub ShowNoAvail()
        WebBrowser1.Visible = False
        ImgPicture.Visible = False
        Label1.Visible = True
    End Sub

    ''' <summary>
    ''' All three controls fill the whole area, so visibility alone decides which one is seen. The
    ''' label is shown first.
    ''' </summary>
    Private Sub FilePreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        WebBrowser1.Visible = False
        ImgPicture.Visible = False
        Label1.Visible = True

        WebBrowser1.Dock = DockStyle.Fill
        Label1.Dock = DockStyle.Fill
        ImgPicture.Dock = DockStyle.Fill
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
