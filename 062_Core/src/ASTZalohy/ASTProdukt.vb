Imports System.Data.SqlClient
Namespace ASTZalohy
''' <summary>Produkty se zalohou na obal: produkt (podprodukt) s kartou zaloh AST_Karty zalohu uctuje.</summary>
Public Class ASTProdukt
    ''' <summary>Produkt IDProdukt ma kartu zaloh (AST_Karty.IDPodprodukt nebo IDProdukt), prodej se zalohou uctuje.</summary>
    Public Shared Function UctovatZalohu(ByVal IDProdukt As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT count(*) FROM AST_Karty WHERE IDPodprodukt=@ID OR IDProdukt=@ID", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDProdukt)
            Return CInt(cm.ExecuteScalar) > 0
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
