Namespace ObchodniPripady
''' <summary>
''' Obchodni pripady z jinych casti: karta pripadu se otevira pres NETCore.ObchodniPripady.Pripad.
''' </summary>
Public Class UI

    ''' <summary>Otevre kartu obchodniho pripadu ID (cast ObchodniPripady).</summary>
    Public Shared Sub Edit(ByVal ID As Integer)
        NETCore.ObchodniPripady.Pripad.ActiveClass.Open(ID)
    End Sub

End Class
End Namespace
