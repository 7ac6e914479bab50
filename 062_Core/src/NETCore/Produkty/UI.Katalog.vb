' Reads one catalogue text of a product through the shared helper KatalogHodnota.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class UI
    ''' <summary>Nazev katalogu produktu (SKLAD_Produkty.Katalog_Nazev).</summary>
    Public Shared Function KatalogNazev(ByVal IDProdukt As Integer) As String
        Return KatalogHodnota("Katalog_Nazev", IDProdukt)
    End Function

    ''' <summary>Strana katalogu produktu (SKLAD_Produkty.Katalog_Strana).</summary>
    Public Shared Function KatalogStrana(ByVal IDProdukt As Integer) As String
        Return KatalogHodnota("Katalog_Strana", IDProdukt)
    End Function

    Private Shared Function KatalogHodnota(ByVal Sloupec As String, ByVal IDProdukt As Integer) As String
        ' The column name is spliced into the text, so only the fixed names passed above are used.
        ' A NULL column gives '' from isnull, and a Nothing result becomes "" through & "".
        Return Database.Scalar("SELECT isnull(" & Sloupec & ",'') FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDProdukt) & ""
    End Function
End Class
End Namespace
