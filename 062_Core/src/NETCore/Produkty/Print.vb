Imports System.Data.SqlClient

Namespace NETCore.Produkty
''' <summary>
''' Skladovy stitek produktu: tiskopis stitku karty produktu (SKLAD_Produkty.ID_Stitek), jinak
''' vychozi tiskopis skladoveho stitku (SET_ID 100018014 v Z_SYSTEM_GLOBAL_SETTING; chybejici = -1).
''' </summary>
Public Class Print

    ''' <summary>Nastaveni skladoveho stitku: IDLabel je ID tiskopisu, -1 zadny; Tisknout1ksStitku tiskne jeden stitek misto stitku po kusech.</summary>
    Public Class NastaveniSkladovyStitek
        Public IDLabel As Integer = -1
        Public Tisknout1ksStitku As Boolean = False
    End Class

    ''' <summary>Stitek karty produktu IDProdukt (SKLAD_Produkty.ID_Stitek, Stitek_Tisk1ks); zapisem se karte nastavi.</summary>
    Public Shared Property GetNastaveniSkladovyStitek(ByVal IDProdukt As Integer) As NastaveniSkladovyStitek
        Get
            Dim cm As New SqlCommand("SELECT ID_Stitek, Stitek_Tisk1ks FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
            Dim rd As SqlDataReader = Nothing
            Try
                cm.Parameters.AddWithValue("@ID", IDProdukt)
                rd = cm.ExecuteReader
                Dim r As New NastaveniSkladovyStitek
                If rd.Read Then
                    r.IDLabel = If(IsDBNull(rd("ID_Stitek")), -1, CInt(rd("ID_Stitek")))
                    r.Tisknout1ksStitku = Val(rd("Stitek_Tisk1ks") & "") = 1
                End If
                Return r
            Finally
                Database.Close(rd, cm)
            End Try
        End Get
        Set(ByVal value As NastaveniSkladovyStitek)
            Database.Execute("UPDATE SKLAD_Produkty SET ID_Stitek=@Stitek, Stitek_Tisk1ks=@Jeden WHERE ID=@ID", "@Stitek", value.IDLabel, "@Jeden", If(value.Tisknout1ksStitku, 1, 0), "@ID", IDProdukt)
        End Set
    End Property

    Public Shared Function GetDefaultNastaveniSkladovyStitek() As NastaveniSkladovyStitek
        Dim v = Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@ID", "@ID", 100018014) & ""
        Dim IDLabel As Integer
        Return New NastaveniSkladovyStitek With {.IDLabel = If(Integer.TryParse(v, IDLabel), IDLabel, -1)}
    End Function

End Class
End Namespace
