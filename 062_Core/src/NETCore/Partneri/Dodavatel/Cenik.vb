Namespace NETCore.Partneri.Dodavatel
''' <summary>
''' Ceniky dodavatele: bezny cenik (SYSTEM_Kontakty_Cenik), cenik cenovych portalu
''' (SYSTEM_Kontakty_CenikEP) a cenik originalnich dilu (SYSTEM_Kontakty_CenikOE).
''' </summary>
Public Class Cenik

    Friend Shared Sub Provest(ByVal Sql As String, ByVal ID As Integer)
        Dim cm As New SqlCommand(Sql, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Smaze cely cenik dodavatele.</summary>
    Public Shared Sub Clear(ByVal IDDodavatel As Integer)
        Provest("DELETE FROM SYSTEM_Kontakty_Cenik WHERE ID_Kontakt=@ID", IDDodavatel)
    End Sub

    ''' <summary>Zrusi pevne nakupni ceny produktu dodavatele (SKLAD_Produkty.Price_PevnaNakupni).</summary>
    Public Shared Sub VynulovatPevneNakupniCeny(ByVal IDDodavatel As Integer)
        Provest("UPDATE SKLAD_Produkty SET Price_PevnaNakupni=NULL WHERE ID_Dodavatel=@ID", IDDodavatel)
    End Sub

End Class

Public Class CenikEP

    ''' <summary>Dodavatel polozky ceniku cenovych portalu; -1, kdyz polozka neni.</summary>
    Public Shared Function IDSupplier(ByVal IDPolozka As Integer) As Integer
        Dim cm As New SqlCommand("SELECT ID_Kontakt FROM SYSTEM_Kontakty_CenikEP WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDPolozka)
            Dim v As Integer = CInt(Val(cm.ExecuteScalar & ""))
            Return If(v > 0, v, -1)
        Finally
            Database.Close(cm)
        End Try
    End Function

    Public Shared Sub Delete(ByVal IDPolozka As Integer)
        Cenik.Provest("DELETE FROM SYSTEM_Kontakty_CenikEP WHERE ID=@ID", IDPolozka)
    End Sub

    Public Shared Sub Clear(ByVal IDDodavatel As Integer)
        Cenik.Provest("DELETE FROM SYSTEM_Kontakty_CenikEP WHERE ID_Kontakt=@ID", IDDodavatel)
    End Sub

End Class

Public Class CenikOE

    Public Shared Sub Clear(ByVal IDDodavatel As Integer)
        Cenik.Provest("DELETE FROM SYSTEM_Kontakty_CenikOE WHERE ID_Partner=@ID", IDDodavatel)
    End Sub

End Class
End Namespace
