Imports System.Data.SqlClient
Namespace NETCore.Produkty
''' <summary>Slouceni skladovych karet (008 frmMergeStockCard).</summary>
Public Class Slucovani

    ''' <summary>
    ''' Slouci kartu IDKartaSloucit (produkt IDProduktSloucit) do karty IDKartaPonechat: jeji pohyby
    ''' (DOKLADY_Polozky, DOKLADY_Prevody_Polozky) prejdou na ponechanou kartu a jeji produkt, zustatek
    ''' se pricte a karta se smaze. S Ucto prejdou na ponechany produkt i ostatni polozky dokladu
    ''' produktu (na svych kartach); s Archivovat se slouceny produkt archivuje.
    ''' </summary>
    Public Shared Sub SloucitKarty(ByVal IDKartaPonechat As Integer, ByVal IDProduktSloucit As Integer, ByVal IDKartaSloucit As Integer, ByVal Ucto As Boolean, ByVal Archivovat As Boolean)
        If IDKartaPonechat = IDKartaSloucit Then Exit Sub
        Dim cm As New SqlCommand("UPDATE SKLAD_Karty SET MJ_FIFO = isnull(MJ_FIFO,0) + isnull((SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@Sloucit),0) WHERE ID=@Ponechat; " &
                                 "UPDATE DOKLADY_Polozky SET ID_SkladKarta=CASE WHEN ID_SkladKarta=@Sloucit THEN @Ponechat ELSE ID_SkladKarta END, ID_Produkt=(SELECT ID_Produkt FROM SKLAD_Karty WHERE ID=@Ponechat) WHERE ID_SkladKarta=@Sloucit OR (@Ucto=1 AND ID_Produkt=@Produkt); " &
                                 "UPDATE DOKLADY_Prevody_Polozky SET Z_ID_SkladKarta=@Ponechat WHERE Z_ID_SkladKarta=@Sloucit; UPDATE DOKLADY_Prevody_Polozky SET C_ID_SkladKarta=@Ponechat WHERE C_ID_SkladKarta=@Sloucit; " &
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

    ''' <summary>
    ''' Slouci kartu skupiny IDSloucit do karty skupiny IDPonechat (022 frmMerge, frmMergeGroup): jeji
    ''' produkty prejdou pod ponechanou skupinu; s Ucto prejdou na ponechanou skupinu i polozky dokladu
    ''' vedene na slucovane skupine, s Pozice jeji skladove pozice. Slucovana skupina se s Archivovat
    ''' archivuje, jinak smaze. Vraci False, kdyz se slouceni nepodarilo.
    ''' </summary>
    Public Shared Function SloucitSkupiny(ByVal IDPonechat As Integer, ByVal IDSloucit As Integer, ByVal Ucto As Boolean, ByVal Archivovat As Boolean, ByVal Pozice As Boolean) As Boolean
        If IDPonechat < 1 OrElse IDSloucit < 1 OrElse IDPonechat = IDSloucit Then Return False
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty SET ID_Parent=@Ponechat WHERE ID_Parent=@Sloucit; " &
                                 "UPDATE DOKLADY_Polozky SET ID_Produkt=@Ponechat WHERE @Ucto=1 AND ID_Produkt=@Sloucit; " &
                                 "UPDATE SKLAD_Karty_Skupiny_Pozice SET ID_Skupina=@Ponechat WHERE @Pozice=1 AND ID_Skupina=@Sloucit; " &
                                 "UPDATE SKLAD_Produkty SET Archivace=1 WHERE ID=@Sloucit AND @Archivovat=1; " &
                                 "DELETE FROM SKLAD_Produkty WHERE ID=@Sloucit AND @Archivovat=0", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Ponechat", IDPonechat)
            cm.Parameters.AddWithValue("@Sloucit", IDSloucit)
            cm.Parameters.AddWithValue("@Ucto", If(Ucto, 1, 0))
            cm.Parameters.AddWithValue("@Pozice", If(Pozice, 1, 0))
            cm.Parameters.AddWithValue("@Archivovat", If(Archivovat, 1, 0))
            cm.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
