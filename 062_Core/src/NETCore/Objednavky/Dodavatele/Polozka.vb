' These are shared helpers over supplier order items in OBJEDNAVKY_Polozky, keyed by item ID, and
' over their link rows in OBJEDNAVKY_Polozky_Vazby to customer order items. All writes go through
' Provest, which binds @ID and, when a value is given, @H. ItemState derives a state from
' quantities. UpdateCustomerOrders recomputes Objednano on the customer items reached through this
' item's link rows.
Namespace NETCore.Objednavky.Dodavatele
''' <summary>Polozky objednavek u dodavatelu (OBJEDNAVKY_Polozky).</summary>
Public Class Polozka

    ''' <summary>Stav polozky podle dodaneho a zruseneho mnozstvi.</summary>
    Public Shared Function ItemState(ByVal ID As Integer) As Enums.OrderItemState
        Dim cm As New SqlCommand("SELECT isnull(Mnozstvi,0), isnull(Mnozstvi_Dodano,0)+isnull(Mnozstvi_Zruseno,0) FROM OBJEDNAVKY_Polozky WHERE ID=@ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            rd = cm.ExecuteReader
            ' A missing row, or a delivered plus cancelled sum of zero or less, gives NotWorking.
            If Not rd.Read OrElse CDbl(rd(1)) <= 0 Then Return Enums.OrderItemState.NotWorking
            ' For example, Mnozstvi 10 with Dodano 4 and Zruseno 2 gives 6, so Partly; 6+4=10
            ' gives Done, and so does 12.
            Return If(CDbl(rd(1)) >= CDbl(rd(0)), Enums.OrderItemState.Done, Enums.OrderItemState.Partly)
        Finally
            Database.Close(rd, cm)
        End Try
    End Function

    ''' <summary>Smaze polozku s jejimi vazbami na objednavky odberatelu.</summary>
    Public Shared Sub Delete(ByVal ID As Integer)
        ' Link rows are deleted first, so none are left pointing at the removed item ID.
        For Each Sql As String In {"DELETE FROM OBJEDNAVKY_Polozky_Vazby WHERE ID_Polozka=@ID", "DELETE FROM OBJEDNAVKY_Polozky WHERE ID=@ID"}
            Provest(Sql, ID, Nothing)
        Next
    End Sub

    ''' <summary>Termin dodani polozky (OBJEDNAVKY_Polozky.Termin_Dodani).</summary>
    Public Shared WriteOnly Property TerminDodani(ByVal ID As Integer) As Date
        Set(ByVal value As Date)
            Provest("UPDATE OBJEDNAVKY_Polozky SET Termin_Dodani=@H WHERE ID=@ID", ID, value)
        End Set
    End Property

    ''' <summary>Objednavka, do niz polozka patri; nastavenim se polozka presune.</summary>
    Public Shared Property IDObjednavka(ByVal ID As Integer) As Integer
        Get
            ' The value is concatenated with "" before Val, so a missing row or NULL reads as 0.
            Return CInt(Val(Database.Scalar("SELECT ID_Objednavka FROM OBJEDNAVKY_Polozky WHERE ID=@ID", "@ID", ID) & ""))
        End Get
        Set(ByVal value As Integer)
            Provest("UPDATE OBJEDNAVKY_Polozky SET ID_Objednavka=@H WHERE ID=@ID", ID, value)
        End Set
    End Property

    ''' <summary>
    ''' Po zmene vazeb polozky IDPolozka: polozky objednavek odberatelu, na ktere vazby ukazuji,
    ''' jsou objednane u dodavatele (OBJEDNAVKY_Polozky.Objednano = soucet vazeb).
    ''' </summary>
    Public Shared Sub UpdateCustomerOrders(ByVal IDPolozka As Integer)
        ' Each linked customer item gets the sum over all link rows pointing at it, from any
        ' supplier item. Customer item 7 linked by items A (3) and B (2) gets 5. Items whose links
        ' Delete already removed are not reached.
        Provest("UPDATE OBJEDNAVKY_Polozky SET Objednano=(SELECT sum(isnull(V.Mnozstvi,0)) FROM OBJEDNAVKY_Polozky_Vazby V WHERE V.ID_PolozkaOdberatele=OBJEDNAVKY_Polozky.ID) " &
                "WHERE ID IN (SELECT ID_PolozkaOdberatele FROM OBJEDNAVKY_Polozky_Vazby WHERE ID_Polozka=@ID)", IDPolozka, Nothing)
    End Sub

    Private Shared Sub Provest(ByVal Sql As String, ByVal ID As Integer, ByVal Hodnota As Object)
        Dim cm As New SqlCommand(Sql, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            If Hodnota IsNot Nothing Then cm.Parameters.AddWithValue("@H", Hodnota)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
