Imports System.Data.SqlClient
Namespace NETCore.Produkty
''' <summary>Slouceni skladovych karet (008 frmMergeStockCard).</summary>
Public Class Slucovani

    ''' <summary>
    ''' Slouci kartu IDKartaSloucit (produkt IDProduktSloucit) do karty IDKartaPonechat: jeji pohyby
    ''' (DOKLADY_Polozky) prejdou na ponechanou kartu a jeji produkt, zustatek se pricte a karta se
    ''' smaze. S Ucto prejdou na ponechany produkt i ostatni polozky dokladu produktu; s Archivovat
    ''' se slouceny produkt archivuje.
    ''' </summary>
    Public Shared Sub SloucitKarty(ByVal IDKartaPonechat As Integer, ByVal IDProduktSloucit As Integer, ByVal IDKartaSloucit As Integer, ByVal Ucto As Boolean, ByVal Archivovat As Boolean)
        If IDKartaPonechat = IDKartaSloucit Then Exit Sub
        Dim cm As New SqlCommand("UPDATE SKLAD_Karty SET MJ_FIFO = isnull(MJ_FIFO,0) + isnull((SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@Sloucit),0) WHERE ID=@Ponechat; " &
                                 "UPDATE DOKLADY_Polozky SET ID_SkladKarta=@Ponechat, ID_Produkt=(SELECT ID_Produkt FROM SKLAD_Karty WHERE ID=@Ponechat) WHERE ID_SkladKarta=@Sloucit OR (@Ucto=1 AND ID_Produkt=@Produkt); " &
                                 "DELETE FROM SKLAD_Karty WHERE ID=@Sloucit; " &
                                 "UPDATE SKLAD_Produkty SET Archivace=1 WHERE ID=@Produkt AND @Archivovat=1", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Ponechat", IDKartaPonechat)
            cm.Parameters.AddWithValue("@Sloucit", IDKartaSloucit)
            cm.Parameters.AddWithValue("@Produkt", IDProduktSloucit)
            cm.Parameters.AddWithValue("@Ucto", If(Ucto, 1, 0))
            cm.Parameters.AddWithValue("@Archivovat", If(Archivovat, 1, 0))
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>
    ''' Oprava pohybu skupiny IDSkupina (karta skupiny 008): polozky dokladu na kartach produktu skupiny,
    ''' jejichz produkt se neshoduje s produktem karty (napr. po slouceni karet), dostanou produkt sve karty.
    ''' </summary>
    Public Shared Sub OpravitChybnePohyby(ByVal IDSkupina As Integer)
        Dim cm As New SqlCommand("UPDATE DOKLADY_Polozky SET ID_Produkt=(SELECT SKLAD_Karty.ID_Produkt FROM SKLAD_Karty WHERE SKLAD_Karty.ID=DOKLADY_Polozky.ID_SkladKarta) " &
                                 "WHERE ID_SkladKarta IN (SELECT SKLAD_Karty.ID FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Produkty.ID=@Skupina OR SKLAD_Produkty.ID_Parent=@Skupina) " &
                                 "AND isnull(ID_Produkt,-1) <> (SELECT SKLAD_Karty.ID_Produkt FROM SKLAD_Karty WHERE SKLAD_Karty.ID=DOKLADY_Polozky.ID_SkladKarta)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
