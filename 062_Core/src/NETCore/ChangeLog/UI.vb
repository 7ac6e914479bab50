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
End Class
End Namespace
