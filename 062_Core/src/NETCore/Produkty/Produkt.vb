Namespace NETCore.Produkty
''' <summary>
''' Produkty (SKLAD_Produkty): udaje drzi Core.Shared.NETCore.Produkty.Produkt (038).
''' </summary>
Public Class Produkt
    Inherits Core.[Shared].NETCore.Produkty.Produkt

    ''' <summary>Karta produktu ID ma zamek cen (SKLAD_Produkty.Price_Locked = 1).</summary>
    Public Shared ReadOnly Property Price_LockedCen(ByVal ID As Integer) As Boolean
        Get
            Dim cm As New SqlCommand("SELECT isnull(Price_Locked,0) FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return Val(cm.ExecuteScalar & "") = 1
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property

End Class
End Namespace
