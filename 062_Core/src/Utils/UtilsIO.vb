Namespace Utils
''' <summary>
''' Souborove pomucky.
''' </summary>
Public Class UtilsIO

    ''' <summary>Obsah souboru jako pole bajtu.</summary>
    Public Shared Function FileToByte(ByVal FileName As String) As Byte()
        Return System.IO.File.ReadAllBytes(FileName)
    End Function

    ''' <summary>Pole bajtu jako proud pro cteni (napr. obrazek z databaze).</summary>
    Public Shared Function ByteToStream(ByVal Data As Byte()) As System.IO.Stream
        Return New System.IO.MemoryStream(Data)
    End Function

End Class
End Namespace
