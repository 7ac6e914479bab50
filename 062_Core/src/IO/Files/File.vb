Namespace IO.Files
''' <summary>
''' Soubory ulozene v databazi a jejich zapis na disk.
''' </summary>
Public Class File
    ''' <summary>
    ''' Zapise data do souboru FileName ve slozce Folder (existujici soubor prepise) a vrati jeho
    ''' plnou cestu; bez dat se nic nezapise a vraci se "".
    ''' </summary>
    Public Function ExportToDisc(ByVal Data As Byte(), ByVal Folder As String, ByVal FileName As String) As String
        If Data Is Nothing Then Return ""
        Dim FullPath As String = Global.System.IO.Path.Combine(Folder, FileName)
        Global.System.IO.File.WriteAllBytes(FullPath, Data)
        Return FullPath
    End Function
End Class
End Namespace
