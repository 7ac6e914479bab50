Imports System.Data.SqlClient
Namespace ASTZalohy
''' <summary>Produkty se zalohou na obal: produkt (podprodukt) s kartou zaloh AST_Karty zalohu uctuje.</summary>
Public Class ASTProdukt
    ''' <summary>Produkt IDProdukt ma kartu zaloh (AST_Karty.IDPodprodukt nebo IDProdukt), prodej se zalohou uctuje.</summary>
    Public Shared Function UctovatZalohu(ByVal IDProdukt As Integer) As Boolean
        Return CInt(NETCore.Database.Scalar("SELECT count(*) FROM AST_Karty WHERE IDPodprodukt=@ID OR IDProdukt=@ID", "@ID", IDProdukt)) > 0
    End Function
End Class
End Namespace
