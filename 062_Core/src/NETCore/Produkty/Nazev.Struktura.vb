' Builds one string that places a product card in the structure: group name, subgroup name,
' assortment name and goods code, read through left joins.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Nazev
    ''' <summary>
    ''' Zarazeni skupiny zbozi IDSkupina (SKLAD_Produkty) ve strukture: nazvy skupiny, podskupiny,
    ''' sortimentu a kod zbozi oddelene Oddelovac.
    ''' </summary>
    Public Shared Function Struktura(ByVal IDSkupina As Integer, ByVal Oddelovac As String) As String
        Dim cm As New SqlCommand("SELECT g.Nazev, pg.Nazev, so.Nazev, s.Kod_Zbozi FROM SKLAD_Produkty s LEFT JOIN SKLAD_CIS_ProduktoveSkupiny g ON g.ID=s.ID_Skupina " &
                                 "LEFT JOIN SKLAD_CIS_ProduktoveSkupiny pg ON pg.ID=s.ID_Podskupina LEFT JOIN SKLAD_CIS_Sortimenty so ON so.ID=s.ID_Sortiment WHERE s.ID=@ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", IDSkupina)
            rd = cm.ExecuteReader
            ' If no card has this ID, the result is an empty string.
            If Not rd.Read Then Return ""
            ' Blank or NULL parts are dropped before joining. With Oddelovac " / " and no
            ' subgroup, the result looks like "Group / Assortment / Code".
            Return String.Join(Oddelovac, Enumerable.Range(0, 4).Select(Function(i) Trim(rd(i) & "")).Where(Function(t) t <> ""))
        Finally
            Database.Close(rd, cm)
        End Try
    End Function
End Class
End Namespace
