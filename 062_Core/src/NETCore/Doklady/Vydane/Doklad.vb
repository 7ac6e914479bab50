Namespace NETCore.Doklady.Vydane
''' <summary>
''' Vydane doklady (DOKLADY) podle ID.
''' </summary>
Public Class Doklad

    Private Shared iInterface As IxlezaInterface_Doklady = Nothing

    ''' <summary>Rozhrani casti Vydej, ktere program pri startu preda.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Doklady)
        iInterface = Value
    End Sub

    Public Shared Function GetNew() As IxlezaInterface_Doklady
        Return iInterface
    End Function

    ''' <summary>Doprava dokladu (DOKLADY.ID_Doprava); doklad bez dopravy nebo neexistujici da -1.</summary>
    Public Shared ReadOnly Property IDDoprava(ByVal ID As Integer) As Integer
        Get
            Return Database.ScalarID("SELECT ID_Doprava FROM DOKLADY WHERE ID=@ID", "@ID", ID)
        End Get
    End Property

    ''' <summary>Udaje dodavatele (sidlo firmy, GLOBAL_SidloFirmy) do dokladu ID v mene IDMena.</summary>
    Public Shared Sub ImportInfoDodavatel(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer, ByVal IDMena As Integer)
        With Core.[Shared].Sidla.Sidlo.AdresaSidla
            Zapsat(ID, "DOD", .Nazev, .AdrUlice, .AdrMesto, .AdrPSC, .ICO, .DIC)
        End With
    End Sub

    ''' <summary>Udaje odberatele IDPartner (SYSTEM_Kontakty) do dokladu ID.</summary>
    Public Shared Sub ImportInfoOdberatel(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal IDMena As Integer)
        With Partneri.Partner.PartnerInfo(IDPartner, IDMena)
            Zapsat(ID, "ODB", .NazevFirmy, .Adresa_Ulice, .Adresa_Mesto, .Adesa_PSC, .nums_ICO, .nums_DIC, .Adresa_Stat)
        End With
    End Sub

    ''' <summary>Udaje prijemce IDPartner (SYSTEM_Kontakty) do dokladu ID.</summary>
    Public Shared Sub ImportInfoPrijemce(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal IDMena As Integer)
        With Partneri.Partner.PartnerInfo(IDPartner, IDMena)
            Zapsat(ID, "PRJ", .NazevFirmy, .Adresa_Ulice, .Adresa_Mesto, .Adesa_PSC, Nothing, Nothing, .Adresa_Stat)
        End With
    End Sub

    ''' <summary>Adresa strany Strana (DOD, ODB, PRJ) do sloupcu Adresa_Strana_*; Nothing se nezapisuje.</summary>
    Private Shared Sub Zapsat(ByVal ID As Integer, ByVal Strana As String, ByVal Nazev As String, ByVal Ulice As String, ByVal Mesto As String, ByVal PSC As String, ByVal ICO As String, ByVal DIC As String, Optional ByVal Stat As String = Nothing)
        Dim Hodnoty As New Dictionary(Of String, String) From {{"Nazev", Nazev}, {"Ulice", Ulice}, {"Mesto", Mesto}, {"PSC", PSC}, {"ICO", ICO}, {"DIC", DIC}, {"Stat", Stat}}
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("", cn)
            Dim Sloupce As New List(Of String)
            For Each h In Hodnoty.Where(Function(x) x.Value IsNot Nothing)
                Sloupce.Add("Adresa_" & Strana & "_" & h.Key & "=@" & h.Key)
                cm.Parameters.AddWithValue("@" & h.Key, h.Value)
            Next
            cm.CommandText = "UPDATE DOKLADY SET " & String.Join(", ", Sloupce) & " WHERE ID=@ID"
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Function CisloDokladu(ByVal ID As Integer) As String
        Return Trim(Core.NETCore.Database.Scalar("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@ID", "@ID", ID) & "")
    End Function

    ''' <summary>Volby zalozeni vydaneho dokladu (Create).</summary>
    Public Class CreateOptions
        Public DruhDokladu As Enums.Druhy = Enums.Druhy.Faktura
        Public IDPartner As Integer = -1
        Public IDPrijemce As Integer = -1
        Public IDFormaUhrady As Integer = -1
        ''' <summary>Puvodni doklad, k nemuz se dobropis vystavuje.</summary>
        Public IDOriginDocument As Integer = -1
    End Class

    ''' <summary>
    ''' Zalozi vydany doklad (DOKLADY, typ vydane) druhu a partnera dle Options, na stredisku a sklade
    ''' relace, s udaji odberatele a prijemce, v hlavni obchodni mene s kurzem 1 (cizi mena a kurz
    ''' puvodniho dokladu, ma-li ji); vraci jeho ID.
    ''' </summary>
    Public Shared Function Create(ByVal Options As CreateOptions) As Integer
        Dim Session = If(Options.CSI, CurrentConnection.mdCurrent.GetCurrentSessionInfo)
        Dim cm As New SqlCommand("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, ID_Kontakt, ID_Prijemce, ID_FormaUhrady, ID_Stredisko, ID_Sklad, ID_Uzivatel, ID_OriginDocument, ID_Mena, ID_Mena_Cizi, Kurz, TypCeny, Castka_Celkem, Datum_Splatnost, Datum_ZdanPlneni, Kurz2, UCT_Mesic, UCT_Rok, ID_Doprava) " &
                                 "VALUES (@Typ, @Druh, GETDATE(), @Partner, @Prijemce, @Forma, @Stredisko, @Sklad, @Uzivatel, @Origin, @Mena, isnull((SELECT ID_Mena_Cizi FROM DOKLADY WHERE ID=@Origin), @Mena), isnull((SELECT Kurz FROM DOKLADY WHERE ID=@Origin AND ID_Mena_Cizi IS NOT NULL), 1), @TypCeny, 0, GETDATE(), GETDATE(), 1, MONTH(GETDATE()), YEAR(GETDATE()), -1) SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Typ", CInt(Enums.Typy.Vydane))
            cm.Parameters.AddWithValue("@Druh", CInt(Options.DruhDokladu))
            cm.Parameters.AddWithValue("@Partner", Options.IDPartner)
            cm.Parameters.AddWithValue("@Prijemce", Options.IDPrijemce)
            cm.Parameters.AddWithValue("@Forma", Options.IDFormaUhrady)
            cm.Parameters.AddWithValue("@Stredisko", Session.IDStredisko)
            cm.Parameters.AddWithValue("@Sklad", Session.IDSklad)
            cm.Parameters.AddWithValue("@Uzivatel", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@Origin", Options.IDOriginDocument)
            cm.Parameters.AddWithValue("@Mena", Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
            cm.Parameters.AddWithValue("@TypCeny", CInt(Enums.TypCeny.S_Dani))
            Dim NoveID As Integer = CInt(cm.ExecuteScalar)
            ZalozitCustomInfo(NoveID)
            ZapsatSloupec(NoveID, "Cislo_Dokladu", If(Options.CisloDokladu <> "", Options.CisloDokladu, NoveCislo(Session, NoveID)))
            Dim Mena As Integer = IDMenaCizi(NoveID)
            If Options.IDPartner > 0 Then ImportInfoOdberatel(NoveID, Options.IDPartner, Mena)
            If Options.IDPrijemce > 0 Then ImportInfoPrijemce(NoveID, Options.IDPrijemce, Mena)
            Return NoveID
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Cizi mena dokladu; -1, kdyz ji doklad nema nebo doklad neni.</summary>
    Public Shared Function IDMenaCizi(ByVal ID As Integer) As Integer
        Dim v As Object = Sloupec(ID, "ID_Mena_Cizi")
        If v Is Nothing OrElse IsDBNull(v) OrElse CInt(v) < 1 Then Return -1
        Return CInt(v)
    End Function

    ''' <summary>Zda jsou ceny dokladu s dani (DOKLADY.TypCeny); nezadano = s dani.</summary>
    Public Shared Function TypCeny(ByVal ID As Integer) As Enums.TypCeny
        Dim v As Integer = CInt(Val(Sloupec(ID, "TypCeny") & ""))
        If v = Enums.TypCeny.Bez_Dane Then Return Enums.TypCeny.Bez_Dane
        Return Enums.TypCeny.S_Dani
    End Function

    ''' <summary>
    ''' Prepocte doklad z jeho polozek, jak ho ctou jeho obrazovky: zaklad, DPH a celkem s DPH (i v cizi
    ''' mene), castku k uhrade (celkem s DPH bez odectenych zaloh) zaokrouhlenou dle dokladu s rozdilem v
    ''' Castka_Zaokrouhleni a rozpis DPH (DOKLADY_DPH) po sazbach polozek (i v cizi mene).
    ''' </summary>
    Public Shared Sub PrepocetDokladu(ByVal ID As Integer)
        Database.Execute("UPDATE DOKLADY SET Castka_Zaklad=s.Z, Castka_DPH=s.D, Castka_Celkem=s.Z+s.D, Castka_Zaklad_Cizi=s.ZC, Castka_DPH_Cizi=s.DC, Castka_Celkem_Cizi=s.ZC+s.DC " &
                         "FROM DOKLADY, (SELECT isnull(sum(Cena_Celkem_PoSleve),0) AS Z, isnull(sum(Cena_Celkem_DPH),0) AS D, isnull(sum(Cena_Celkem_PoSleve_Cizi),0) AS ZC, isnull(sum(Cena_Celkem_DPH_Cizi),0) AS DC " &
                         "FROM DOKLADY_Polozky WHERE ID_Doklad=@ID) s WHERE DOKLADY.ID=@ID; DELETE FROM DOKLADY_DPH WHERE ID_Doklad=@ID; " &
                         "INSERT INTO DOKLADY_DPH (ID_Doklad, Sazba, Sazba_Nazev, Zaklad, Dan, sDani, Zaklad_Cizi, Dan_Cizi, SDani_Cizi, IsRounding) SELECT @ID, isnull(DPHSazba,0), convert(nvarchar(20), isnull(DPHSazba,0)) + ' %', " &
                         "sum(isnull(Cena_Celkem_PoSleve,0)), sum(isnull(Cena_Celkem_DPH,0)), sum(isnull(Cena_Celkem_PoSleve,0) + isnull(Cena_Celkem_DPH,0)), " &
                         "sum(isnull(Cena_Celkem_PoSleve_Cizi,0)), sum(isnull(Cena_Celkem_DPH_Cizi,0)), sum(isnull(Cena_Celkem_PoSleve_Cizi,0) + isnull(Cena_Celkem_DPH_Cizi,0)), 0 FROM DOKLADY_Polozky WHERE ID_Doklad=@ID GROUP BY isnull(DPHSazba,0)", "@ID", ID)
        For Each d As DataRow In Database.Tabulka("SELECT Castka_Celkem - isnull(Castka_Zaloha,0) AS K, Castka_Celkem_Cizi - isnull(Castka_Zaloha_Cizi,0) AS KC, isnull(Zaokrouhleni_Styl,0) AS Styl, isnull(Zaokrouhleni_Typ,0) AS Typ FROM DOKLADY WHERE ID=@ID", "@ID", ID).Rows
            Dim K As Double = Zaokrouhlit(CDbl(d("K")), d), KC As Double = Zaokrouhlit(CDbl(d("KC")), d)
            Database.Execute("UPDATE DOKLADY SET Castka=@K, Castka_Zaokrouhleni=@Z, Castka_Cizi=@KC, Castka_Zaokrouhleni_Cizi=@ZC WHERE ID=@ID", "@K", K, "@Z", K - CDbl(d("K")), "@KC", KC, "@ZC", KC - CDbl(d("KC")), "@ID", ID)
        Next
    End Sub

    ''' <summary>
    ''' Castka zaokrouhlena, jak rika doklad d (hodnoty 052 Rozpis_DPH): Styl -1000 na tisiciny, -100 na setiny,
    ''' 1 na desetiny, 3 na jednotky, 4 na desitky, 5 na stovky, 6 na tisice, jiny nezaokrouhluje; Typ 1
    ''' nahoru, 2 dolu, jiny matematicky.
    ''' </summary>
    Private Shared Function Zaokrouhlit(ByVal Castka As Double, ByVal d As DataRow) As Double
        Dim Rad As Integer = Array.IndexOf(New Integer() {6, 5, 4, 3, 1, -100, -1000}, CInt(d("Styl")))
        If Rad < 0 Then Return Castka
        Dim Typ As Utils.Enums.RoundType = If(CInt(d("Typ")) = 1, Utils.Enums.RoundType.Nahoru, If(CInt(d("Typ")) = 2, Utils.Enums.RoundType.Dolu, Utils.Enums.RoundType.Matematicky))
        Return Utils.UtilsNumeric.Round(Castka, CType(Utils.Enums.RoundStyle.Tisice + Rad, Utils.Enums.RoundStyle), Typ).Cislo_Zaokrouhlene
    End Function

    ''' <summary>
    ''' Polozky dokladu, ktere jeste nejsou na skladovem dokladu, zapise na novou vydejku skladu
    ''' relace (vydejka patri k dokladu; druh Dobropis, kdyz je Zpracovat - dobropis -, jinak BeznyVydej)
    ''' a polozky zbozi (ne sluzby, slevy ani korekce ceny) zapise na kartu jako 052 ctlPolozkyVydejky
    ''' (ID_SkladKarta, PrijmutoNaSklad = 1; stav karty pohne databaze). Vraci, zda je doklad zapsany (i
    ''' kdyz nebylo co zapsat), jak to cte editor dokladu; polozka odmitnuta databazi (nedostatek zasoby)
    ''' se ohlasi a da False.
    ''' </summary>
    Public Shared Function ZapsatNaSklad(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer, ByVal Zpracovat As Boolean) As Boolean
        Dim Polozky As DataTable = Database.Tabulka("SELECT ID, ID_Produkt, ID_Typ FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND isnull(ID_Prijemka,0)<1", "@ID", ID)
        If Polozky.Rows.Count = 0 Then Return True
        Dim IDPartner As Integer = CInt(Val(Sloupec(ID, "ID_Kontakt") & ""))
        Dim IDVydejka As Integer = Warehouse.Vydejka.Create(Session, IDPartner, IDPartner, If(Zpracovat, Warehouse.Enums.DruhVydeje.Dobropis, Warehouse.Enums.DruhVydeje.BeznyVydej), Session.IDSklad, False, -1)
        If IDVydejka < 1 Then Return False
        Database.Execute("UPDATE DOKLADY_Polozky SET ID_Prijemka=@Vydejka WHERE ID_Doklad=@ID AND isnull(ID_Prijemka,0)<1", "@Vydejka", IDVydejka, "@ID", ID)
        Warehouse.Vydejka.IDDoklad(IDVydejka) = ID
        Dim Zapsano As Boolean = True
        For Each Polozka As DataRow In Polozky.Select("ID_Produkt > 0 AND ID_Typ = " & CInt(Enums.TypPolozky.Zbozi))
            Try
                Database.Execute("UPDATE DOKLADY_Polozky SET ID_SkladKarta=@Karta, PrijmutoNaSklad=1 WHERE ID=@ID",
                                 "@Karta", Warehouse.SkladoveKarty.Karta.GetID(CInt(Polozka("ID_Produkt")), Session.IDSklad, True), "@ID", Polozka("ID"))
            Catch ex As SqlException
                NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                Zapsano = False
            End Try
        Next
        Return Zapsano
    End Function

    ''' <summary>Ridic rozvozu dokladu (DOKLADY.Rozvoz_IDRidic); -1 bez ridice.</summary>
    Public Shared Property RozvozIDRidic(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "Rozvoz_IDRidic", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "Rozvoz_IDRidic", value)
        End Set
    End Property

    ''' <summary>Odberatel dokladu (DOKLADY.ID_Kontakt); bez nej -1.</summary>
    Public Shared Property IDOdberatel(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_Kontakt", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_Kontakt", value)
        End Set
    End Property

    ''' <summary>Prijemce dokladu (DOKLADY.ID_Prijemce); bez nej -1.</summary>
    Public Shared Property IDPrijemce(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_Prijemce", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_Prijemce", value)
        End Set
    End Property

    ''' <summary>Stredisko dokladu (DOKLADY.ID_Stredisko); bez nej -1.</summary>
    Public Shared Property IDStredisko(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_Stredisko", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_Stredisko", value)
        End Set
    End Property

    ''' <summary>Doklad se rozvazi (DOKLADY.Rozvoz = 1).</summary>
    Public Shared Property Rozvoz(ByVal ID As Integer) As Boolean
        Get
            Return Val(Sloupec(ID, "Rozvoz", 0)) = 1
        End Get
        Set(ByVal value As Boolean)
            ZapsatSloupec(ID, "Rozvoz", If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Hodnota sloupce Nazev dokladu ID (nazev jen z clenu teto tridy); bez hodnoty Vychozi.</summary>
    Private Shared Function Sloupec(ByVal ID As Integer, ByVal Nazev As String, Optional ByVal Vychozi As Object = Nothing) As Object
        Return Database.Udaj("DOKLADY WITH (NOLOCK)", Nazev, ID, Vychozi)
    End Function

    Private Shared Sub ZapsatSloupec(ByVal ID As Integer, ByVal Nazev As String, ByVal Hodnota As Object)
        Database.ZapsatUdaj("DOKLADY", Nazev, ID, Hodnota)
    End Sub
End Class
End Namespace
