Namespace NETCore.Objednavky.Dodavatele
Partial Public Class Objednavka
    ''' <summary>
    ''' Zalozi meziskladovou objednavku (ID_Typ 2, Meziskladova 1): sklad IDSklad strediska IDStredisko
    ''' objednava ze skladu IDSkladZdroj (a jeho strediska). Dodavatelem je 0 (vlastni sklad).
    ''' Skupina je skupina objednavek. Vraci ID objednavky, -1 kdyz se nezalozila.
    ''' </summary>
    Public Shared Function CreateAnotherStore(ByVal IDSkladZdroj As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer, Optional ByVal Skupina As String = "") As Integer
        Dim NewID As Integer = Database.NewID("OBJEDNAVKY")
        If NewID < 1 Then Return -1
        Dim cm As New SqlCommand("UPDATE OBJEDNAVKY SET ID_Typ=2, Datum=getdate(), Termin=getdate(), Cislo_Objednavky=@Cislo, ID_Kontakt=0, ID_Prijemce=-1, " &
                                 "ID_Stredisko=@S, ID_Sklad=@K, ID_Mena=@HM, ID_MenaCizi=@HM, Kurz=1, Skupina_Objednavek=@Sk, Je_Odeslano=0, Je_Vyrizeno=0, ID_Uzivatel=@U, " &
                                 "Meziskladova=1, ID_SkladZdroj=@KZ, ID_StrediskoZdroj=@SZ WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Cislo", "OBJ" & Now.Year & NewID.ToString.PadLeft(5, "0"c))
            cm.Parameters.AddWithValue("@S", IDStredisko)
            cm.Parameters.AddWithValue("@K", IDSklad)
            cm.Parameters.AddWithValue("@HM", Setting.SettingForMenaKurz.HlavniObchodniMena)
            cm.Parameters.AddWithValue("@Sk", If(Skupina, ""))
            cm.Parameters.AddWithValue("@U", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@KZ", IDSkladZdroj)
            cm.Parameters.AddWithValue("@SZ", Warehouse.Sklady.IDStredisko(IDSkladZdroj))
            cm.Parameters.AddWithValue("@ID", NewID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        Return NewID
    End Function

    ''' <summary>
    ''' Polozka jako CreateItem; s Vazba polozka kryje polozku objednavky odberatele IDPolozkaOdberatel
    ''' (OBJEDNAVKY_Polozky_Vazby s celym mnozstvim) a ta je pak objednana (UpdateCustomerOrders).
    ''' </summary>
    Public Shared Function CreateItem(ByVal IDDodavatel As Integer, ByVal IDObjednavka As Integer, ByVal IDSkupina As Integer, ByVal IDKarta As Integer, ByVal Mnozstvi As Double, ByVal IDPolozkaOdberatel As Integer, ByVal Vazba As Boolean) As Integer
        Dim ID As Integer = CreateItem(IDDodavatel, IDObjednavka, IDSkupina, IDKarta, Mnozstvi)
        If Vazba AndAlso ID > 0 AndAlso IDPolozkaOdberatel > 0 Then
            Database.Execute("INSERT INTO OBJEDNAVKY_Polozky_Vazby (ID_Polozka, ID_PolozkaOdberatele, Mnozstvi, ID_Pripad) VALUES (@P, @O, @M, -1)", "@P", ID, "@O", IDPolozkaOdberatel, "@M", Mnozstvi)
            Polozka.UpdateCustomerOrders(ID)
        End If
        Return ID
    End Function
End Class
End Namespace
