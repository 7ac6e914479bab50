Imports System.Data.SqlClient
Namespace ASTZalohy
''' <summary>
''' Karty zaloh na obaly (AST_Karty): stav v mernych jednotkach a hodnota zustatku jedne karty.
''' </summary>
Public Class UI

    ''' <summary>Pohyby karty v MJ: nakup (prijem), prodej (vydej), vraceni a zustatek.</summary>
    Public Class StavKarty
        Public MJPrijem As Double
        Public MJVydej As Double
        Public MJVraceniZakaznik As Double
        Public MJVraceniDodavatel As Double
        Public MJZustatek As Double
    End Class

    ''' <summary>Hodnota zustatku karty.</summary>
    Public Class HodnotaKarty
        Public HodnotaZustatek As Double
    End Class

    ''' <summary>Stav karty s danym ID; karta, ktera neni, ma vsude nulu.</summary>
    Public Shared Function GetStavKarty(ByVal IDKarta As Integer) As StavKarty
        Dim Stav As New StavKarty
        Dim Cmd As New SqlCommand("SELECT MJ_Nakup, MJ_Prodej, MJ_Vraceni_Zakaznik, MJ_Vraceni_Dodavatel, MJ_Zustatek FROM AST_Karty WHERE ID=@ID", NETCore.Database.Connection)
        Cmd.Parameters.AddWithValue("@ID", IDKarta)
        Dim DR As SqlDataReader = Cmd.ExecuteReader
        If DR.Read Then
            Stav.MJPrijem = Cislo(DR("MJ_Nakup"))
            Stav.MJVydej = Cislo(DR("MJ_Prodej"))
            Stav.MJVraceniZakaznik = Cislo(DR("MJ_Vraceni_Zakaznik"))
            Stav.MJVraceniDodavatel = Cislo(DR("MJ_Vraceni_Dodavatel"))
            Stav.MJZustatek = Cislo(DR("MJ_Zustatek"))
        End If
        NETCore.Database.Close(DR, Cmd)
        Return Stav
    End Function

    ''' <summary>Hodnota zustatku karty s danym ID; karta, ktera neni, ma nulu.</summary>
    Public Shared Function GetHodnotaKarty(ByVal IDKarta As Integer) As HodnotaKarty
        Dim Cmd As New SqlCommand("SELECT Hodnota_Zustatek FROM AST_Karty WHERE ID=@ID", NETCore.Database.Connection)
        Cmd.Parameters.AddWithValue("@ID", IDKarta)
        Dim Hodnota As New HodnotaKarty With {.HodnotaZustatek = Cislo(Cmd.ExecuteScalar)}
        NETCore.Database.Close(Cmd)
        Return Hodnota
    End Function

    ''' <summary>
    ''' Cislo z databaze; NULL a zadny radek jsou nula. Val cte jen desetinnou tecku, proto se
    ''' hodnota nepise jako text v aktualni kulture (v ceske by Val ztratil cast za carkou).
    ''' </summary>
    Private Shared Function Cislo(ByVal Hodnota As Object) As Double
        Return Val(Convert.ToString(Hodnota, Globalization.CultureInfo.InvariantCulture))
    End Function

End Class
End Namespace
