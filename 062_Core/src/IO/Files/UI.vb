Namespace IO.Files
''' <summary>
''' Zobrazeni udaju o souborech: velikost jako text a vlastnosti souboru.
''' </summary>
Public Class UI
    ''' <summary>Velikost souboru v bajtech jako text: B, kB, MB nebo GB (jedno desetinne misto).</summary>
    Public Shared Function FileSizeToString(ByVal Size As Long) As String
        If Size < 1024 Then Return Size & " B"
        Dim Jednotky() As String = {"kB", "MB", "GB"}
        Dim v As Double = Size
        Dim i As Integer = -1
        Do
            v /= 1024
            i += 1
        Loop While v >= 1024 AndAlso i < Jednotky.Length - 1
        Return Format(v, "0.0") & " " & Jednotky(i)
    End Function

    ''' <summary>Ukaze vlastnosti souboru (nazev, druh, velikost, slozka, vlozeno, sifrovani).</summary>
    Public Shared Sub ShowFileProperty(ByVal ID As Integer, ByVal Modal As Boolean)
        Dim fi As New File.sFileInfo(ID)
        If fi.ID = -1 Then Exit Sub
        Ixleza.Controls.UI.MsgboxTranslated(fi.F_Nazev & fi.F_Pripona & vbCrLf &
            FileTypeInfo.GetFileTypeInfo(fi.F_Pripona).Popis & vbCrLf &
            FileSizeToString(fi.F_Velikost) & vbCrLf &
            Core.IO.Folders.UI.GetFolderFullPath(fi.IDFolder) & vbCrLf &
            fi.Datum_Insert & vbCrLf &
            If(fi.Encrypted, "Šifrováno (" & fi.Encrypted_Alg.ToString() & ")", "Nešifrováno"), MsgBoxStyle.Information, Nothing, "")
    End Sub
End Class
End Namespace
