Imports System.Data.SqlClient
Namespace NETCore.Objednavky.Odberatele
''' <summary>Objednavka odberatele, jak ji vola editor objednavky (053 Objednavka_Odberatel, PCLObjednavkyOdberatele, frmZmenaKurzu).</summary>
Partial Public Class Objednavka

    ''' <summary>Jak zmena kurzu prepocte ceny polozek: zachova ceny v cizi mene, nebo v zakladni mene.</summary>
    Public Enum ZpusbZmenyKurzu
        ZachovatCizMenu = 1
        ZachovatZakladniMenu = 2
        ''' <summary>Cena v zakladni mene je dana, cizi se z ni vypocte kurzem (053 frmZamenaPolozky).</summary>
        KurzVypoctem = ZachovatZakladniMenu
    End Enum

    ''' <summary>Marze objednavky: prodej bez DPH proti posledni nakupni cene skladovych karet polozek.</summary>
    Public Class Profit
        Public Property Prodej As Double
        Public Property Nakup As Double
        Public ReadOnly Property ProfitPercent As Double
            Get
                If Prodej = 0 Then Return 0
                Return (Prodej - Nakup) / Prodej * 100
            End Get
        End Property
    End Class

    ''' <summary>Nova objednavka partnera IDPartner (odberatel i prijemce) na stredisku a skladu relace.</summary>
    Public Overloads Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDPartner As Integer) As Integer
        Return Create(Session, IDPartner, IDPartner, Partneri.Partner.IDDopravniSluzba(IDPartner, Now()))
    End Function

    ''' <summary>Nova objednavka odberatele IDKontakt pro prijemce IDPrijemce (provozovnu) s dopravou IDDoprava.</summary>
    Public Overloads Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal IDDoprava As Integer) As Integer
        Dim ID As Integer = Create(IDKontakt, IDPrijemce, IDDoprava, -1, "", Global.Core.Shared.Objednavky.Enums.ExpedicniMoment.Ihned, If(Session.IDSklad > 0, Session.IDSklad, -1), If(Session.IDStredisko > 0, Session.IDStredisko, -1), InterfaceDefinition.Enums.DruhObjednavky.Bezna)
        If ID > 0 Then Provest("UPDATE OBJEDNAVKY SET ID_Uzivatel=@H WHERE ID=@ID", ID, Session.IDUser)
        Return ID
    End Function

    ''' <summary>Cislo objednavky (OBJEDNAVKY.Cislo_Objednavky).</summary>
    Public Shared Function Cislo(ByVal ID As Integer) As String
        Return Precist(ID, "Cislo_Objednavky") & ""
    End Function

    ''' <summary>Castka objednavky bez DPH v zakladni mene: soucet polozek po sleve.</summary>
    Public Shared Function Castka(ByVal ID As Integer) As Double
        Return Database.cSysnum(Precist(ID, "(SELECT sum(isnull(Cena_Celkem_PoSleve,0)) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=OBJEDNAVKY.ID)") & "")
    End Function

    ''' <summary>Castka objednavky bez DPH v cizi mene: soucet polozek po sleve.</summary>
    Public Shared Function CastkaCizi(ByVal ID As Integer) As Double
        Return Database.cSysnum(Precist(ID, "(SELECT sum(isnull(Cena_Celkem_PoSleve_Cizi,0)) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=OBJEDNAVKY.ID)") & "")
    End Function

    ''' <summary>Marze objednavky (prodej proti posledni nakupni cene skladove karty polozky).</summary>
    Public Shared Function ProfitInfo(ByVal ID As Integer) As Profit
        Dim P As New Profit
        Dim cm As New SqlCommand("SELECT sum(isnull(P.Cena_Celkem_PoSleve,0)), sum(isnull(P.Mnozstvi,0)*isnull(K.Cena_PosledniNakupni,0)) FROM OBJEDNAVKY_Polozky P LEFT JOIN SKLAD_Karty K ON K.ID=P.ID_SkladKarta WHERE P.ID_Objednavka=@ID", Database.Connection)
        Dim dr As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            dr = cm.ExecuteReader
            If dr.Read Then
                P.Prodej = Database.cSysnum(dr(0) & "")
                P.Nakup = Database.cSysnum(dr(1) & "")
            End If
        Finally
            Database.Close(dr, cm)
        End Try
        Return P
    End Function

    ''' <summary>Stav zpracovani: nic dodano ani zruseno (da se menit), cast, vse.</summary>
    Public Shared Function Stav(ByVal ID As Integer) As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo.OrderState
        Dim cm As New SqlCommand("SELECT sum(isnull(Mnozstvi,0)), sum(isnull(Mnozstvi_Dodano,0)+isnull(Mnozstvi_Zruseno,0)) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", Database.Connection)
        Dim dr As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            dr = cm.ExecuteReader
            Dim Celkem As Double = 0, Hotovo As Double = 0
            If dr.Read Then
                Celkem = Database.cSysnum(dr(0) & "")
                Hotovo = Database.cSysnum(dr(1) & "")
            End If
            If Hotovo <= 0 Then Return InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo.OrderState.Editable
            If Hotovo < Celkem Then Return InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo.OrderState.PartialFinished
            Return InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo.OrderState.Finished
        Finally
            Database.Close(dr, cm)
        End Try
    End Function

    ''' <summary>
    ''' Prepocte ceny polozek novym kurzem: ZachovatCizMenu pocita zakladni ceny z cizich, ZachovatZakladniMenu
    ''' cizi ze zakladnich. Kurz se deli nebo nasobi podle nastaveni RateDivide.
    ''' </summary>
    Public Shared Function PrepocetPolozekKurzem(ByVal ID As Integer, ByVal Zpusob As Integer, ByVal Kurz As Double) As Boolean
        If Kurz = 0 Then Return False
        ' Zakladni cena = cizi * F
        Dim F As Double = If(Setting.SettingForMenaKurz.RateDivide, 1 / Kurz, Kurz)
        Dim Prikaz As New List(Of String)
        For Each S As String In {"Cena_MJ", "Cena_MJ_PoSleve", "Cena_Celkem", "Cena_Celkem_PoSleve", "Sleva_Castka"}
            If Zpusob = ZpusbZmenyKurzu.ZachovatCizMenu Then
                Prikaz.Add(S & "=isnull(" & S & "_Cizi,0)*@F")
            Else
                Prikaz.Add(S & "_Cizi=isnull(" & S & ",0)/@F")
            End If
        Next
        Database.Execute("UPDATE OBJEDNAVKY_Polozky SET " & String.Join(", ", Prikaz) & ", Kurz=@Kurz WHERE ID_Objednavka=@ID", "@F", F, "@Kurz", Kurz, "@ID", ID)
        Return True
    End Function

    ''' <summary>Prida objednavku k rychle expedici; Vynutit ji prida i tam, kde sklad uvolnuje objednavky jinak nez ihned.</summary>
    Public Overloads Shared Function AddToFastRelease(ByVal ID As Integer, ByVal Vynutit As Boolean) As Boolean
        If Not Vynutit Then Return AddToFastRelease(ID)
        Return Database.Execute("INSERT INTO OBJEDNAVKY_FastRelease (IDSklad, IDStredisko, IDObjednavka, DateCreated, Commited) SELECT ID_Sklad, ID_Stredisko, ID, GetDate(), 0 FROM OBJEDNAVKY WHERE ID=@ID", "@ID", ID) > 0
    End Function
End Class
End Namespace
