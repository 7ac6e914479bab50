Namespace Utils
''' <summary>
''' Souborove pomucky.
''' </summary>
Public Class UtilsIO

    ''' <summary>Obsah souboru jako pole bajtu.</summary>
    Public Shared Function FileToByte(ByVal FileName As String) As Byte()
        Return System.IO.File.ReadAllBytes(FileName)
    End Function

End Class
End Namespace
