Imports System.Data.SqlClient
Namespace NETCore.Warehouse
''' <summary>
''' Vydejky: vydej objednavky odberatele z pripravy expedice (008 pv_Detail).
''' </summary>
Partial Public Class Vydejka

    ''' <summary>
    ''' Zalozi vydejku odberateli a prijemci objednavky IDObjednavka ze skladu sezeni a vyda na ni
    ''' z karet toho skladu polozky objednavky s mnozstvim k expedici (Mnozstvi_Expedovat); to se
    ''' polozce pricte k dodanemu a vynuluje. Cena polozky je cena z objednavky, s AktualizovatCenu
    ''' pultova cena produktu (SKLAD_Produkty_Ceny, hladina 0), ma-li ji. Vraci ID vydejky (-1, kdyz
    ''' objednavka nema co expedovat).
    ''' </summary>
    Public Shared Function CreateFromOrder(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDObjednavka As Integer, ByVal AktualizovatCenu As Boolean) As Integer
        Dim Polozky As New DataTable
        Dim cm As New SqlCommand("SELECT P.ID, P.ID_Produkt, isnull(P.ID_MJednotka,-1) AS ID_MJ, P.Mnozstvi_Expedovat, P.Poznamka, " &
                                 "CASE WHEN @Aktualizovat=1 AND C.Cena_Prodejni IS NOT NULL THEN C.Cena_Prodejni ELSE isnull(P.Cena_MJ_PoSleve,0) END AS Cena, " &
                                 "isnull(K.ID,-1) AS ID_Karta, O.ID_Kontakt, isnull(O.ID_Prijemce,O.ID_Kontakt) AS ID_Prijemce " &
                                 "FROM OBJEDNAVKY_Polozky P INNER JOIN OBJEDNAVKY O ON O.ID = P.ID_Objednavka " &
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
            Database.Close(cm)
        End Try
        If Polozky.Rows.Count = 0 Then Return -1

        Dim r0 As DataRow = Polozky.Rows(0)
        Dim ID As Integer = Create(Session, CInt(Val(r0("ID_Kontakt") & "")), CInt(Val(r0("ID_Prijemce") & "")), Enums.DruhVydeje.BeznyVydej, Session.IDSklad, False, IDObjednavka)
        If ID < 1 Then Return -1
        For Each r As DataRow In Polozky.Rows
            Dim Mnozstvi As Double = CDbl(r("Mnozstvi_Expedovat"))
            Dim Cena As Double = CDbl(r("Cena"))
            If CreateItem(Session, ID, CInt(r("ID_Produkt")), CInt(r("ID_Karta")), CInt(r("ID_MJ")), Mnozstvi, r("Poznamka") & "", Cena, Cena, Cena, -1, 0, False, -1, True, IDObjednavka) > 0 Then
                Prikaz("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Dodano = isnull(Mnozstvi_Dodano,0) + Mnozstvi_Expedovat, Mnozstvi_Expedovat = 0 WHERE ID=@P0", CInt(r("ID")))
            End If
        Next
        Return ID
    End Function
End Class
End Namespace
