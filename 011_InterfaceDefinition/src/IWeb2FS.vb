' Declares a WCF file-transfer contract in which each file operation takes an AccessCode. Uploads
' span UploadFileBegin, UploadFile and UploadFileCommit, which all repeat FileName and TotalSize
' because no upload handle passes between them; downloads pair GetFileInfo with DownloadFileBlock
' reads at a Long Offset.
Imports InterfaceDefinition.ClassesFS
Imports System.ServiceModel

<ServiceContract()> _
Public Interface IWeb2FS

    '-----------------------------------------------------------------------------------------------
    <OperationContract()> _
    Function UploadFileBegin(ByVal AccessCode As String, ByVal FileName As String, ByVal TotalSize As Long) As fsResponse
    <OperationContract()> _
    Function UploadFile(ByVal AccessCode As String, ByVal FileName As String, ByVal TotalSize As Long, ByVal Data() As Byte) As fsResponse
    <OperationContract()> _
    Function UploadFileCommit(ByVal AccessCode As String, ByVal FileName As String, ByVal OverWrite As Boolean, ByVal TotalSize As Long) As UploadFileResponse
    <OperationContract()> _
    Function GetFileInfo(ByVal AccessCode As String, ByVal FileName As String) As FileInfoResponse
    ''' <summary>
    ''' Offset is Long but BlockSize is Integer, so files larger than Integer.MaxValue bytes stay
    ''' addressable while each block stays within Integer range; reading 65,536-byte blocks means
    ''' offsets 0, 65,536, 131,072 and so on.
    ''' </summary>
    <OperationContract()> _
    Function DownloadFileBlock(ByVal AccessCode As String, ByVal FileInfo As File, ByVal Offset As Long, ByVal BlockSize As Integer) As DownloadFileBlockResponse
    <OperationContract()> _
    Function DeleteFile(ByVal AccessCode As String, ByVal FileName As String) As fsResponse
    <OperationContract()> _
    Function CheckFileExist(ByVal AccessCode As String, ByVal FileName As String) As FileExistResponse
    <OperationContract()> _
    Function GetVersion() As String
    <OperationContract()> _
    Function SendMail(ByVal mailto As String, ByVal subject As String, ByVal body As String, ByVal ishtml As Boolean) As Boolean

End Interface
