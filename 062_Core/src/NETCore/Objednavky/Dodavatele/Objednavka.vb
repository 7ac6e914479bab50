Namespace NETCore.Objednavky.Dodavatele
''' <summary>
''' Objednavky dodavatelum (OBJEDNAVKY s ID_Typ 2): cislo a navrhy polozek drzi
''' Core.Shared.Objednavky.Dodavatele.Objednavka (038); tato trida pridava zalozeni objednavky,
''' jejich polozek a dokonceni, a rozhrani casti Objednavky (SetNew/GetInterface).
''' </summary>
Public Class Objednavka
    Inherits Core.[Shared].Objednavky.Dodavatele.Objednavka

    Private Shared iInterface As IxlezaInterface_Objednavky = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Objednavky)
        iInterface = Value
    End Sub

    Public Shared Function GetInterface() As IxlezaInterface_Objednavky
        Return iInterface
    End Function

    ''' <summary>Zalozi objednavku dodavateli pro stredisko a sklad relace; vraci jeji ID.</summary>
    Public Shared Function Create(ByVal Relace As CurrentConnection.CurrentSessionInfo, ByVal IDDodavatel As Integer, ByVal IDMena As Integer, ByVal Kurz As Double, ByVal Poznamka As String) As Integer
        Dim cm As New SqlCommand("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Stredisko, ID_Sklad, ID_Kontakt, ID_Mena, Kurz, Poznamka, ID_Uzivatel) " &
                                 "VALUES (2, getdate(), @Stredisko, @Sklad, @Dodavatel, @Mena, @Kurz, @Poznamka, @Uzivatel); SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Stredisko", Relace.IDStredisko)
            cm.Parameters.AddWithValue("@Sklad", Relace.IDSklad)
            cm.Parameters.AddWithValue("@Dodavatel", IDDodavatel)
            cm.Parameters.AddWithValue("@Mena", IDMena)
            cm.Parameters.AddWithValue("@Kurz", Kurz)
            cm.Parameters.AddWithValue("@Poznamka", Poznamka & "")
            cm.Parameters.AddWithValue("@Uzivatel", CurrentConnection.mdCurrent.User.ID)
            Return CInt(cm.ExecuteScalar)
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Prida do objednavky IDObjednavka polozku skupiny IDSkupina (karta IDKarta) v mnozstvi Mnozstvi.</summary>
    Public Shared Sub CreateItem(ByVal IDDodavatel As Integer, ByVal IDObjednavka As Integer, ByVal IDSkupina As Integer, ByVal IDKarta As Integer, ByVal Mnozstvi As Double)
        Dim cm As New SqlCommand("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Skupina, ID_SkladKarta, ID_Produkt, Mnozstvi) " &
                                 "VALUES (@Objednavka, @Skupina, @Karta, (SELECT ID_Produkt FROM SKLAD_Karty WHERE ID=@Karta), @Mnozstvi)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Objednavka", IDObjednavka)
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Karta", IDKarta)
            cm.Parameters.AddWithValue("@Mnozstvi", Mnozstvi)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Dokonci zalozenou objednavku: dostane cislo (jeji ID), pokud jeste nema.</summary>
    Public Shared Sub CommitOrderCreated(ByVal Relace As CurrentConnection.CurrentSessionInfo, ByVal IDObjednavka As Integer)
        Dim cm As New SqlCommand("UPDATE OBJEDNAVKY SET Cislo_objednavky=CAST(ID AS nvarchar(20)) WHERE ID=@ID AND isnull(Cislo_objednavky,'')=''", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDObjednavka)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
