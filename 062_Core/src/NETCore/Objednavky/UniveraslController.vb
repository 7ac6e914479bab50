Imports System.Data.SqlClient
Namespace NETCore.Objednavky
''' <summary>Spolecne funkce objednavek odberatelu i dodavatelu (popis polozky do zaznamu zmen, 053).</summary>
Public Class UniveraslController

    ''' <summary>
    ''' Popis polozky objednavky ID: kod a nazev produktu (nebo text polozky) a mnozstvi; SCislemObjednavky
    ''' pripoji cislo objednavky.
    ''' </summary>
    Public Shared Function ItemText(ByVal ID As Integer, ByVal SCislemObjednavky As Boolean) As String
        Dim cm As New SqlCommand("SELECT isnull(Pr.Kod_Zbozi,''), isnull(Pr.Nazev_Polozky, isnull(P.Produkt_Text,'')), isnull(P.Mnozstvi,0), isnull(O.Cislo_Objednavky,'') FROM OBJEDNAVKY_Polozky P LEFT JOIN SKLAD_Produkty Pr ON Pr.ID=P.ID_Produkt LEFT JOIN OBJEDNAVKY O ON O.ID=P.ID_Objednavka WHERE P.ID=@ID", Database.Connection)
        Dim dr As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            dr = cm.ExecuteReader
            If Not dr.Read Then Return ""
            Dim T As String = Trim(dr(0) & " " & dr(1)) & ", " & CDbl(dr(2)).ToString("0.###")
            If SCislemObjednavky AndAlso (dr(3) & "") <> "" Then T &= " (" & dr(3) & ")"
            Return T
        Finally
            Database.Close(dr, cm)
        End Try
    End Function
End Class
End Namespace
