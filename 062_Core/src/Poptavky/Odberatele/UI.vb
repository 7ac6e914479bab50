Namespace Poptavky.Odberatele
''' <summary>Polozky poptavek.</summary>
Public Class UI

    ''' <summary>Typ polozky poptavky ID (POPTAVKY_Polozky.ID_Typ); -1, neni-li polozka.</summary>
    Public Shared Function TypPolozky(ByVal ID As Integer) As Enums.TypPolozky
        Dim cm As New SqlCommand("SELECT ID_Typ FROM POPTAVKY_Polozky WHERE ID=@ID", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        Try
            Return CType(CInt(Val(cm.ExecuteScalar() & "")), Enums.TypPolozky)
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
