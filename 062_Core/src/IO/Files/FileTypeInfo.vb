' Builds display information for a file extension: the extension normalized, a generic description
' and three icons. Every extension gets the same system logo icon, at 16, 32 and 48 pixels.
Namespace IO.Files
''' <summary>
''' Typ souboru podle pripony: popis a ikona (16x16 a 32x32).
''' </summary>
Public Class FileTypeInfo
    Public Class FileType
        Public ReadOnly Property Pripona As String
        Public ReadOnly Property Popis As String
        Public ReadOnly Property Ikona_16_16 As Icon
        Public ReadOnly Property Ikona_32_32 As Icon
        Public ReadOnly Property Ikona_48_48 As Icon

        Public Sub New(ByVal Pripona As String)
            ' " .PDF" becomes "pdf", with Popis "Soubor PDF"; Nothing gives "".
            Me.Pripona = LCase(Trim(Pripona & "")).TrimStart("."c)
            Popis = "Soubor " & UCase(Me.Pripona)
            Ikona_32_32 = New Icon(SystemIcons.WinLogo, 32, 32)
            Ikona_16_16 = New Icon(SystemIcons.WinLogo, 16, 16)
            Ikona_48_48 = New Icon(SystemIcons.WinLogo, 48, 48)
        End Sub
    End Class

    Public Shared Function GetFileTypeInfo(ByVal Pripona As String) As FileType
        Return New FileType(Pripona)
    End Function
End Class
End Namespace
