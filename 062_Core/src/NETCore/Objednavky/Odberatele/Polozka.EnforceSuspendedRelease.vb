' Maps an order item's ForceRelease column to a Boolean and stores it as 1 or 0.
Imports System.Data.SqlClient
Namespace NETCore.Objednavky.Odberatele
Partial Public Class Polozka

    ''' <summary>Polozka se uvolni i z objednavky s pozastavenou expedici (OBJEDNAVKY_Polozky.ForceRelease).</summary>
    Public Shared Property EnforceSuspendedRelease(ByVal ID As Integer) As Boolean
        Get
            ' isnull in Mnozstvi turns a NULL flag into 0, so only a stored 1 reads True.
            Return Mnozstvi(ID, "ForceRelease", "OBJEDNAVKY_Polozky") = 1
        End Get
        Set(ByVal value As Boolean)
            Database.Execute("UPDATE OBJEDNAVKY_Polozky SET ForceRelease=@H WHERE ID=@ID", "@H", If(value, 1, 0), "@ID", ID)
        End Set
    End Property
End Class
End Namespace
