Imports System.Data.SqlClient
Namespace NETCore.Objednavky
''' <summary>
''' Uvolnovani objednavek odberatelu: otevrene polozky (OrderData) seskupene po odberateli,
''' prijemci a pozastaveni expedice (OBJEDNAVKY.LockRelease) do Finisher; panel autorizace
''' uvolneni (020 dpReleaseAutorization) z nich bere pozastavene.
''' </summary>
Partial Public Class AutoFinisher

    Public Event BeforeOrderDataLoaded()
    Public Event BeforeOrderEvaluate()
    Public Event AfterOrderEvaluate()

    Private iFinisher As New Dictionary(Of String, OrderFinisher)

    ''' <summary>Klic: odberatel|prijemce|pozastaveno; nacte LoadAutoFinisherData.</summary>
    Public ReadOnly Property Finisher As Dictionary(Of String, OrderFinisher)
        Get
            Return iFinisher
        End Get
    End Property

    ''' <summary>
    ''' Nacte otevrene polozky objednavek strediska (OrderData) a seskupi je do Finisher.
    ''' </summary>
    Public Sub LoadAutoFinisherData()
        RaiseEvent BeforeOrderDataLoaded()
        iOrderData = LoadOrderData()
        RaiseEvent AfterOrderDataLoaded()
        RaiseEvent BeforeOrderEvaluate()
        Dim Info As DataTable = LoadItemInfo()
        Dim Nove As New Dictionary(Of String, OrderFinisher)
        For Each rw As DataRow In iOrderData.Rows
            Dim Radek() As DataRow = Info.Select("ID_Polozka=" & CInt(rw("ID_Polozka")))
            If Radek.Length = 0 Then Continue For
            Dim ri As DataRow = Radek(0)
            Dim Pozastaveno As Boolean = Val(ri("LockRelease") & "") = 1
            Dim Klic As String = Val(ri("ID_Kontakt") & "") & "|" & Val(rw("ID_Prijemce") & "") & "|" & Pozastaveno
            If Not Nove.ContainsKey(Klic) Then
                Nove(Klic) = New OrderFinisher With {.IDPartner = CInt(Val(ri("ID_Kontakt") & "")), .IDPrijemce = CInt(Val(rw("ID_Prijemce") & "")),
                                                     .IDStredisko = Me.IDStredisko, .Odberatel = rw("Odberatel") & "", .ReleaseSuspended = Pozastaveno}
            End If
            Dim I As New OrderFinisherItem With {
                .ID = CInt(rw("ID_Polozka")), .IDOrder = CInt(rw("ID")), .IDProdukt = CInt(rw("ID_Produkt")),
                .IDSkupina = CInt(Val(rw("ID_Skupina") & "")), .Cislo = rw("Kod_Zbozi") & "", .BrandName = rw("Vyrobce") & "",
                .Name = ri("Nazev") & "", .OrderNumber = ri("Cislo_objednavky") & "", .UnitPrice = CDbl(rw("CenaMJ")),
                .QtyRemain = CDbl(rw("ZbyvaDodat")), .QtyReleased = CDbl(rw("ReleasedQty")),
                .QtyAvailable = If(IsDBNull(rw("AvailQty")), 0, CDbl(rw("AvailQty"))),
                .EnforceSuspendedRelease = Val(ri("ForceRelease") & "") = 1}
            If Not IsDBNull(ri("Datum")) Then I.OrderDate = CDate(ri("Datum"))
            Nove(Klic).Items.Add(I.ID, I)
        Next
        iFinisher = Nove
        RaiseEvent AfterOrderEvaluate()
    End Sub

    Private Function LoadItemInfo() As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("SELECT Polozky.ID as ID_Polozka, Objednavky.ID_Kontakt, Objednavky.Datum, Objednavky.Cislo_objednavky, " &
                                     "isnull(Objednavky.LockRelease,0) as LockRelease, isnull(Polozky.ForceRelease,0) as ForceRelease, isnull(Nazvy.Nazev,'') as Nazev " &
                                     "FROM OBJEDNAVKY Objednavky JOIN OBJEDNAVKY_Polozky Polozky ON Polozky.ID_Objednavka = Objednavky.ID " &
                                     "JOIN SKLAD_Produkty Produkty ON Produkty.ID = Polozky.ID_Produkt " &
                                     "LEFT JOIN SKLAD_Produkty Skupiny ON Skupiny.ID = Produkty.ID_Parent " &
                                     "LEFT JOIN SKLAD_CIS_Nazvy Nazvy ON Nazvy.ID = Skupiny.ID_Nazev " &
                                     "WHERE Objednavky.ID_Typ = 1 AND Objednavky.ID_Stredisko = @IDStredisko", Database.Connection)
        Try
            da.SelectCommand.Parameters.AddWithValue("@IDStredisko", IDStredisko)
            da.Fill(dt)
        Finally
            Database.Close(da)
        End Try
        Return dt
    End Function

    ''' <summary>Otevrene polozky jednoho odberatele a prijemce (Items podle ID polozky).</summary>
    Public Class OrderFinisher
        Public Property IDPartner As Integer = -1
        Public Property IDPrijemce As Integer = -1
        Public Property IDStredisko As Integer = -1
        Public Property Odberatel As String = ""
        ''' <summary>Objednavky maji pozastavenou expedici (uvolnit jen rucne).</summary>
        Public Property ReleaseSuspended As Boolean = False
        Public Property Items As New SortedList(Of Integer, OrderFinisherItem)
    End Class

    ''' <summary>
    ''' Otevrena polozka objednavky: QtyRemain zbyva dodat, QtyReleased uz uvolneno na sklad,
    ''' QtyAvailable uvolnene plus volna zasoba, kterou polozka dostane.
    ''' </summary>
    Public Class OrderFinisherItem
        Public Property ID As Integer
        Public Property IDOrder As Integer
        Public Property IDProdukt As Integer
        Public Property IDSkupina As Integer
        Public Property Cislo As String = ""
        Public Property BrandName As String = ""
        Public Property Name As String = ""
        Public Property OrderNumber As String = ""
        Public Property OrderDate As Date
        Public Property UnitPrice As Double
        Public Property QtyRemain As Double
        Public Property QtyReleased As Double
        Public Property QtyAvailable As Double
        ''' <summary>Polozka se uvolni i z pozastavene objednavky (OBJEDNAVKY_Polozky.ForceRelease).</summary>
        Public Property EnforceSuspendedRelease As Boolean

        ''' <summary>Cena zbyvajiciho mnozstvi.</summary>
        Public ReadOnly Property PriceTotal As Double
            Get
                Return UnitPrice * QtyRemain
            End Get
        End Property
    End Class
End Class
End Namespace
