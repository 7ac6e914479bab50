Namespace NETCore.Partneri.Dodavatel
''' <summary>
''' Dodavatel podle druhu jeho on-line sluzby (seznamy prijatych dokladu a dodacich listu 009: import
''' dokladu od dodavatele).
''' </summary>
Partial Public Class Dodavatel

    ''' <summary>ID prvniho kontaktu, jehoz on-line sluzba (SYSTEM_Kontakty.OnlineWSType) je Typ; -1, kdyz zadny neni.</summary>
    Public Shared Function GetPartnerByWSType(ByVal Typ As OnLine.Suppliers) As Integer
        Return Database.ScalarID("SELECT min(ID) FROM SYSTEM_Kontakty WHERE OnlineWSType=@Typ", "@Typ", CInt(Typ))
    End Function

End Class
End Namespace
