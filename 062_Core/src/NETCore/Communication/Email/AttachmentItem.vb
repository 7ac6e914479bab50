Namespace NETCore.Communication.Email
''' <summary>
''' Priloha zpravy: soubor s plnou cestou.
''' </summary>
Public Class AttachmentItem
    Public ReadOnly Property FileFullPath As String

    Public Sub New(ByVal FileFullPath As String)
        Me.FileFullPath = FileFullPath
    End Sub

    ''' <summary>Nazev souboru bez cesty (oddelovac \ i /).</summary>
    Public ReadOnly Property FileName As String
        Get
            Return Global.System.IO.Path.GetFileName(FileFullPath.Replace("\", "/"))
        End Get
    End Property
End Class
End Namespace
