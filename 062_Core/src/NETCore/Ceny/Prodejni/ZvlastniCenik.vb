Namespace NETCore.Ceny.Prodejni
''' <summary>
''' Zvlastni (individualni) ceny zakaznika (SYSTEM_Kontakty_Indivceny).
''' </summary>
Public Class ZvlastniCenik

    ''' <summary>
    ''' Hlidani minimalni marze u individualni ceny ID: False ji vypina (VypnoutMinMarzi = 1),
    ''' bez nastaveni se hlida.
    ''' </summary>
    Public Shared Property CheckMinimumProfit(ByVal ID As Integer) As Boolean
        Get
            Dim cm As New SqlCommand("SELECT isnull(VypnoutMinMarzi,0) FROM SYSTEM_Kontakty_Indivceny WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return Val(cm.ExecuteScalar & "") <> 1
            Finally
                Database.Close(cm)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Dim cm As New SqlCommand("UPDATE SYSTEM_Kontakty_Indivceny SET VypnoutMinMarzi=@V WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@V", If(value, 0, 1))
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property

End Class
End Namespace
