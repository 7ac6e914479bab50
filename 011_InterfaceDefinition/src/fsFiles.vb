' Gives shared access to the file store. StorePath reads the folder from the UserImagesPath app
' setting on first use and returns it with a trailing backslash on every read. FileInfo turns a
' file name inside that folder into a ClassesFS.File. The path lives in one public shared field,
' so an assignment by any caller changes it for the whole application.
Imports System.Web

Public Class fsFiles

    Public Shared ReadOnly Property AccessCode() As String
        Get
            Return "ACCESS_CODE_PLACEHOLDER"
        End Get
    End Property

    Public Shared iStorePath As String = ""
    Public Shared Property StorePath() As String
        Get
            ' An empty or Nothing value, including one assigned through the setter, makes the next
            ' read load the setting again.
            If String.IsNullOrEmpty(iStorePath) Then
                ' Appending an empty string turns a missing setting (Nothing) into a string so
                ' EndsWith cannot fail; the stored path is then just a backslash.
                iStorePath = System.Configuration.ConfigurationManager.AppSettings("UserImagesPath") & ""
                If Not iStorePath.EndsWith("\") Then
                    iStorePath = iStorePath & "\"
                End If
            End If
            ' Repeated on every read because the setter stores values unchanged, e.g. an assigned
            ' "D:\files" is returned, and kept, as "D:\files\".
            If Not iStorePath.EndsWith("\") Then
                iStorePath = iStorePath & "\"
            End If
            Return iStorePath
        End Get
        Set(ByVal value As String)
            iStorePath = value
        End Set
    End Property

    Public Shared ReadOnly Property FileInfo(ByVal FileName As String) As ClassesFS.File
        Get
            Try
                ' Creating a FileInfo does not touch the disk, but reading Length for a missing
                ' file throws, so a missing or unreadable file ends in the Catch and yields a File
                ' whose Valid is False.
                Dim i As New System.IO.FileInfo(StorePath & FileName)
                Return New ClassesFS.File(i.Name, i.Extension, i.Length, i.CreationTime, i.LastAccessTime, i.LastWriteTime, i.FullName)
            Catch ex As Exception
                Return New ClassesFS.File
            End Try
        End Get
    End Property

End Class
