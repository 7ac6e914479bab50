' Reads the stock a supplier holds for one product group, summed per branch, from the supplier
' stock table into a list of Detail rows ordered by branch name.
Imports System.Data.SqlClient

Namespace NETCore.Partneri.Dodavatel
Partial Public Class StavySkladu
    ''' <summary>Stav skladu dodavatele na jedne jeho pobocce.</summary>
    Public Class Detail
        Public Property IDPobocka As Integer
        Public Property Pobocka As String = ""
        Public Property Stav As Double
    End Class

    ''' <summary>Stavy produktu skupiny IDSkupina u dodavatele IDDodavatel po pobockach (SYSTEM_Kontakty_Dodavatele_StavSkladu).</summary>
    Public Shared Function StavDetailni(ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer) As List(Of Detail)
        Dim r As New List(Of Detail)
        ' Null branch numbers and names are grouped as 0 and "", so rows without a branch form a
        ' single entry, and null quantities count as 0 in the sum.
        Dim cm As New SqlCommand("SELECT isnull(IDPobocka,0), isnull(Pobocka,''), sum(isnull(MJ_Skladem,0)) FROM SYSTEM_Kontakty_Dodavatele_StavSkladu " &
                                 "WHERE ID_Skupina=@Skupina AND ID_Partner=@Dodavatel GROUP BY isnull(IDPobocka,0), isnull(Pobocka,'') ORDER BY isnull(Pobocka,'')", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Dodavatel", IDDodavatel)
            rd = cm.ExecuteReader
            While rd.Read
                r.Add(New Detail With {.IDPobocka = CInt(rd(0)), .Pobocka = rd(1) & "", .Stav = Database.cSysnum(rd(2) & "")})
            End While
        Finally
            ' Runs even when the query fails, so the reader and command are closed on every path.
            Database.Close(rd, cm)
        End Try
        Return r
    End Function
End Class
End Namespace
