Imports System.Data.SqlClient

Namespace NETCore.Ceny.Nakupni
''' <summary>Nakupni (pevna) cena produktu (SKLAD_Produkty.Cena_Nakupni).</summary>
Public Class Produktove

    ''' <summary>Nakupni cena produktu IDProdukt v zakladni mene; bez ceny 0.</summary>
    Public Shared Property NakupniCena(ByVal IDProdukt As Integer) As Double
        Get
            Return Database.cSysnum(Database.Scalar("SELECT Cena_Nakupni FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDProdukt) & "")
        End Get
        Set(ByVal value As Double)
            Database.Execute("UPDATE SKLAD_Produkty SET Cena_Nakupni=@C WHERE ID=@ID", "@C", value, "@ID", IDProdukt)
        End Set
    End Property

End Class
End Namespace
