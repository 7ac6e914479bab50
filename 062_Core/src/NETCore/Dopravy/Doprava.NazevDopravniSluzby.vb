Namespace NETCore.Dopravy
Partial Public Class Doprava
    ''' <summary>Nazev dopravni sluzby (trasy, jako Nazev); neexistujici da "".</summary>
    Public Shared Function NazevDopravniSluzby(ByVal ID As Integer) As String
        Return Nazev(ID)
    End Function
End Class
End Namespace
