Namespace NETCore.Ceny
''' <summary>
''' Okna nastaveni cen: globalni cenove hladiny a cenove oblasti.
''' </summary>
Public Class UI

    Public Shared Sub ShowEditGlobalCenHladiny()
        Dim f As New frmCenoveHladiny
        f.ShowDialog()
    End Sub

    Public Shared Sub ShowEditGlobalCenOblasti()
        Dim f As New frmCenoveOblasti
        f.ShowDialog()
    End Sub

End Class
End Namespace
