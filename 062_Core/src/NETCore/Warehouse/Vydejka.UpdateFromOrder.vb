' Adds an order's items awaiting dispatch to an existing dispatch note, or hands over to
' CreateFromOrder when no note is given. Rows are first read into a DataTable, and the command is
' closed before any writes. Each row then becomes a note item issued from stock at once.
Imports System.Data.SqlClient
Namespace NETCore.Warehouse
''' <summary>
''' Vydejky: dalsi objednavka odberatele do jiz zalozene vydejky (053 realizace objednavek).
''' </summary>
Partial Public Class Vydejka

    ''' <summary>
    ''' Vyda do vydejky IDVydejka polozky objednavky IDObjednavka s mnozstvim k expedici
    ''' (Mnozstvi_Expedovat) jako CreateFromOrder; to se polozce pricte k dodanemu a vynuluje.
    ''' Vraci ID vydejky.
    ''' </summary>
    Public Shared Function UpdateFromOrder(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDObjednavka As Integer, ByVal IDVydejka As Integer, ByVal AktualizovatCenu As Boolean) As Integer
        If IDVydejka < 1 Then Return CreateFromOrder(Session, IDObjednavka, AktualizovatCenu)
        Dim Polozky As New DataTable
        ' Price example: an order price of 90 and a base-level price of 100 give 100 when
        ' AktualizovatCenu is set, and 90 otherwise. A product with no card in the session
        ' warehouse gets ID_Karta -1.
        Dim cm As New SqlCommand("SELECT P.ID, P.ID_Produkt, isnull(P.ID_MJednotka,-1) AS ID_MJ, P.Mnozstvi_Expedovat, P.Poznamka, " &
                                 "CASE WHEN @Aktualizovat=1 AND C.Cena_Prodejni IS NOT NULL THEN C.Cena_Prodejni ELSE isnull(P.Cena_MJ_PoSleve,0) END AS Cena, " &
                                 "isnull(K.ID,-1) AS ID_Karta " &
                                 "FROM OBJEDNAVKY_Polozky P " &
                                 "LEFT JOIN SKLAD_Karty K ON K.ID_Produkt = P.ID_Produkt AND K.ID_Sklad = @Sklad " &
                                 "LEFT JOIN SKLAD_Produkty_Ceny C ON C.ID_Produkt = P.ID_Produkt AND C.ID_Hladina = 0 AND isnull(C.ID_Area,-1) = -1 " &
                                 "WHERE P.ID_Objednavka = @ID AND P.Mnozstvi_Expedovat > 0 ORDER BY P.ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDObjednavka)
            cm.Parameters.AddWithValue("@Sklad", Session.IDSklad)
            cm.Parameters.AddWithValue("@Aktualizovat", If(AktualizovatCenu, 1, 0))
            Using da As New SqlDataAdapter(cm)
                da.Fill(Polozky)
            End Using
        Finally
            ' Runs even if Fill throws, so Database.Close always receives the command.
            Database.Close(cm)
        End Try
        For Each r As DataRow In Polozky.Rows
            Dim Cena As Double = CDbl(r("Cena"))
            If CreateItem(Session, IDVydejka, CInt(r("ID_Produkt")), CInt(r("ID_Karta")), CInt(r("ID_MJ")), CDbl(r("Mnozstvi_Expedovat")), r("Poznamka") & "", Cena, Cena, Cena, -1, 0, False, -1, True, IDObjednavka) > 0 Then
                ' Only a created item moves its quantity into Mnozstvi_Dodano and resets it, so a
                ' failed row stays pending for a later run.
                Prikaz("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Dodano = isnull(Mnozstvi_Dodano,0) + Mnozstvi_Expedovat, Mnozstvi_Expedovat = 0 WHERE ID=@P0", CInt(r("ID")))
            End If
        Next
        ' The given note ID is returned even when no row was added.
        Return IDVydejka
    End Function
End Class
End Namespace
