Imports System.Data.SqlClient
Namespace NETCore.Produkty
''' <summary>
''' Cislo vyrobce v kartach produktu (SKLAD_Produkty.ID_Vyrobce): TecDoc cislo znacky
''' (TECDOC_Brands.TecDoc_ID), jejiz nazev je znacka karty (TecDoc_BrandName).
''' </summary>
Public Class ID_Vyrobce
    ''' <summary>Doplni cislo vyrobce do karet; JenNoveKarty jen do karet, ktere ho jeste nemaji.</summary>
    Public Shared Sub Update_ID_Vyrobce(ByVal JenNoveKarty As Boolean)
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty SET ID_Vyrobce=(SELECT min(B.TecDoc_ID) FROM TECDOC_Brands B WHERE B.Name=SKLAD_Produkty.TecDoc_BrandName) " &
                                 "WHERE isnull(TecDoc_BrandName,'')<>'' AND (@Jen=0 OR isnull(ID_Vyrobce,0)<=0)", Database.Connection)
        Try
            cm.CommandTimeout = 0
            cm.Parameters.AddWithValue("@Jen", If(JenNoveKarty, 1, 0))
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
