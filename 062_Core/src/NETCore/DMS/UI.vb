Namespace NETCore.DMS
''' <summary>
''' Prilohy dokladu (FILES) v samostatnem okne: seznam souboru dokladu ID daneho druhu.
''' </summary>
Public Class UI

    Public Shared Sub ShowFiles(ByVal ID As Integer, ByVal Typ As IO.Files.Enums.AttachDocType)
        Using f As New Form With {.Text = "Přílohy", .Width = 500, .Height = 350, .StartPosition = FormStartPosition.CenterParent}
            Dim Seznam As New FilesView With {.Dock = DockStyle.Fill}
            f.Controls.Add(Seznam)
            Seznam.Nacist(ID, Typ)
            f.ShowDialog()
        End Using
    End Sub

End Class
End Namespace
