' Defines the serializable replies of the file-storage operations. fsResponse carries an
' fsReponseStatus and error text. Each other class pairs one payload with that fsResponse in a
' field named Response; the payload is a stored file name, a File description, a byte block or an
' existence flag. The constructors take the payload first and the fsResponse second, and copy both
' without checks.
Imports System.Web

Namespace ClassesFS

''' <summary>
''' Status starts at fsReponseStatus._NA and ErrText empty, but the only constructor replaces both,
''' and deserialization runs neither.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class fsResponse
    <System.Runtime.Serialization.DataMember()> Public Status As fsReponseStatus = fsReponseStatus._NA
    <System.Runtime.Serialization.DataMember()> Public ErrText As String = ""

    Public Sub New(ByVal Status As fsReponseStatus, ByVal ErrText As String)
        Me.Status = Status
        Me.ErrText = ErrText
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class UploadFileResponse
    <System.Runtime.Serialization.DataMember()> Public Response As fsResponse
    <System.Runtime.Serialization.DataMember()> Public StoredFileName As String = ""

    Public Sub New(ByVal iStoredFileName As String, ByVal iResponse As fsResponse)
        StoredFileName = iStoredFileName
        Response = iResponse
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class FileInfoResponse
    <System.Runtime.Serialization.DataMember()> Public File As File
    <System.Runtime.Serialization.DataMember()> Public Response As fsResponse

    Public Sub New(ByVal iFile As File, ByVal iResponse As fsResponse)
        File = iFile
        Response = iResponse
    End Sub

End Class

''' <summary>
''' Same shape as FileInfoResponse; being a separate class gives this operation its own contract
''' type.
''' </summary>
<System.Runtime.Serialization.DataContract> _
Public Class DownloadFileBeginResponse
    <System.Runtime.Serialization.DataMember()> Public File As File
    <System.Runtime.Serialization.DataMember()> Public Response As fsResponse

    Public Sub New(ByVal iFile As File, ByVal iResponse As fsResponse)
        File = iFile
        Response = iResponse
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class DownloadFileBlockResponse
    <System.Runtime.Serialization.DataMember()> Public Data() As Byte
    <System.Runtime.Serialization.DataMember()> Public Response As fsResponse

    ''' <summary>
    ''' Data keeps the caller's array reference rather than a copy, so changes to that array before
    ''' serialization show up in the reply.
    ''' </summary>
    Public Sub New(ByVal iData() As Byte, ByVal iResponse As fsResponse)
        Data = iData
        Response = iResponse
    End Sub

End Class

<System.Runtime.Serialization.DataContract> _
Public Class FileExistResponse
    ''' <summary>
    ''' FileExist has no initializer and is False unless True is passed, so Response has to be read
    ''' to tell a False answer from a failed call.
    ''' </summary>
    <System.Runtime.Serialization.DataMember()> Public FileExist As Boolean
    <System.Runtime.Serialization.DataMember()> Public Response As fsResponse

    Public Sub New(ByVal iFileExist As Boolean, ByVal iResponse As fsResponse)
        FileExist = iFileExist
        Response = iResponse
    End Sub

End Class

End Namespace
