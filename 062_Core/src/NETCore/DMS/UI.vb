Namespace NETCore.DMS
''' <summary>Soubory prilozene k dokladum (FILES).</summary>
Public Class UI
    ''' <summary>Otevre okno se soubory prilozenymi k dokladu ID druhu Typ.</summary>
    Public Shared Sub ShowFiles(ByVal ID As Integer, ByVal Typ As IO.Files.Enums.AttachDocType)
        Dim f As New Form With {.Text = Ixleza.Controls.TSaver.TranslateObject("Přílohy"), .Size = New Size(420, 300)}
        Dim Seznam As New FilesView With {.Dock = DockStyle.Fill}
        f.Controls.Add(Seznam)
        Seznam.Nacist(ID, Typ)
        f.Show()
    End Sub
End Class
End Namespace
