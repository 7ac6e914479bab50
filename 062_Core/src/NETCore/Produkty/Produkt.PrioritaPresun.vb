Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Produkt

    ''' <summary>Skupina ma vlastni poradi dodavatelu svych produktu (SKLAD_Produkty.IndividualniPriorita).</summary>
    Public Shared Property IndividualniPriorita(ByVal IDSkupina As Integer) As Boolean
        Get
            Return Val(Database.Scalar("SELECT isnull(IndividualniPriorita,0) FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDSkupina) & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Database.Execute("UPDATE SKLAD_Produkty SET IndividualniPriorita=@Hodnota WHERE ID=@ID", "@Hodnota", If(value, 1, 0), "@ID", IDSkupina)
        End Set
    End Property

    ''' <summary>Produkt lze presunout do skupiny IDSkupina: je to karta skupiny (bez nadrazene) a produkt v ni jeste neni.</summary>
    Public Shared Function CanBeMoved(ByVal IDProdukt As Integer, ByVal IDSkupina As Integer) As Boolean
        If IDSkupina < 1 OrElse IDSkupina = IDProdukt Then Return False
        Return CInt(Database.Scalar("SELECT COUNT(*) FROM SKLAD_Produkty S WHERE S.ID=@Skupina AND isnull(S.ID_Parent,-1)<1 AND NOT EXISTS (SELECT 1 FROM SKLAD_Produkty P WHERE P.ID=@ID AND P.ID_Parent=@Skupina)", "@Skupina", IDSkupina, "@ID", IDProdukt)) > 0
    End Function

    ''' <summary>Presune produkt do skupiny IDSkupina (SKLAD_Produkty.ID_Parent); True, kdyz to lze.</summary>
    Public Shared Function Move(ByVal IDProdukt As Integer, ByVal IDSkupina As Integer) As Boolean
        If Not CanBeMoved(IDProdukt, IDSkupina) Then Return False
        Return Database.Execute("UPDATE SKLAD_Produkty SET ID_Parent=@Skupina WHERE ID=@ID", "@Skupina", IDSkupina, "@ID", IDProdukt) > 0
    End Function

End Class
End Namespace
