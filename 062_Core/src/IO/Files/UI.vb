Namespace IO.Files
''' <summary>
''' Zobrazeni souboru manazeru souboru: velikost jako text a vlastnosti souboru.
''' </summary>
Public Class UI

    ''' <summary>Velikost v bajtech jako text: B do 1 KB, pak KB, MB a GB (po 1024).</summary>
    Public Shared Function FileSizeToString(ByVal Size As Double) As String
        If Size < 1024 Then Return Format(Size, "#0") & " B"
        If Size < 1024 ^ 2 Then Return Format(Size / 1024, "#0") & " KB"
        If Size < 1024 ^ 3 Then Return Format(Size / 1024 ^ 2, "#0.0") & " MB"
        Return Format(Size / 1024 ^ 3, "#0.0") & " GB"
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
