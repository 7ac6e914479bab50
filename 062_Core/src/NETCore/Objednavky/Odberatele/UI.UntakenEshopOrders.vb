Imports System.Data.SqlClient
Namespace NETCore.Objednavky.Odberatele
Partial Public Class UI

    ''' <summary>
    ''' Pocet neprevzatych polozek objednavek z e-shopu (uzivatel -55 nebo -61) strediska relace
    ''' za posledni ctyri dny, ktere zbyva dodat a nikdo je jeste neprevzal (IDResitel); prave ty
    ''' ukazuje prehled e-shopovych objednavek (053 frmEshopOrdersInfo).
    ''' </summary>
    Public Shared ReadOnly Property UntakenEshopOrders As Integer
        Get
            Dim cm As New SqlCommand("SELECT count(*) FROM OBJEDNAVKY JOIN OBJEDNAVKY_Polozky ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " &
                                     "WHERE OBJEDNAVKY.ID_Typ = 1 AND OBJEDNAVKY.ID_Stredisko = @IDStredisko AND " &
                                     "OBJEDNAVKY.Datum between dateadd(day,-4, GetDate()) and dateadd(hour,1,GetDate()) AND " &
                                     "OBJEDNAVKY.ID_Uzivatel in (-55, -61) AND isnull(OBJEDNAVKY_Polozky.IDResitel,-1) = -1 AND " &
                                     "isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@IDStredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
                Return CInt(cm.ExecuteScalar())
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property
End Class
End Namespace
