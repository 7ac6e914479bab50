Imports System.Data.SqlClient

Namespace NETCore.Produkty
''' <summary>
''' Skladovy stitek produktu: tiskopis stitku karty produktu (SKLAD_Produkty.ID_Stitek), jinak
''' vychozi tiskopis skladoveho stitku (SET_ID 100018014 v Z_SYSTEM_GLOBAL_SETTING; chybejici = -1).
''' </summary>
Public Class Print

    ''' <summary>Nastaveni skladoveho stitku: IDLabel je ID tiskopisu, -1 zadny.</summary>
    Public Class NastaveniSkladovyStitek
        Public IDLabel As Integer = -1
    End Class

    Public Shared Function GetNastaveniSkladovyStitek(ByVal IDProdukt As Integer) As NastaveniSkladovyStitek
        Dim cm As New SqlCommand("SELECT ID_Stitek FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDProdukt)
            Dim v = cm.ExecuteScalar
            Return New NastaveniSkladovyStitek With {.IDLabel = If(v Is Nothing OrElse IsDBNull(v), -1, CInt(v))}
        Finally
            Database.Close(cm)
        End Try
    End Function

    Public Shared Function GetDefaultNastaveniSkladovyStitek() As NastaveniSkladovyStitek
        Dim cm As New SqlCommand("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", 100018014)
            Dim v = cm.ExecuteScalar & ""
            Return New NastaveniSkladovyStitek With {.IDLabel = If(IsNumeric(v), CInt(v), -1)}
        Finally
            Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
