' Fills a combo with the distinct, non-empty TecDoc brand names of level-1 product cards, in
' alphabetical order.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Skupina

    ''' <summary>Naplni vyber znackami, ktere skupiny zbozi nesou (SKLAD_Produkty ID_Level=1, TecDoc_BrandName), abecedne.</summary>
    Public Shared Sub GetBrandList(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Dim cm As New SqlCommand("SELECT DISTINCT TecDoc_BrandName FROM SKLAD_Produkty WHERE ID_Level=1 AND len(isnull(TecDoc_BrandName,''))>0 ORDER BY TecDoc_BrandName", Database.Connection)
        ' Existing items are cleared first, so repeated calls do not pile up entries.
        Cbo.Items.Clear()
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            While rd.Read
                ' The trimmed brand name serves as both the item value and its display text.
                Cbo.Items.Add(Trim(rd(0) & ""), Trim(rd(0) & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
    End Sub

End Class
End Namespace
