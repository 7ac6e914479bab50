Imports System.Data.SqlClient
Imports Rady = Core.[Shared].DocumentSeries.Enums.DocumentType

Namespace NETCore.Doklady.Vydane
Partial Public Class Doklad

    ''' <summary>Doklad byl vytisten (DOKLADY.Printed = 1).</summary>
    Public Shared Property Tisknuto(ByVal ID As Integer) As Boolean
        Get
            Return Val(Sloupec(ID, "Printed", 0)) = 1
        End Get
        Set(ByVal value As Boolean)
            ZapsatSloupec(ID, "Printed", If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Doklad byl vytisten na fiskalni pokladne (DOKLADY.PrintedOnFiskal = 1).</summary>
    Public Shared Function TisknutoFM(ByVal ID As Integer) As Boolean
        Return Val(Sloupec(ID, "PrintedOnFiskal", 0)) = 1
    End Function

    ''' <summary>Doklad byl odeslan e-mailem (DOKLADY_CustomInfo.SentByEmail = 1).</summary>
    Public Shared Property SentByEmail(ByVal ID As Integer) As Boolean
        Get
            Return Val(CustomInfo(ID, "SentByEmail") & "") = 1
        End Get
        Set(ByVal value As Boolean)
            ZapsatCustomInfo(ID, "SentByEmail", If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Udaj Nazev z radku DOKLADY_CustomInfo dokladu ID; bez radku Nothing.</summary>
    Private Shared Function CustomInfo(ByVal ID As Integer, ByVal Nazev As String) As Object
        Return Database.Hodnota("SELECT " & Nazev & " FROM DOKLADY_CustomInfo WHERE ID_Doklad=@ID", "@ID", ID)
    End Function

    ''' <summary>Zapise Hodnota do sloupce Nazev radku DOKLADY_CustomInfo dokladu ID (radek se zalozi, neni-li).</summary>
    Private Shared Sub ZapsatCustomInfo(ByVal ID As Integer, ByVal Nazev As String, ByVal Hodnota As Object)
        ZalozitCustomInfo(ID)
        Database.Execute("UPDATE DOKLADY_CustomInfo SET " & Nazev & "=@H WHERE ID_Doklad=@ID", "@H", Hodnota, "@ID", ID)
    End Sub

    ''' <summary>Zalozi radek DOKLADY_CustomInfo dokladu ID, neni-li (editory do nej ukladaji poddopravu).</summary>
    Private Shared Sub ZalozitCustomInfo(ByVal ID As Integer)
        Database.Execute("IF NOT EXISTS (SELECT ID FROM DOKLADY_CustomInfo WHERE ID_Doklad=@ID) INSERT INTO DOKLADY_CustomInfo (ID_Doklad) VALUES (@ID)", "@ID", ID)
    End Sub

    ''' <summary>Doklad je stornovany (DOKLADY.Je_Storno = 1).</summary>
    Public Shared Function StornoDocumentSimple(ByVal ID As Integer) As Boolean
        Return Val(Sloupec(ID, "Je_Storno", 0)) = 1
    End Function

    ''' <summary>Doklad je storno dokladem jineho dokladu (DOKLADY.StornoDoklad = 1, stornovany doklad v ID_OriginDocument).</summary>
    Public Shared Function StornoDocument(ByVal ID As Integer) As Boolean
        Return Val(Sloupec(ID, "StornoDoklad", 0)) = 1
    End Function

    ''' <summary>Vsechny polozky dokladu jsou na skladovem dokladu (vydejce); doklad bez polozek je zapsany.</summary>
    Public Shared Function ZapsanoNaSklad(ByVal ID As Integer) As Boolean
        Return CInt(Database.Scalar("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND isnull(ID_Prijemka,0)<1 AND isnull(ID_Produkt,0)>0", "@ID", ID)) = 0
    End Function

    ''' <summary>Forma uhrady dokladu (DOKLADY.ID_FormaUhrady); bez ni -1.</summary>
    Public Shared Property IDPaymentType(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_FormaUhrady", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_FormaUhrady", value)
        End Set
    End Property

    ''' <summary>Doklad je v cizi mene (DOKLADY.Je_Zahranicni = 1).</summary>
    Public Shared Function JeZahranicni(ByVal ID As Integer) As Boolean
        Return Val(Sloupec(ID, "Je_Zahranicni", 0)) = 1
    End Function

    ''' <summary>Datum dokladu (DOKLADY.Datum); bez nej dnesek.</summary>
    Public Shared Function Datum(ByVal ID As Integer) As Date
        Return CDate(Sloupec(ID, "Datum", Today))
    End Function

    ''' <summary>Doklad ma polozky.</summary>
    Public Shared Function HasItems(ByVal ID As Integer) As Boolean
        Return CInt(Database.Scalar("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", "@ID", ID)) > 0
    End Function

    ''' <summary>Smaze rozpracovany (neulozeny) doklad ID s jeho polozkami a vazbami zaloh.</summary>
    Public Shared Sub DeleteConcept(ByVal ID As Integer)
        Database.Execute("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad=@ID; DELETE FROM DOKLADY_VAZBY_Zalohy WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", "@ID", ID)
    End Sub

    ''' <summary>Tiskopis, jimz byl doklad naposledy tisten (DOKLADY.ID_LastReport); bez nej -1.</summary>
    Public Shared Property IDLastReport(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_LastReport", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_LastReport", value)
        End Set
    End Property

    ''' <summary>Doklad je bonusovou fakturou (DOKLADY.IsInvoiceBonus = 1).</summary>
    Public Shared Property IsInvoiceBonus(ByVal ID As Integer) As Boolean
        Get
            Return Val(Sloupec(ID, "IsInvoiceBonus", 0)) = 1
        End Get
        Set(ByVal value As Boolean)
            ZapsatSloupec(ID, "IsInvoiceBonus", If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Doklad se pocita do bonusoveho programu (DOKLADY.BonusPointsEnabled = 1).</summary>
    Public Shared Property BonusPointsEnabled(ByVal ID As Integer) As Boolean
        Get
            Return Val(Sloupec(ID, "BonusPointsEnabled", 0)) = 1
        End Get
        Set(ByVal value As Boolean)
            ZapsatSloupec(ID, "BonusPointsEnabled", If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Bonusova faktura ID cerpa body svymi bonusovymi polozkami: cerpani se zapise znovu podle bodu polozek.</summary>
    Public Shared Sub BonusInvoicePointsRecount(ByVal ID As Integer)
        If Not IsInvoiceBonus(ID) Then Exit Sub
        Dim t As DataTable = Database.Tabulka("SELECT ID, isnull(BonusPoints,0) AS Body FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND ID_Typ=@Typ", "@ID", ID, "@Typ", CInt(Enums.TypPolozky.Bonus))
        For Each r As DataRow In t.Rows
            BonusSystem.BonusPoints.AddUsedPoints(ID, CInt(r("ID")), CDbl(r("Body")), "Prodej za body")
        Next
    End Sub

    ''' <summary>
    ''' Zapise do dokladu ID stav odberatele v dobe tisku: body k dispozici (DOKLADY.BonusPoints_Stav)
    ''' a neuhrazene pohledavky jeho jinych vydanych dokladu (DOKLADY.Pohledavky_Stav).
    ''' </summary>
    Public Shared Sub UlozitDoDokladuAktualniStavPohledavekaBonusovychBodu(ByVal ID As Integer)
        Dim IDPartner As Integer = IDOdberatel(ID)
        ZapsatSloupec(ID, "BonusPoints_Stav", BonusSystem.BonusPoints.AvailablePoints(IDPartner))
        Dim cm As New SqlCommand("SELECT isnull(sum(isnull(D.Castka,0) - (SELECT isnull(sum(U.Castka),0) FROM DOKLADY_Uhrady U WHERE U.ID_Doklad=D.ID)),0) FROM DOKLADY D " &
                                 "WHERE D.ID_Kontakt=@Partner AND D.ID<>@ID AND D.ID_TypDokladu=@Typ AND isnull(D.Je_Storno,0)=0", Database.Connection)
        Dim Pohledavky As Double
        Try
            cm.Parameters.AddWithValue("@Partner", IDPartner)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@Typ", CInt(Enums.Typy.Vydane))
            Pohledavky = Database.cSysnum(cm.ExecuteScalar & "")
        Finally
            Database.Close(cm)
        End Try
        ZapsatSloupec(ID, "Pohledavky_Stav", Pohledavky)
    End Sub

    ''' <summary>
    ''' Pridani sluzby do dokladu ID (vydany doklad nebo vydejka podle Typ) v okne frmAddService; vydany
    ''' doklad se prepocte. True, kdyz byla sluzba pridana.
    ''' </summary>
    Public Shared Function AddServiceItemDialog(ByVal ID As Integer, ByVal Typ As frmAddService.DocumentType) As Boolean
        Using f As New frmAddService
            If f.ShowDialog() <> DialogResult.OK Then Return False
            If f.Ulozit(ID, Typ) < 1 Then Return False
        End Using
        If Typ <> frmAddService.DocumentType.Vydejka Then PrepocetDokladu(ID)
        Return True
    End Function

    ''' <summary>
    ''' Kopie vydaneho dokladu ID jako novy doklad druhu Druh (dnesni datum, splatnost, DUZP a ucetni
    ''' obdobi jako Create, uzivatel a stredisko relace): s Negate se polozky zapisi zaporne (dobropis,
    ''' storno doklad), se Storno je nova kopie storno dokladem dokladu ID (StornoDoklad 1, jinak 0), s Polozky se
    ''' kopiruji polozky (s odkazem na puvodni polozku), s Adresy adresy odberatele a prijemce, s
    ''' Poznamka poznamka. Vraci ID noveho dokladu.
    ''' </summary>
    Public Shared Function Copy(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer, ByVal Druh As Enums.Druhy, ByVal Negate As Boolean, ByVal Storno As Boolean, ByVal Polozky As Boolean, ByVal Adresy As Boolean, ByVal Poznamka As Boolean) As Integer
        Dim Adr As String = "Adresa_ODB_Nazev, Adresa_ODB_Ulice, Adresa_ODB_Mesto, Adresa_ODB_PSC, Adresa_ODB_ICO, Adresa_ODB_DIC, Adresa_PRJ_Nazev, Adresa_PRJ_Ulice, Adresa_PRJ_Mesto, Adresa_PRJ_PSC"
        Dim cm As New SqlCommand("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, ID_Kontakt, ID_Prijemce, ID_FormaUhrady, ID_Doprava, ID_Stredisko, ID_Sklad, ID_Uzivatel, ID_Mena, ID_Mena_Cizi, Kurz, Kurz2, Je_Zahranicni, TypCeny, ID_OriginDocument, StornoDoklad, Castka, Castka_Celkem, Datum_Splatnost, Datum_ZdanPlneni, UCT_Mesic, UCT_Rok, Poznamka" & If(Adresy, ", " & Adr, "") & ") " &
                                 "SELECT ID_TypDokladu, @Druh, getdate(), ID_Kontakt, ID_Prijemce, ID_FormaUhrady, ID_Doprava, @Stredisko, @Sklad, @Uzivatel, ID_Mena, ID_Mena_Cizi, Kurz, Kurz2, Je_Zahranicni, TypCeny, ID, @Storno, 0, 0, getdate(), getdate(), MONTH(getdate()), YEAR(getdate()), " & If(Poznamka, "Poznamka", "''") & If(Adresy, ", " & Adr, "") & " FROM DOKLADY WHERE ID=@ID; SELECT SCOPE_IDENTITY()", Database.Connection)
        Dim NoveID As Integer
        Try
            cm.Parameters.AddWithValue("@Druh", CInt(Druh))
            cm.Parameters.AddWithValue("@Stredisko", Session.IDStredisko)
            cm.Parameters.AddWithValue("@Sklad", Session.IDSklad)
            cm.Parameters.AddWithValue("@Uzivatel", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@Storno", If(Storno, 1, 0))
            cm.Parameters.AddWithValue("@ID", ID)
            NoveID = CInt(Val(cm.ExecuteScalar & ""))
        Finally
            Database.Close(cm)
        End Try
        If NoveID < 1 Then Return -1
        ZapsatSloupec(NoveID, "Cislo_Dokladu", NoveCislo(Session, NoveID))
        ZalozitCustomInfo(NoveID)
        If Polozky Then
            ' Sloupce polozky, jak je ctou obrazovky dokladu: jednotkove udaje a sazba DPH stejne, mnozstvi a castky (i DPH a cizi mena) s Negate zaporne.
            Dim Stejne As String = "ID_Typ, ID_DruhPohybu, ID_Produkt, ID_SkladKarta, ID_MJednotka, Nazev_2, Cena_MJ_Nakupni, Cena_MJ, Cena_MJ_Cizi, Cena_MJ_PoSleve, Cena_MJ_PoSleve_Cizi, Cena_MJ_DPH, DPHSazba, ID_DPH, Kurz, Sleva_Procenta, Poznamka, ID_Prodejce"
            Dim Zaporne() As String = {"Mnozstvi_Vydej", "Cena_Celkem", "Cena_Celkem_Cizi", "Cena_Celkem_PoSleve", "Cena_Celkem_PoSleve_Cizi", "Cena_Celkem_DPH", "Cena_Celkem_DPH_Cizi", "Sleva_Castka", "Sleva_Castka_Cizi"}
            Dim Znamenko As String = If(Negate, "-1", "1")
            cm = New SqlCommand("INSERT INTO DOKLADY_Polozky (ID_Doklad, " & Stejne & ", " & String.Join(", ", Zaporne) & ", ID_OriginItem) " &
                                "SELECT @Novy, " & Stejne & ", " & String.Join(", ", Zaporne.Select(Function(s) Znamenko & " * isnull(" & s & ",0)")) & ", ID " &
                                "FROM DOKLADY_Polozky WHERE ID_Doklad=@ID ORDER BY ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@Novy", NoveID)
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End If
        PrepocetDokladu(NoveID)
        Return NoveID
    End Function

    ''' <summary>
    ''' Pouzije dalsi cislo rady druhu dokladu ID (zalohova faktura, paragon, dobropis, jinak faktura;
    ''' doklad v cizi mene zahranicni radu) na stredisku relace Session, zapise z nej variabilni symbol
    ''' dokladu ID (jako 052 Doklad_PohledavkaMimoIS) a vrati ho.
    ''' </summary>
    Private Shared Function NoveCislo(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer) As String
        Dim Cizi As Boolean = JeZahranicni(ID)
        Dim Rada As Rady
        Select Case UniversalController.Druh(ID)
            Case Enums.Druhy.FakturaZalohova : Rada = If(Cizi, Rady.VD_ZalohovaFaktura_Zahranicni, Rady.VD_ZalohovaFaktura)
            Case Enums.Druhy.Paragon : Rada = If(Cizi, Rady.VD_Paragon_Zahranicni, Rady.VD_Paragon)
            Case Enums.Druhy.Dobropis : Rada = If(Cizi, Rady.VD_Dobropis_Zahranicni, Rady.VD_Dobropis)
            Case Else : Rada = If(Cizi, Rady.VD_Faktura_Zahranicni, Rady.VD_Faktura)
        End Select
        Dim Cislo As String = DocumentSeries.Series.GetFinalSeries(Session, CType(Rada, DocumentSeries.Enums.DocumentType)).Number
        ZapsatSloupec(ID, "VariabilniSymbol", Database.ExtractNumber(Cislo, 10))
        Return Cislo
    End Function

End Class
End Namespace
