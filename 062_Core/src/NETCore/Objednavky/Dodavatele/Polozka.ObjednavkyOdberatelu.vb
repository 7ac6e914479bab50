' Returns the customer order items that one supplier order item covers. It reads the distinct
' ID_PolozkaOdberatele values from that item's OBJEDNAVKY_Polozky_Vazby link rows and keeps only
' positive ones.
Namespace NETCore.Objednavky.Dodavatele
Partial Public Class Polozka
    ''' <summary>
    ''' Polozky objednavek odberatelu, ktere polozka IDPolozka objednavky dodavatele kryje
    ''' (OBJEDNAVKY_Polozky_Vazby.ID_PolozkaOdberatele; 053 frmAutomateOrders).
    ''' </summary>
    Public Shared Function ObjednavkyOdberatelu(ByVal IDPolozka As Integer) As List(Of Integer)
        Dim Vysledek As New List(Of Integer)
        Dim cm As New SqlCommand("SELECT DISTINCT ID_PolozkaOdberatele FROM OBJEDNAVKY_Polozky_Vazby WHERE ID_Polozka=@ID AND ID_PolozkaOdberatele>0", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", IDPolozka)
            rd = cm.ExecuteReader
            While rd.Read
                Vysledek.Add(CInt(rd(0)))
            End While
        Finally
            ' Runs even when the query throws. An item with no links gives an empty list, never
            ' Nothing.
            Database.Close(rd, cm)
        End Try
        Return Vysledek
    End Function
End Class
End Namespace
