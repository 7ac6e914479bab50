Namespace NETCore.Partneri.Dodavatel
''' <summary>
''' Dodavatel podle druhu jeho on-line sluzby (seznamy prijatych dokladu a dodacich listu 009: import
''' dokladu od dodavatele).
''' </summary>
Partial Public Class Dodavatel

    ''' <summary>ID prvniho kontaktu, jehoz on-line sluzba (SYSTEM_Kontakty.OnlineWSType) je Typ; -1, kdyz zadny neni.</summary>
    Public Shared Function GetPartnerByWSType(ByVal Typ As OnLine.Suppliers) As Integer
        Dim v As Object = Database.Scalar("SELECT min(ID) FROM SYSTEM_Kontakty WHERE OnlineWSType=@Typ", "@Typ", CInt(Typ))
        If v Is Nothing OrElse IsDBNull(v) Then Return -1
        Return CInt(v)
    End Function

End Class
End Namespace
