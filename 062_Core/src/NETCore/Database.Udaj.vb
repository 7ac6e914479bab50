Namespace NETCore
Partial Public Class Database

    ''' <summary>
    ''' Hodnota sloupce Sloupec radku ID tabulky Tabulka (obe jmena z kodu volajici tridy, Tabulka
    ''' i s WITH (NOLOCK)); NULL i zadny radek je Vychozi. Ctou ji jednosloupcove vlastnosti trid
    ''' nad jednou tabulkou (doklad, vydejka, reklamace, polozka zpetneho listu).
    ''' </summary>
    Friend Shared Function Udaj(ByVal Tabulka As String, ByVal Sloupec As String, ByVal ID As Integer, Optional ByVal Vychozi As Object = Nothing) As Object
        Return If(Hodnota("SELECT " & Sloupec & " FROM " & Tabulka & " WHERE ID=@ID", "@ID", ID), Vychozi)
    End Function

    ''' <summary>Cele cislo sloupce (viz Udaj); NULL i zadny radek je -1.</summary>
    Friend Shared Function UdajID(ByVal Tabulka As String, ByVal Sloupec As String, ByVal ID As Integer) As Integer
        Return CInt(Val(Udaj(Tabulka, Sloupec, ID, -1) & ""))
    End Function

    ''' <summary>Zapise Hodnota (Nothing jako NULL) do sloupce Sloupec radku ID tabulky Tabulka.</summary>
    Friend Shared Sub ZapsatUdaj(ByVal Tabulka As String, ByVal Sloupec As String, ByVal ID As Integer, ByVal Hodnota As Object)
        Execute("UPDATE " & Tabulka & " SET " & Sloupec & "=@H WHERE ID=@ID", "@H", Hodnota, "@ID", ID)
    End Sub

End Class
End Namespace
