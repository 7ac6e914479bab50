Namespace NETCore.Warehouse
''' <summary>
''' Drzi rozhrani, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew); zaklada
''' prijemky (DOKLADY_Prijemky, ID_Typ 1) a jejich polozky, ktere zapisuji na skladovou kartu.
''' </summary>
Public Class Prijemka
    Private Shared iInterface As IxlezaInterface_Prijemky = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Prijemky)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Prijemky
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>
    ''' Zalozi prijemku od dodavatele IDDodavatel do skladu relace; vraci jeji ID (-1 pri chybe).
    ''' </summary>
    Public Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDodavatel As Integer, ByVal IDObjednavka As Integer, ByVal Druh As Enums.DruhPrijmu, ByVal Datum As Date) As Integer
        Return Zalozit(Enums.DruhPohybu.Prijem, Session, IDDodavatel, IDDodavatel, Druh, -1, Session.IDSklad, IDObjednavka, Datum)
    End Function

    ''' <summary>
    ''' Prida na prijemku polozku produktu IDProdukt (karta IDSkladKarta) a zapise ji na kartu:
    ''' zvysi stav a prepocte skladovou cenu. Vraci ID polozky (-1 pri nulovem mnozstvi nebo chybe).
    ''' </summary>
    Public Shared Function CreateItem(ByVal IDPrijemka As Integer, ByVal IDProdukt As Integer, ByVal IDSkladKarta As Integer, ByVal IDMJ As Integer, ByVal Mnozstvi As Double, ByVal Poznamka As String, ByVal CenaNakupni As Double, ByVal CenaSkladova As Double, ByVal SlevaProcenta As Double) As Integer
        Return ZapsatPolozku(IDPrijemka, IDProdukt, IDSkladKarta, IDMJ, Mnozstvi, 0, Poznamka, CenaSkladova)
    End Function

    ''' <summary>
    ''' Zalozi dnesni prijemku od dodavatele IDDodavatel do skladu IDSklad bez objednavky (rychly
    ''' prijem 009); JeInterni ji oznaci jako interni. Vraci jeji ID (-1 pri chybe).
    ''' </summary>
    Public Shared Function CreateInternal(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDodavatel As Integer, ByVal Druh As Enums.DruhPrijmu, ByVal IDSklad As Integer, ByVal JeInterni As Boolean) As Integer
        Dim ID As Integer = Zalozit(Enums.DruhPohybu.Prijem, Session, IDDodavatel, IDDodavatel, Druh, -1, IDSklad, -1, Date.Today)
        If ID > 0 AndAlso JeInterni Then
            Database.Execute("UPDATE DOKLADY_Prijemky SET Je_Interni=1 WHERE ID=@ID", "@ID", ID)
        End If
        Return ID
    End Function

    ''' <summary>Zalozi skladovy doklad daneho pohybu; vraci jeho ID, -1 pri chybe.</summary>
    Friend Shared Function Zalozit(ByVal Pohyb As Enums.DruhPohybu, ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDodavatel As Integer, ByVal IDPrijemce As Integer,
                                   ByVal DruhPrijmu As Integer, ByVal DruhVydeje As Integer, ByVal IDSklad As Integer, ByVal IDObjednavka As Integer, ByVal Datum As Date) As Integer
        Dim cm As New SqlCommand("INSERT INTO DOKLADY_Prijemky (ID_Typ, Je_Interni, Datum, ID_Dodavatel, ID_Prijemce, ID_DruhPrijmu, ID_DruhVydeje, ID_Sklad, ID_Stredisko, ID_Uzivatel, ID_Objednavka) " &
                                 "VALUES (@Typ, 0, @Datum, @Dodavatel, @Prijemce, @DruhPrijmu, @DruhVydeje, @Sklad, @Stredisko, @Uzivatel, @Objednavka) SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Typ", CInt(Pohyb))
            cm.Parameters.AddWithValue("@Datum", Datum)
            cm.Parameters.AddWithValue("@Dodavatel", IDDodavatel)
            cm.Parameters.AddWithValue("@Prijemce", IDPrijemce)
            cm.Parameters.AddWithValue("@DruhPrijmu", DruhPrijmu)
            cm.Parameters.AddWithValue("@DruhVydeje", DruhVydeje)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            cm.Parameters.AddWithValue("@Stredisko", Session.IDStredisko)
            cm.Parameters.AddWithValue("@Uzivatel", Session.IDUser)
            cm.Parameters.AddWithValue("@Objednavka", IDObjednavka)
            Dim ID As Integer = CInt(Val(cm.ExecuteScalar & ""))
            Dim cmCislo As New SqlCommand("UPDATE DOKLADY_Prijemky SET Cislo=@Cislo WHERE ID=@ID", Database.Connection)
            cmCislo.Parameters.AddWithValue("@Cislo", If(Pohyb = Enums.DruhPohybu.Prijem, "P", "V") & ID.ToString.PadLeft(8, "0"c))
            cmCislo.Parameters.AddWithValue("@ID", ID)
            cmCislo.ExecuteNonQuery()
            Database.Close(cmCislo)
            Return If(ID > 0, ID, -1)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Ceny karty po prijmu @Prijem za @Cena (FIFO_Cena a skladova cena Cena_Skladova): vazeny prumer
    ''' toho, co na karte je (kladny stav MJ_FIFO), a prijmu; bez prijmu zustavaji. Cast SET prikazu
    ''' UPDATE SKLAD_Karty pred zvysenim MJ_FIFO, jak ji pouziva i prijem prevodu (032).
    ''' </summary>
    Public Shared ReadOnly CenyPoPrijmu As String = String.Join(", ", {"FIFO_Cena", "Cena_Skladova"}.Select(Function(c) String.Format(
        "{0} = CASE WHEN @Prijem > 0 AND isnull(MJ_FIFO,0) + @Prijem > 0 THEN (CASE WHEN isnull(MJ_FIFO,0) > 0 THEN MJ_FIFO ELSE 0 END * isnull({0},0) + @Prijem * @Cena) / (CASE WHEN isnull(MJ_FIFO,0) > 0 THEN MJ_FIFO ELSE 0 END + @Prijem) ELSE {0} END", c)))

    ''' <summary>
    ''' Prepocte ceny karty IDSkladKarta (FIFO_Cena, Cena_Skladova) pred prijmem Prijem za Cena, ktery
    ''' na kartu zapise nekdo jiny (prijaty doklad: databaze pri PrijmutoNaSklad = 1).
    ''' </summary>
    Friend Shared Sub PrepocetCen(ByVal IDSkladKarta As Integer, ByVal Prijem As Double, ByVal Cena As Double)
        Database.Execute("UPDATE SKLAD_Karty SET " & CenyPoPrijmu & " WHERE ID=@Karta", "@Prijem", Prijem, "@Cena", Cena, "@Karta", IDSkladKarta)
    End Sub

    ''' <summary>
    ''' Zapise polozku dokladu (prijem nebo vydej v MJ) a pohyb na skladove karte: stav MJ_FIFO se
    ''' zvysi o prijem a snizi o vydej (jen s NaKartu, polozka je pak zapsana: PrijmutoNaSklad = 1), prijem
    ''' prepocte ceny karty (CenyPoPrijmu).
    ''' </summary>
    Friend Shared Function ZapsatPolozku(ByVal IDDoklad As Integer, ByVal IDProdukt As Integer, ByVal IDSkladKarta As Integer, ByVal IDMJ As Integer,
                                         ByVal Prijem As Double, ByVal Vydej As Double, ByVal Poznamka As String, ByVal Cena As Double, Optional ByVal NaKartu As Boolean = True) As Integer
        If IDDoklad < 1 OrElse (Prijem = 0 AndAlso Vydej = 0) Then Return -1
        Dim cm As New SqlCommand("INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Typ, ID_Produkt, ID_SkladKarta, ID_MJednotka, Mnozstvi_Prijem, Mnozstvi_Vydej, Cena_MJ_Nakupni, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, Poznamka, PrijmutoNaSklad) " &
                                 "VALUES (@Doklad, 1, @Produkt, @Karta, @MJ, @Prijem, @Vydej, @Cena, @Cena, @Celkem, @Poznamka, @NaKartu) SELECT SCOPE_IDENTITY() " &
                                 "UPDATE SKLAD_Karty SET " & CenyPoPrijmu & ", " &
                                 "MJ_FIFO = isnull(MJ_FIFO,0) + @Prijem - @Vydej WHERE ID=@Karta AND @NaKartu=1", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Doklad", IDDoklad)
            cm.Parameters.AddWithValue("@Produkt", IDProdukt)
            cm.Parameters.AddWithValue("@Karta", IDSkladKarta)
            cm.Parameters.AddWithValue("@MJ", IDMJ)
            cm.Parameters.AddWithValue("@Prijem", Prijem)
            cm.Parameters.AddWithValue("@Vydej", Vydej)
            cm.Parameters.AddWithValue("@Cena", Cena)
            cm.Parameters.AddWithValue("@Celkem", Cena * (Prijem + Vydej))
            cm.Parameters.AddWithValue("@Poznamka", Poznamka & "")
            cm.Parameters.AddWithValue("@NaKartu", If(NaKartu, 1, 0))
            Dim ID As Integer = CInt(Val(cm.ExecuteScalar & ""))
            Return If(ID > 0, ID, -1)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        Finally
            Database.Close(cm)
        End Try
    End Function

    Private Shared Function Udaj(ByVal Sloupec As String, ByVal ID As Integer) As Object
        Return Database.Scalar("SELECT " & Sloupec & " FROM DOKLADY_Prijemky WHERE ID=@ID", "@ID", ID)
    End Function

    ''' <summary>Sklad prijemky.</summary>
    Public Shared Function IDSklad(ByVal ID As Integer) As Integer
        Return CInt(Val(Udaj("ID_Sklad", ID) & ""))
    End Function

    ''' <summary>Cislo prijemky.</summary>
    Public Shared Function Cislo(ByVal ID As Integer) As String
        Return Trim(Udaj("Cislo", ID) & "")
    End Function

    ''' <summary>Datum prijemky; Nothing, kdyz neni.</summary>
    Public Shared Function Datum(ByVal ID As Integer) As Object
        Dim v As Object = Udaj("Datum", ID)
        If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
        Return v
    End Function
End Class
End Namespace
