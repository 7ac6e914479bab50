''' <summary>
''' Delegate for a sub that receives a file type and a file name, both as strings.
''' </summary>
Friend Delegate Sub SelectDataFileDelegate(ByVal FileType As String, ByVal FileName As String)
