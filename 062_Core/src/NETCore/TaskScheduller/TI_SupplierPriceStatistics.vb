' Copies each product's current purchase price, with its supplier and today's day, month and year,
' into the archive table in one batched command.
Namespace NETCore.TaskScheduller
''' <summary>
''' Uloha statistiky nakupnich cen dodavatelu: ulozi dnesni nakupni ceny produktu
''' (SKLAD_Produkty.Cena_Nakupni) do archivu SKLAD_Produkty_BuyPriceArchivation.
''' </summary>
Public Class TI_SupplierPriceStatistics
    Public Sub RunTask()
        ' Deleting today's rows first means a second run on the same day replaces that day's
        ' snapshot instead of duplicating it. Products without a supplier or with a zero price are
        ' skipped.
        Dim cm As New SqlCommand("DELETE FROM SKLAD_Produkty_BuyPriceArchivation WHERE [Day]=@D AND [Month]=@M AND [Year]=@Y; " &
                                 "INSERT INTO SKLAD_Produkty_BuyPriceArchivation (IDSupplier, IDProduct, Price, [Day], [Month], [Year]) " &
                                 "SELECT ID_Dodavatel, ID, Cena_Nakupni, @D, @M, @Y FROM SKLAD_Produkty WHERE ID_Dodavatel>0 AND Cena_Nakupni>0", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@D", Today.Day)
            cm.Parameters.AddWithValue("@M", Today.Month)
            cm.Parameters.AddWithValue("@Y", Today.Year)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
