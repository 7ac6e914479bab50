Namespace NETCore.Objednavky
''' <summary>
''' Vyrizovani objednavek odberatelu ze skladu: otevrene polozky objednavek strediska a kolik z nich
''' lze ze skladu pripravit ihned.
''' </summary>
Public Class AutoFinisher

    Public Property IDStredisko As Integer = -1
    Public Property IDSklad As Integer = -1
    Private iOrderData As DataTable = Nothing

    ''' <summary>
    ''' S Nacist=True se polozky nactou hned, jinak pri prvnim cteni OrderData.
    ''' </summary>
    Public Sub New(ByVal IDStredisko As Integer, ByVal IDSklad As Integer, Optional ByVal Nacist As Boolean = False)
        Me.IDStredisko = IDStredisko
        Me.IDSklad = IDSklad
        If Nacist Then iOrderData = LoadOrderData()
    End Sub

    ''' <summary>
    ''' Jedna radka na otevrenou polozku (zbyva dodat vic nez 0) objednavky odberatele (ID_Typ=1)
    ''' strediska, od nejstarsi objednavky: ID objednavky, ID_Polozka, zbozi (ID_Produkt,
    ''' ID_Skupina, Kod_Zbozi, Vyrobce, VahaSkupina = vaha produktu, jinak jeho skupiny), CenaMJ,
    ''' odberatel a prijemce, trasa (ID_Doprava, Doprava), ReleasedQty (uvolneno na tomto skladu) a
    ''' AvailQty: uvolnene mnozstvi plus volna zasoba skladu, kterou polozka dostane v poradi
    ''' objednavek; NULL, kdyz nelze pripravit nic.
    ''' </summary>
    Public ReadOnly Property OrderData As DataTable
        Get
            If iOrderData Is Nothing Then iOrderData = LoadOrderData()
            Return iOrderData
        End Get
    End Property

    Private Function LoadOrderData() As DataTable
        Dim SQL As String =
            "SELECT Objednavky.ID, Polozky.ID as ID_Polozka, Produkty.ID as ID_Produkt, Skupiny.ID as ID_Skupina, " &
            "       Skupiny.Kod_Zbozi, Skupiny.TecDoc_BrandName as Vyrobce, isnull(Polozky.Cena_MJ_PoSleve,0.00) as CenaMJ, " &
            "       CASE WHEN isnull(Produkty.DINFO_Vaha,0.00) > 0.00 THEN isnull(Produkty.DINFO_Vaha,0.00) ELSE isnull(Skupiny.DINFO_Vaha,0.00) END as VahaSkupina, " &
            "       isnull(Odberatele.Nazev,'') as Odberatel, isnull(Prijemci.Mesto + ', ' + Prijemci.Ulice,'') as AdresaPrijemce, " &
            "       Objednavky.ID_Prijemce, isnull(Dopravy.ID,-1) as ID_Doprava, isnull(Dopravy.NazevDopravy,'') as Doprava, " &
            "       isnull(Polozky.Mnozstvi,0.0) - isnull(Polozky.Mnozstvi_Dodano,0.0) - isnull(Polozky.Mnozstvi_Zruseno,0.0) as ZbyvaDodat, " &
            "       isnull(Uvolneno.Mnozstvi,0.0) as ReleasedQty, isnull(Karty.MJ_FIFO,0.0) as Skladem " &
            "FROM   OBJEDNAVKY Objednavky with (nolock) " &
            "       JOIN OBJEDNAVKY_Polozky Polozky with (nolock) ON Polozky.ID_Objednavka = Objednavky.ID " &
            "       JOIN SKLAD_Produkty Produkty with (nolock) ON Produkty.ID = Polozky.ID_Produkt " &
            "       LEFT JOIN SKLAD_Produkty Skupiny with (nolock) ON Skupiny.ID = Produkty.ID_Parent " &
            "       LEFT JOIN v_KONTAKTY_Nazev Odberatele with (nolock) ON Odberatele.ID = Objednavky.ID_Kontakt " &
            "       LEFT JOIN SYSTEM_Kontakty Prijemci with (nolock) ON Prijemci.ID = Objednavky.ID_Prijemce " &
            "       LEFT JOIN DOPRAVA_CIS_SkupinyDoprav Dopravy with (nolock) ON Dopravy.ID = Objednavky.ID_Doprava " &
            "       LEFT JOIN SKLAD_Karty Karty with (nolock) ON Karty.ID_Produkt = Produkty.ID AND Karty.ID_Sklad = @IDSklad " &
            "       LEFT JOIN (SELECT IDPolozka, Sum(Mnozstvi - isnull(ClosedQty,0.000)) as Mnozstvi FROM OBJEDNAVKY_Polozky_Release with (nolock) WHERE IDSklad = @IDSklad GROUP BY IDPolozka) Uvolneno ON Uvolneno.IDPolozka = Polozky.ID " &
            "WHERE  Objednavky.ID_Typ = 1 AND Objednavky.ID_Stredisko = @IDStredisko AND " &
            "       isnull(Polozky.Mnozstvi,0.0) - isnull(Polozky.Mnozstvi_Dodano,0.0) - isnull(Polozky.Mnozstvi_Zruseno,0.0) > 0 " &
            "ORDER BY Objednavky.Datum, Objednavky.ID, Polozky.ID "
        Dim dt As DataTable = Database.Tabulka(SQL, "@IDSklad", IDSklad, "@IDStredisko", IDStredisko)

        ' Volna zasoba produktu = skladem minus vse, co je na tomto skladu uz uvolneno pro
        ' otevrene polozky; rozdeluje se polozkam v poradi objednavek.
        Dim Volne As New Dictionary(Of Integer, Double)
        For Each rw As DataRow In dt.Rows
            Dim IDProdukt As Integer = CInt(rw("ID_Produkt"))
            If Not Volne.ContainsKey(IDProdukt) Then Volne(IDProdukt) = CDbl(rw("Skladem"))
            Volne(IDProdukt) -= CDbl(rw("ReleasedQty"))
        Next
        dt.Columns.Add("AvailQty", GetType(Double))
        For Each rw As DataRow In dt.Rows
            Dim IDProdukt As Integer = CInt(rw("ID_Produkt"))
            Dim Uvolneno As Double = Math.Min(CDbl(rw("ReleasedQty")), CDbl(rw("ZbyvaDodat")))
            Dim Pridat As Double = Math.Max(0, Math.Min(CDbl(rw("ZbyvaDodat")) - Uvolneno, Volne(IDProdukt)))
            Volne(IDProdukt) -= Pridat
            If Uvolneno + Pridat > 0 Then
                rw("AvailQty") = Uvolneno + Pridat
            Else
                rw("AvailQty") = DBNull.Value
            End If
        Next
        Return dt
    End Function
    ''' <summary>Polozky objednavek (OrderData) jsou nactene.</summary>
    Public Event AfterOrderDataLoaded()

    ''' <summary>
    ''' Dopocita radkam seznamu realizace (sloupce ID_Polozka, IDTypPolozky, MnozstviZbyvaDodat,
    ''' Mnozstvi_Skladem_Skupina, ID_IsWaiting) pripravene mnozstvi: AvailQty ihned (z OrderData,
    ''' nactene znovu), AvailQtyTotal vcetne zbozi ostatnich karet skupiny, a stav AvailState s textem:
    ''' 1 pripraveno, 2 castecne, 3 jen po zamene, 4 ceka na dalsi objednavku, 5 nedostupne.
    ''' Nezbozove polozky jsou pripraveny cele.
    ''' </summary>
    Public Sub EvaluateItems(ByVal Polozky As DataTable)
        iOrderData = LoadOrderData()
        RaiseEvent AfterOrderDataLoaded()
        Dim Pripraveno As New Dictionary(Of Integer, Double)
        For Each rw As DataRow In iOrderData.Rows
            If Not IsDBNull(rw("AvailQty")) Then Pripraveno(CInt(rw("ID_Polozka"))) = CDbl(rw("AvailQty"))
        Next
        Dim Texty() As String = {"", "Připraveno", "Částečně", "Po záměně", "Čeká", "Nedostupné"}
        For Each rw As DataRow In Polozky.Rows
            Dim Zbyva As Double = Database.cSysnum(rw("MnozstviZbyvaDodat") & "")
            Dim Ihned As Double = 0
            If Val(rw("IDTypPolozky") & "") <> Global.Core.Shared.Doklady.Enums.TypPolozky.Zbozi Then
                Ihned = Zbyva
            ElseIf Pripraveno.ContainsKey(CInt(rw("ID_Polozka"))) Then
                Ihned = Math.Min(Pripraveno(CInt(rw("ID_Polozka"))), Zbyva)
            End If
            Dim Celkem As Double = Math.Min(Zbyva, Ihned + Math.Max(0, Database.cSysnum(rw("Mnozstvi_Skladem_Skupina") & "")))
            rw("AvailQty") = If(Ihned > 0, CObj(Ihned), DBNull.Value)
            rw("AvailQtyTotal") = Celkem
            Dim Stav As Integer
            If Val(rw("ID_IsWaiting") & "") = 1 Then
                Stav = 4
            ElseIf Ihned > 0 AndAlso Ihned >= Zbyva Then
                Stav = 1
            ElseIf Ihned > 0 Then
                Stav = 2
            ElseIf Celkem > 0 Then
                Stav = 3
            Else
                Stav = 5
            End If
            rw("AvailState") = Stav
            rw("AvailStateText") = Ixleza.Controls.TSaver.TranslateObject(Texty(Stav))
        Next
    End Sub
End Class
End Namespace
