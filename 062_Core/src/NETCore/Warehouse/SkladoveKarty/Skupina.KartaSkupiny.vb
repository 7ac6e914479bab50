Imports System.Data.SqlClient
Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>Skladova skupina: stav, objednavky, zamek minima a pozice, jak je ukazuje karta skupiny (008 frmSkladovaSkupina).</summary>
Partial Public Class Skupina

    ''' <summary>
    ''' Stav skupiny IDSkupina (soucet MJ_FIFO a MJ_Rezervace karet jejich produktu) ve skladu IDSklad,
    ''' s VsechnySklady ve vsech skladech; k dispozici = skladem - rezervace.
    ''' </summary>
    Public Shared Function MJZustatek(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal VsechnySklady As Boolean) As ZustatekSkladoveKarty
        Dim r As New ZustatekSkladoveKarty
        Dim cm As New SqlCommand("SELECT isnull(sum(SKLAD_Karty.MJ_FIFO),0), isnull(sum(SKLAD_Karty.MJ_Rezervace),0) FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt " &
                                 "WHERE SKLAD_Produkty.ID_Parent=@Skupina AND (@Vsechny=1 OR SKLAD_Karty.ID_Sklad=@Sklad)", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            cm.Parameters.AddWithValue("@Vsechny", If(VsechnySklady, 1, 0))
            rd = cm.ExecuteReader
            If rd.Read Then
                r.MJSkladem = Database.cSysnum(rd(0) & "")
                r.MJRezervace = Database.cSysnum(rd(1) & "")
                r.MJDispozice = r.MJSkladem - r.MJRezervace
            End If
        Finally
            Database.Close(rd, cm)
        End Try
        Return r
    End Function

    ''' <summary>
    ''' Objednane a dosud nedodane mnozstvi produktu skupiny IDSkupina na objednavkach u dodavatelu
    ''' (typ 2) strediska IDStredisko (objednano - dodano - zruseno).
    ''' </summary>
    Public Shared Function MJObjednanoUDodavatele(ByVal IDSkupina As Integer, ByVal IDStredisko As Integer) As Double
        Dim cm As New SqlCommand("SELECT sum(CASE WHEN isnull(P.Mnozstvi,0) - isnull(P.Mnozstvi_Dodano,0) - isnull(P.Mnozstvi_Zruseno,0) > 0 THEN isnull(P.Mnozstvi,0) - isnull(P.Mnozstvi_Dodano,0) - isnull(P.Mnozstvi_Zruseno,0) ELSE 0 END) " &
                                 "FROM OBJEDNAVKY_Polozky P JOIN OBJEDNAVKY O ON O.ID = P.ID_Objednavka JOIN SKLAD_Produkty S ON S.ID = P.ID_Produkt " &
                                 "WHERE O.ID_Typ=2 AND O.ID_Stredisko=@Stredisko AND (S.ID=@Skupina OR S.ID_Parent=@Skupina)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Stredisko", IDStredisko)
            Return Database.cSysnum(cm.ExecuteScalar & "")
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Minimum a maximum skupiny ve skladu jsou zamcene (SKLAD_Produkty_MinMax.HOLDMIN).</summary>
    Public Shared Function MinMaxLocked(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Boolean
        Return Val(MinMaxHodnota("HOLDMIN", IDSkupina, IDSklad) & "") = 1
    End Function

    ''' <summary>Priradi skupine IDSkupina ve skladu IDSklad pozici IDPozice (kdo a kdy ji pridal).</summary>
    Public Shared Sub AddPozice(ByVal IDPozice As Integer, ByVal IDSkupina As Integer, ByVal IDSklad As Integer)
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("IF NOT EXISTS (SELECT ID FROM SKLAD_Karty_Skupiny_Pozice WHERE ID_Pozice=@Pozice AND ID_Skupina=@Skupina AND ID_Sklad=@Sklad AND isnull(Deleted,0)=0) " &
                                     "INSERT INTO SKLAD_Karty_Skupiny_Pozice (ID_Sklad, ID_Skupina, ID_Pozice, Deleted, Created_Date, Created_IDUser) VALUES (@Sklad, @Skupina, @Pozice, 0, getdate(), @User)", cn)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Pozice", IDPozice)
            cm.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
            cm.ExecuteNonQuery()
        End Using
    End Sub
End Class
End Namespace
