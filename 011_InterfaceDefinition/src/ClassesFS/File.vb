' Describes one stored file for transfer, carrying its name, extension, size, timestamps and full
' storage path. Valid tells whether the object was filled from real data. The parameterized
' constructor sets Valid True. The parameterless one leaves every field at its default (dates at
' DateTime.MinValue) with Valid False, and fsFiles.FileInfo returns that form when reading the
' file fails.
Namespace ClassesFS

<System.Runtime.Serialization.DataContract> _
Public Class File
    <System.Runtime.Serialization.DataMember()> Public FileName As String = ""
    <System.Runtime.Serialization.DataMember()> Public FileExt As String = ""
    <System.Runtime.Serialization.DataMember()> Public FileSize As Long = 0
    <System.Runtime.Serialization.DataMember()> Public CreationTime As Date = New Date
    <System.Runtime.Serialization.DataMember()> Public LastAccessTime As Date = New Date
    <System.Runtime.Serialization.DataMember()> Public LastChangeTime As Date = New Date
    <System.Runtime.Serialization.DataMember()> Public FileFullStoragePath As String = ""
    <System.Runtime.Serialization.DataMember()> Public Valid As Boolean = False

    Public Sub New(ByVal iFileName As String, ByVal iFileExt As String, ByVal iFileSize As Long, ByVal iCreationTime As Date, ByVal iLastAccessTime As Date, ByVal iLastChangeTime As Date, ByVal iFileFullStoragePath As String)
        ' Only name and extension are trimmed, e.g. " a.txt " becomes "a.txt"; the storage path is
        ' kept exactly as passed.
        FileName = Trim(iFileName)
        FileExt = Trim(iFileExt)
        FileSize = iFileSize
        CreationTime = iCreationTime
        LastAccessTime = iLastAccessTime
        LastChangeTime = iLastChangeTime
        FileFullStoragePath = iFileFullStoragePath
        Valid = True
    End Sub

    Public Sub New()
        Valid = False
    End Sub

End Class

End Namespace
