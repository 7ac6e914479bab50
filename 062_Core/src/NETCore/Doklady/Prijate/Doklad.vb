Imports Rady = Core.[Shared].DocumentSeries.Enums.DocumentType

Namespace NETCore.Doklady.Prijate
''' <summary>
''' Drzi rozhrani, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew).
''' </summary>
Public Class Doklad
    Private Shared iInterface As IxlezaInterface_Doklady = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Doklady)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Doklady
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>Dodavatel (partner) prijateho dokladu; -1 bez partnera.</summary>
    Public Shared Function IDDodavatel(ByVal IDDoklad As Integer) As Integer
        Return UniversalController.IDPartner(IDDoklad)
    End Function

    ''' <summary>
    ''' Zalozi prijaty doklad (DOKLADY, typ prijate) druhu Druh od dodavatele IDKontakt s cislem,
    ''' daty, uctovacim obdobim (zahranicni, bez DPH, zavazek mimo IS), v hlavni obchodni mene (ID_Mena)
    ''' s menou dokladu IDMena (ID_Mena_Cizi; bez ni, -1, hlavni) a s internim cislem z rady jeho druhu
    ''' (NoveCisloInterni); vraci jeho ID.
    ''' </summary>
    Public Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal Druh As Vydane.Enums.Druhy, ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal IDStredisko As Integer,
                                  ByVal Cislo As String, ByVal Datum As Date, ByVal DatumSplatnosti As Date, ByVal DatumZdanPlneni As Date, ByVal DatumPrijeti As Date, ByVal Zahranicni As Boolean,
                                  ByVal BezDPH As Boolean, ByVal MimoIS As Boolean, ByVal Rok As Integer, ByVal Mesic As Integer, ByVal IDMena As Integer, ByVal Kurz As Double, ByVal Kurz2 As Double) As Integer
        Dim cm As New SqlCommand("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, ID_Kontakt, ID_Prijemce, ID_Stredisko, ID_Sklad, ID_Uzivatel, Cislo_Dokladu, Datum, Datum_Splatnost, Datum_ZdanPlneni, Datum_Prijeti, " &
                                 "Je_Uhrazeno, Je_Zahranicni, Je_Zahranicni_BezDPH, Je_Storno, Je_MimoIS, UCT_Rok, UCT_Mesic, ID_Mena, ID_Mena_Cizi, Kurz, Kurz2, Castka_Celkem) VALUES (@Typ, @Druh, @Kontakt, @Prijemce, @Stredisko, @Sklad, @Uzivatel, @Cislo, @Datum, @Splatnost, " &
                                 "@Zdan, @Prijeti, 0, @Zahranicni, @BezDPH, 0, @MimoIS, @Rok, @Mesic, @Mena, @MenaCizi, @Kurz, @Kurz2, 0) SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            Dim p() As Object = {"@Typ", CInt(Vydane.Enums.Typy.Prijate), "@Druh", CInt(Druh), "@Kontakt", IDKontakt, "@Prijemce", IDPrijemce, "@Stredisko", IDStredisko, "@Sklad", Session.IDSklad,
                                 "@Uzivatel", CurrentConnection.mdCurrent.User.ID, "@Cislo", Cislo & "", "@Datum", Datum, "@Splatnost", DatumSplatnosti, "@Zdan", DatumZdanPlneni, "@Prijeti", DatumPrijeti,
                                 "@Zahranicni", If(Zahranicni, 1, 0), "@BezDPH", If(BezDPH, 1, 0), "@MimoIS", If(MimoIS, 1, 0), "@Rok", Rok, "@Mesic", Mesic, "@Mena", Core.Setting.SettingForMenaKurz.HlavniObchodniMena,
                                 "@MenaCizi", If(IDMena > 0, IDMena, Core.Setting.SettingForMenaKurz.HlavniObchodniMena), "@Kurz", Kurz, "@Kurz2", Kurz2}
            For i As Integer = 0 To p.Length - 1 Step 2
                cm.Parameters.AddWithValue(CStr(p(i)), p(i + 1))
            Next
            Dim NoveID As Integer = CInt(cm.ExecuteScalar)
            NoveCisloInterni(Session, NoveID)
            Return NoveID
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Zapise prijatemu dokladu ID interni cislo (Cislo_Interni): dalsi cislo rady jeho druhu (zalohova
    ''' faktura, dodaci list, paragon, dobropis, jinak faktura; zahranicni doklad zahranicni radu, ma-li
    ''' ji druh) na stredisku dokladu.
    ''' </summary>
    Friend Shared Sub NoveCisloInterni(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer)
        Dim d As DataRow = Database.Tabulka("SELECT ID_DruhDokladu, isnull(Je_Zahranicni,0) AS Zahranicni, ID_Stredisko FROM DOKLADY WHERE ID=@ID", "@ID", ID).Rows(0)
        Dim Zahranicni As Boolean = CInt(d("Zahranicni")) = 1
        Dim Rada As Rady
        Select Case CType(CInt(d("ID_DruhDokladu")), Vydane.Enums.Druhy)
            Case Vydane.Enums.Druhy.FakturaZalohova : Rada = Rady.PD_ZalohovaFaktura
            Case Vydane.Enums.Druhy.DodaciList : Rada = Rady.PD_DodaciList
            Case Vydane.Enums.Druhy.Paragon : Rada = If(Zahranicni, Rady.PD_Paragon_Zahranicni, Rady.PD_Paragon)
            Case Vydane.Enums.Druhy.Dobropis : Rada = If(Zahranicni, Rady.PD_Dobropis_Zahranicni, Rady.PD_Dobropis)
            Case Else : Rada = If(Zahranicni, Rady.PD_Faktura_Zahranicni, Rady.PD_Faktura)
        End Select
        Dim Stredisko As New CurrentConnection.CurrentSessionInfo(CInt(Val(d("ID_Stredisko") & "")), Session.IDSklad)
        Database.Execute("UPDATE DOKLADY SET Cislo_Interni=@Cislo WHERE ID=@ID", "@Cislo", DocumentSeries.Series.GetFinalSeries(Stredisko, CType(Rada, DocumentSeries.Enums.DocumentType)).Number, "@ID", ID)
    End Sub

    ''' <summary>
    ''' Prida na prijaty doklad IDDoklad polozku zbozi (produkt IDSkupina) v mnozstvi Mnozstvi s cenou za MJ
    ''' a celkem v mene dokladu, jak ji zapisuje editor polozky zbozi (009 Polozka_Zbozi): ceny v mene dokladu
    ''' (_Cizi) a kurzem Kurz v nasi, sazbu DPH (s BezDPH zadnou; jinak sazbu skupiny produktu, polozka bez
    ''' produktu sazbu nove polozky) a DPH; vraci ID polozky. Sleva, jak ji volajici predavaji (procenta a castky
    ''' za MJ a celkem), se nezapisuje.
    ''' </summary>
    Public Shared Function CreateItem(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal Zobrazeni As Enums.TypZobrazeniPolozek, ByVal BezDPH As Boolean, ByVal Kurz As Double,
                                      ByVal Mnozstvi As Double, ByVal IDSkupina As Integer, ByVal Kod As String, ByVal Nazev As String, ByVal Text As String, ByVal CenaMJ As Double, ByVal CenaCelkem As Double,
                                      ByVal SlevaProcenta As Double, ByVal SlevaMJ As Double, ByVal SlevaCelkem As Double, Optional ByVal Poznamka As String = "", Optional ByVal Zpracovat As Boolean = True) As Integer
        Dim IDSazba As Integer = If(BezDPH, -1, If(IDSkupina > 0, Produkty.Skupina.DPHSazba(IDSkupina, -1).IDSazba, Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba))
        Dim Sazba As Double = If(BezDPH, 0, Accounting.VAT.UI.GetDPHValue(IDSazba))
        Return CInt(Database.Scalar("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_Produkt, Mnozstvi_Prijem, Cena_MJ, Cena_MJ_PoSleve, Cena_MJ_Nakupni, Cena_Celkem, Cena_Celkem_PoSleve, Poznamka, Kurz, " &
                                    "Cena_MJ_Cizi, Cena_MJ_PoSleve_Cizi, Cena_Celkem_Cizi, Cena_Celkem_PoSleve_Cizi, DPHSazba, ID_DPH, Cena_MJ_DPH, Cena_Celkem_DPH, Cena_Celkem_DPH_Cizi) " &
                                    "VALUES (@Doklad, @Typ, @Produkt, @Mnozstvi, @Cena * @Kurz, @Cena * @Kurz, @Cena * @Kurz, @Celkem * @Kurz, @Celkem * @Kurz, @Poznamka, @Kurz, " &
                                    "@Cena, @Cena, @Celkem, @Celkem, @Sazba, @IDSazba, @Cena * @Kurz * @Sazba / 100, @Celkem * @Kurz * @Sazba / 100, @Celkem * @Sazba / 100) SELECT SCOPE_IDENTITY()",
                                    "@Doklad", IDDoklad, "@Typ", CInt(Vydane.Enums.TypPolozky.Zbozi), "@Produkt", IDSkupina, "@Mnozstvi", Mnozstvi, "@Cena", CenaMJ, "@Celkem", CenaCelkem,
                                    "@Poznamka", Poznamka & "", "@Kurz", Kurz, "@Sazba", Sazba, "@IDSazba", IDSazba))
    End Function

    ''' <summary>
    ''' Naskladni polozky prijateho dokladu, ktere jeste nejsou na prijemce: zalozi prijemku od
    ''' dodavatele dokladu do skladu IDSklad a polozky dokladu na ni zapise jako jeji polozky (prijemka,
    ''' karta, ktera se zalozi, PrijmutoNaSklad = 1: stav karty pohne databaze; ceny karty Prijemka).
    ''' </summary>
    Public Shared Function NaskladnitDoklad(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal Zobrazeni As Enums.TypZobrazeniPolozek, ByVal IDSklad As Integer, ByVal IDStredisko As Integer,
                                       ByVal Zpracovat As Boolean, ByVal PriChybe As EDI.EDIAutomaterErrBehavior, ByVal Tichy As Boolean, ByVal Zamknout As Boolean) As Boolean
        Dim Polozky As New DataTable
        Dim cm As New SqlCommand("SELECT ID, ID_Produkt, Mnozstvi_Prijem, Cena_MJ_Nakupni, Poznamka FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND isnull(ID_Prijemka,0)<1", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDoklad)
            Polozky.Load(cm.ExecuteReader)
        Finally
            Database.Close(cm)
        End Try
        If Polozky.Rows.Count = 0 Then Return False
        ' Polozka bez vazby na produkt se nenaskladni (bez automatu, None, se prijme vse); pri ReceiveOnlyOk ani polozka bez nakupni ceny.
        ' Chybna polozka pri zastaveni nebo preskoceni dokladu neprijme nic.
        Dim Chybna = Function(r As DataRow) PriChybe <> EDI.EDIAutomaterErrBehavior.None AndAlso Val(r("ID_Produkt") & "") < 1 OrElse (PriChybe = EDI.EDIAutomaterErrBehavior.ReceiveOnlyOk AndAlso Database.cSysnum(r("Cena_MJ_Nakupni") & "") = 0)
        Dim Spatne = Polozky.Rows.Cast(Of DataRow).Where(Chybna).ToList
        If Spatne.Count > 0 AndAlso (PriChybe = EDI.EDIAutomaterErrBehavior.Zastavit OrElse PriChybe = EDI.EDIAutomaterErrBehavior.ReceiveNothing) Then Return False
        For Each r In Spatne
            Polozky.Rows.Remove(r)
        Next
        If Polozky.Rows.Count = 0 Then Return False
        Dim SkladSession As New CurrentConnection.CurrentSessionInfo(IDStredisko, IDSklad)
        Dim IDPrijemka As Integer = Warehouse.Prijemka.Create(SkladSession, IDDodavatel(IDDoklad), -1, Warehouse.Enums.DruhPrijmu.BeznyPrijem, Now)
        For Each Radek As DataRow In Polozky.Rows
            Dim IDProdukt As Integer = CInt(Val(Radek("ID_Produkt") & ""))
            Dim IDKarta As Integer = Warehouse.SkladoveKarty.Karta.GetID(IDProdukt, IDSklad, True)
            Dim Cena As Double = Database.cSysnum(Radek("Cena_MJ_Nakupni") & "")
            Warehouse.Prijemka.PrepocetCen(IDKarta, Database.cSysnum(Radek("Mnozstvi_Prijem") & ""), Cena)
            cm = New SqlCommand("UPDATE DOKLADY_Polozky SET ID_Prijemka=@Prijemka, ID_SkladKarta=@Karta, PrijmutoNaSklad=1 WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@Prijemka", IDPrijemka)
                cm.Parameters.AddWithValue("@Karta", IDKarta)
                cm.Parameters.AddWithValue("@ID", CInt(Radek("ID")))
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        Next
        Return True
    End Function

    ''' <summary>Prepocte castky dokladu ze soucu jeho polozek.</summary>
    Public Shared Sub PrepocetCastek(ByVal ID As Integer)
        Vydane.Doklad.PrepocetDokladu(ID)
    End Sub

    ''' <summary>Uzamkne doklad proti zmenam (DOKLADY.Uzamceno).</summary>
    Public Shared Sub FullDocumentLock(ByVal ID As Integer)
        Database.Execute("UPDATE DOKLADY SET Uzamceno=1 WHERE ID=@ID", "@ID", ID)
    End Sub

    ''' <summary>Forma uhrady dokladu (DOKLADY.ID_FormaUhrady); bez ni -1.</summary>
    Public Shared Function IDPaymentType(ByVal IDDoklad As Integer) As Integer
        Return CInt(Val(Database.Scalar("SELECT isnull(ID_FormaUhrady,-1) FROM DOKLADY WHERE ID=@ID", "@ID", IDDoklad) & ""))
    End Function
End Class
End Namespace
