' Reads the per-unit prices of a document item and its stock document from DOKLADY_Polozky. Castka
' fills a CastkyPolozky from one row. IDSkladovyDoklad returns the ID_Prijemka link or -1.
Namespace NETCore.Warehouse
''' <summary>Polozka skladoveho dokladu (DOKLADY_Polozky): jeji castky a skladovy doklad.</summary>
Public Class Polozka
    ''' <summary>Castky polozky za MJ: nakupni (skladova), prodejni a prodejni po sleve.</summary>
    Public Class CastkyPolozky
        Public Castka_NakupMJ As Double
        Public Castka_ProdejMJ As Double
        Public Castka_ProdejMJ_PoSleve As Double
        ''' <summary>Prodejni castky v mene dokladu.</summary>
        Public Castka_ProdejMJCizi As Double
        Public Castka_ProdejMJ_PoSleveCizi As Double
    End Class

    ''' <summary>
    ''' Returns an all-zero CastkyPolozky when no row matches, because fields are only set after
    ''' rd.Read succeeds.
    ''' </summary>
    Public Shared Function Castka(ByVal ID As Integer) As CastkyPolozky
        Dim r As New CastkyPolozky
        Dim cm As New SqlCommand("SELECT Cena_MJ_Nakupni, Cena_MJ, Cena_MJ_PoSleve FROM DOKLADY_Polozky WHERE ID=@ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            rd = cm.ExecuteReader
            If rd.Read Then
                ' The & "" turns a NULL into an empty string before cSysnum converts it.
                r.Castka_NakupMJ = Database.cSysnum(rd("Cena_MJ_Nakupni") & "")
                r.Castka_ProdejMJ = Database.cSysnum(rd("Cena_MJ") & "")
                r.Castka_ProdejMJ_PoSleve = Database.cSysnum(rd("Cena_MJ_PoSleve") & "")
                ' The foreign-currency fields are copied from the base prices, not read from a
                ' separate column. For example, a Cena_MJ of 120 gives a Castka_ProdejMJCizi of
                ' 120.
                r.Castka_ProdejMJCizi = r.Castka_ProdejMJ
                r.Castka_ProdejMJ_PoSleveCizi = r.Castka_ProdejMJ_PoSleve
            End If
        Finally
            Database.Close(rd, cm)
        End Try
        Return r
    End Function

    ''' <summary>Skladovy doklad (DOKLADY_Prijemky) polozky; -1 zadny.</summary>
    Public Shared Function IDSkladovyDoklad(ByVal ID As Integer) As Integer
        ' isnull maps an item with no ID_Prijemka to -1.
        Return Database.ScalarID("SELECT isnull(ID_Prijemka,-1) FROM DOKLADY_Polozky WHERE ID=@ID", "@ID", ID)
    End Function
End Class
End Namespace
