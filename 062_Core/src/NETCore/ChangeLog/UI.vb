Namespace NETCore.ChangeLog
''' <summary>
''' Zobrazeni zaznamu zmen.
''' </summary>
Public Class UI
    ''' <summary>Otevre zaznam zmen jako okno vlastnene oknem Owner.</summary>
    Public Shared Sub ShowChangeLog(ByVal Owner As Form)
        Dim f As New frmChangeLog
        f.Show(Owner)
    End Sub

    ''' <summary>Otevre zaznam zmen zaznamu ID druhu RecordType jako okno vlastnene oknem Owner.</summary>
    Public Shared Sub ShowChangeLog(ByVal RecordType As Enums.RecordTypes, ByVal ID As Integer, ByVal Owner As Form)
        Dim f As New frmChangeLog(RecordType, ID)
        f.Show(Owner)
    End Sub
End Class
End Namespace
