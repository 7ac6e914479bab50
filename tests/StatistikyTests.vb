Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView

''' <summary>
''' 041 Statistiky on the SQL Server stand-in: a warehouse with a product on its stock card, a
''' receipt of ten pieces and an issue of two lines to a customer this month; the stock value
''' (SKLAD_HODNOTA, PREHLED_HOD_SKLADU), the inventory by card (INVENTARIZACE), the customers'
''' turnover by month (ADVANCED_REP_PARTNERS), by brand (ADVANCED_REP_PARTNERS_BRANDS) and a
''' customer's brands (ADVANCED_REP_BRANDSTOPARTNER); the firm's account states from two bank
''' statements (BANKA_SU) and a cashier's balance from two vouchers (POKLADNY_PREHLED).
''' </summary>
<Collection("Start")>
Public Class StatistikyTests
    Implements IDisposable

    Private ReadOnly Made As New List(Of String)
    Private ReadOnly Partner, Sklad, Karta, Produkt As Integer

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        Partner = Insert("SYSTEM_Kontakty", "INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, Je_Provozovna) VALUES (N'Odběratel 041', 0, 0)")
        Sklad = Insert("PROVOZOVNY_CIS_Sklady", "INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Provozovna, ID_Stredisko, ID_Level, Number, Name, Popis, Archivace) VALUES (1, 1, 1, N'S41', N'Sklad 041', N'', 0)")
        Dim Skupina = Insert("SKLAD_Produkty", "INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, TecDoc_BrandName) VALUES (1, N'G041', N'ZNACKA041')")
        Produkt = Insert("SKLAD_Produkty", "INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & Skupina & ", N'P041')")
        Karta = Insert("SKLAD_Karty", "INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, FIFO_Hodnota) VALUES (" & Sklad & ", " & Produkt & ", 120.5)")
        Insert("SKLAD_Karty", "INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, FIFO_Hodnota) VALUES (" & Sklad & ", " & Produkt & ", 79.5)")
        ' Receipt (1) of 10 pieces at 5; issue (2) to the customer of 1 and 3 pieces for 100 and 250.
        Dim Prijemka = Insert("DOKLADY_Prijemky", "INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, ID_Sklad) VALUES (1, dateadd(day, -1, getdate()), " & Sklad & ")")
        Polozka(Prijemka, 10, 0, 5, 50)
        Dim Vydejka = Insert("DOKLADY_Prijemky", "INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, ID_Sklad, ID_Dodavatel, ID_DruhVydeje) VALUES (2, getdate(), " & Sklad & ", " & Partner & ", 1)")
        Polozka(Vydejka, 0, 1, 5, 100)
        Polozka(Vydejka, 0, 3, 5, 250)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM SKLAD_Sestavy_Inventarizace_Polozky WHERE IDPrehled IN (SELECT ID FROM SKLAD_Sestavy_Inventarizace WHERE ID_Uzivatel=1)")
        Value("DELETE FROM SKLAD_Sestavy_Inventarizace WHERE ID_Uzivatel=1")
        For Each s In Made
            Value(s)
        Next
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(IxleZa.Statistiky.FrmHodnotaSkladu).Assembly Then f.Dispose()
        Next
    End Sub

#Region "Helpers"
    ''' <summary>Inserts a row that Dispose removes again.</summary>
    Private Function Insert(Table As String, Sql As String) As Integer
        Dim ID = CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
        Made.Insert(0, "DELETE FROM " & Table & " WHERE ID=" & ID)
        Return ID
    End Function

    ''' <summary>A goods line (1) of the stock document on the card.</summary>
    Private Sub Polozka(Doklad As Integer, Prijem As Double, Vydej As Double, NakupMJ As Double, Celkem As Double)
        Insert("DOKLADY_Polozky", "INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Typ, ID_Produkt, ID_SkladKarta, Mnozstvi_Prijem, Mnozstvi_Vydej, Cena_MJ_Nakupni, Cena_Celkem_PoSleve) " &
               "VALUES (" & Doklad & ", 1, " & Produkt & ", " & Karta & ", " & Prijem & ", " & Vydej & ", " & NakupMJ & ", " & Celkem & ")")
    End Sub

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    ''' <summary>The first row of the grid's top band whose column Key holds Hodnota, or Nothing.</summary>
    Private Shared Function Radek(Grid As UltraGrid, Key As String, Hodnota As Object) As UltraGridRow
        Return Enumerable.Range(0, Grid.Rows.Count).Select(Function(i) Grid.Rows(i)).FirstOrDefault(Function(r) CStr(r.Cells(Key).Value & "") = CStr(Hodnota))
    End Function

    ''' <summary>Checks the items with these keys in the form's list, as the user ticks them.</summary>
    Private Shared Sub Zaskrtnout(f As Form, List As String, ParamArray Keys As String())
        Dim l = Find(Of UltraListView)(f, List)
        For Each i In l.Items.Cast(Of UltraListViewItem).Where(Function(x) Keys.Contains(x.Key))
            i.CheckState = CheckState.Checked
        Next
        Application.DoEvents()
    End Sub

    Private Shared Sub Klik(f As Control, Name As String)
        Find(Of Button)(f, Name).PerformClick()
    End Sub
#End Region

    <Fact>
    Public Sub HodnotaSkladu()
        ' SKLAD_HODNOTA and PREHLED_HOD_SKLADU: each warehouse with the FIFO value of its cards; an
        ' archived warehouse is left out.
        Insert("PROVOZOVNY_CIS_Sklady", "INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Provozovna, ID_Stredisko, ID_Level, Number, Name, Popis, Archivace) VALUES (1, 1, 1, N'S42', N'Archiv 041', N'', 1)")
        Dim f As New IxleZa.Statistiky.FrmHodnotaSkladu
        f.Show()
        Dim Grid = Find(Of UltraGrid)(f, "IxleZaGrid1")
        Assert.Equal(200.0, CDbl(Radek(Grid, "Nazev", "[S41] - Sklad 041").Cells("Hodnota").Value))
        Assert.Null(Radek(Grid, "Nazev", "[S42] - Archiv 041"))
    End Sub

    <Fact>
    Public Sub HodnotaSkladu_PoPrijmu()
        ' A receipt of 5 at 90 (Core's Warehouse.Prijemka) on an empty card of another warehouse gives it the value 450.
        Dim S43 = Insert("PROVOZOVNY_CIS_Sklady", "INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Provozovna, ID_Stredisko, ID_Level, Number, Name, Popis, Archivace) VALUES (1, 1, 1, N'S43', N'Příjem 041', N'', 0)")
        Dim K = Insert("SKLAD_Karty", "INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (" & S43 & ", " & Produkt & ", 0, 0)")
        Dim ID = Core.NETCore.Warehouse.Prijemka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Partner, -1, Core.NETCore.Warehouse.Enums.DruhPrijmu.BeznyPrijem, Date.Today)
        Made.Insert(0, "DELETE FROM DOKLADY_Prijemky WHERE ID=" & ID)
        Made.Insert(0, "DELETE FROM DOKLADY_Polozky WHERE ID_Prijemka=" & ID)
        Core.NETCore.Warehouse.Prijemka.CreateItem(ID, Produkt, K, 1, 5, "", 90, 90, 0)
        Dim f As New IxleZa.Statistiky.FrmHodnotaSkladu
        f.Show()
        Assert.Equal(450.0, CDbl(Radek(Find(Of UltraGrid)(f, "IxleZaGrid1"), "Nazev", "[S43] - Příjem 041").Cells("Hodnota").Value))
    End Sub

    <Fact>
    Public Sub Inventarizace()
        ' INVENTARIZACE: 10 received less 4 issued at 5 leave 6 pieces worth 30 on the card; a
        ' cancelled receipt does not count.
        Dim Storno = Insert("DOKLADY_Prijemky", "INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, ID_Sklad, Je_Storno) VALUES (1, dateadd(day, -1, getdate()), " & Sklad & ", 1)")
        Polozka(Storno, 100, 0, 5, 500)
        Dim f As New IxleZa.Statistiky.frmSkladKartyInventarizace
        f.Show()
        Klik(f, "btnRefresh")
        Dim Grid = Find(Of UltraGrid)(f, "IxleZaGrid1")
        WaitFor(Function() Radek(Grid, "KodProduktu", "P041") IsNot Nothing)
        Dim r = Radek(Grid, "KodProduktu", "P041")
        Assert.Equal(6.0, CDbl(r.Cells("Zustatek").Value))
        Assert.Equal(30.0, CDbl(r.Cells("Hodnota").Value))
        Assert.Equal("(S41) - Sklad 041", CStr(r.Cells("Sklad").Value))
    End Sub

    <Fact>
    Public Sub ObratZakazniku()
        ' ADVANCED_REP_PARTNERS: the customer's turnover this month is the sum of the issue's lines.
        Dim f As New IxleZa.Statistiky.frmAC_Partners
        f.Show()
        Zaskrtnout(f, "lstRok", "Y_" & Now.Year)
        Zaskrtnout(f, "lstMesic", "M_" & Now.Month)
        Klik(f, "btnStart")
        Dim Grid = Find(Of UltraGrid)(f, "Grd")
        WaitFor(Function() Radek(Grid, "ID", Partner) IsNot Nothing)
        Assert.Equal(350.0, CDbl(Radek(Grid, "ID", Partner).Cells("Obrat_" & Now.Year & "_" & Now.Month).Value))
    End Sub

    <Fact>
    Public Sub ObratZakaznikuPodleZnacek()
        ' ADVANCED_REP_PARTNERS_BRANDS: ticking the period lists the brands sold in it; ticking the
        ' brand adds its column to each customer's month.
        Dim f As New IxleZa.Statistiky.frmAC_BrandsToPartners
        f.Show()
        Zaskrtnout(f, "lstRok", "Y_" & Now.Year)
        Zaskrtnout(f, "lstMesic", "M_" & Now.Month)
        Dim Znacky = Find(Of UltraListView)(f, "lstBrands")
        WaitFor(Function() Znacky.Items.Cast(Of UltraListViewItem).Any(Function(i) i.Key = "ZNACKA041"))
        Zaskrtnout(f, "lstBrands", "ZNACKA041")
        Dim Tag = Znacky.Items.Cast(Of UltraListViewItem).First(Function(i) i.Key = "ZNACKA041").Tag
        Klik(f, "btnStart")
        Dim Grid = Find(Of UltraGrid)(f, "Grd")
        WaitFor(Function() Radek(Grid, "ID", Partner) IsNot Nothing)
        Dim r = Radek(Grid, "ID", Partner)
        Assert.Equal(350.0, CDbl(r.Cells("Obrat_" & Now.Year & "_" & Now.Month).Value))
        Assert.Equal(350.0, CDbl(r.Cells("Obrat_" & Now.Year & "_" & Now.Month & "_" & Tag).Value))
    End Sub

    <Fact>
    Public Sub ZnackyZakaznika()
        ' ADVANCED_REP_BRANDSTOPARTNER: the chosen customer's turnover by brand.
        Dim f As New IxleZa.Statistiky.frmAC_PartnerBrands
        f.Show()
        Zaskrtnout(f, "lstRok", "Y_" & Now.Year)
        Zaskrtnout(f, "lstMesic", "M_" & Now.Month)
        Find(Of Ixleza.Partneri.ctlPartner)(f, "AX_Zakaznik1").IDKontakt = Partner
        Klik(f, "btnStart")
        Dim Grid = Find(Of UltraGrid)(f, "Grd")
        WaitFor(Function() Radek(Grid, "Znacka_Vyrobce", "ZNACKA041") IsNot Nothing)
        Assert.Equal(350.0, CDbl(Radek(Grid, "Znacka_Vyrobce", "ZNACKA041").Cells("Obrat_" & Now.Year & "_" & Now.Month).Value))
    End Sub

    <Fact>
    Public Sub StavyUctu()
        ' BANKA_SU: the account's state is the closing balance of its last statement up to the day.
        Dim Ucet = Insert("GLOBAL_BankovniUcty", "INSERT INTO GLOBAL_BankovniUcty (ID_Mena, Banka_Text, CisloUctu_Text, CisloUctu_KodBanky, Je_Hlavni, Je_Platny) VALUES (1, N'Banka 041', N'4101234567', N'0100', 0, 1)")
        Insert("BANKA_Vypisy", "INSERT INTO BANKA_Vypisy (CisloUctu, Datum_Konec, Zustatek_Konec) VALUES (N'0000004101234567', dateadd(day, -10, getdate()), 1000)")
        Insert("BANKA_Vypisy", "INSERT INTO BANKA_Vypisy (CisloUctu, Datum_Konec, Zustatek_Konec) VALUES (N'4101234567/0100', dateadd(day, -2, getdate()), 1500)")
        Dim f As New IxleZa.Statistiky.FrmStavyUctu
        f.Show()
        Dim Grid = Find(Of UltraGrid)(f, "Grd")
        ' The accounts are the child rows (band 1) of their bank's row.
        Dim Stav = Function() CDbl(CType(Grid.DataSource, DataTable).DataSet.Tables(1).Select("Banka='Banka 041'")(0)("Castka"))
        Klik(f, "BtnStart")
        Assert.Equal(1500.0, Stav())
        ' A week ago only the older statement counts.
        Find(Of Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)(f, "UltraCalendarCombo1").Value = Now.AddDays(-7)
        Klik(f, "BtnStart")
        Assert.Equal(1000.0, Stav())
    End Sub

    <Fact>
    Public Sub PrehledPokladen()
        ' POKLADNY_PREHLED: a cashier's balance this year is his receipts less his payouts.
        Dim Pokladni = Insert("UZIVATELE", "INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Uzivatel) VALUES (N'Pokladní', N'Čtyřicetjedna', 1)")
        Insert("DOKLADY_PrijmoveDoklady", "INSERT INTO DOKLADY_PrijmoveDoklady (Datum, ID_Druh, ID_Uzivatel, ID_Mena, Castka) VALUES (getdate(), 1, " & Pokladni & ", 1, 1000)")
        Insert("DOKLADY_PrijmoveDoklady", "INSERT INTO DOKLADY_PrijmoveDoklady (Datum, ID_Druh, ID_Uzivatel, ID_Mena, Castka) VALUES (getdate(), 2, " & Pokladni & ", 1, 300)")
        ' A voucher without a currency counts in the column keyed -1.
        Insert("DOKLADY_PrijmoveDoklady", "INSERT INTO DOKLADY_PrijmoveDoklady (Datum, ID_Druh, ID_Uzivatel, Castka) VALUES (getdate(), 1, " & Pokladni & ", 200)")
        Dim f As New IxleZa.Statistiky.FrmPrehledPokladen
        f.Show()
        Dim Jmeno = Core.NETCore.Users.User.JmenoUzivatele(Pokladni)
        Dim r = Radek(Find(Of UltraGrid)(f, "Grd"), "Osoba", Jmeno)
        Assert.Equal(700.0, CDbl(r.Cells("1").Value))
        Assert.Equal(200.0, CDbl(r.Cells("-1").Value))
    End Sub
    <Fact>
    Public Sub HodnoceniDodavatele()
        ' Hodnocení dodavatele (046's partner card, BI.IUI.IFC.ShowUISupplierInfo): the supplier's
        ' claim on his product and his order's line with what came of it.
        Value("UPDATE SKLAD_Produkty SET ID_Dodavatel=" & Partner & " WHERE ID=" & Produkt)
        Insert("REKLAMACE", "INSERT INTO REKLAMACE (ID_Produkt, Cislo, DT_Prijeti, Mnozstvi) VALUES (" & Produkt & ", N'R041', getdate(), 2)")
        Dim Objednavka = Insert("OBJEDNAVKY", "INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Kontakt, Cislo_Objednavky) VALUES (2, getdate(), " & Partner & ", N'O041')")
        Insert("OBJEDNAVKY_Polozky", "INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Produkt_Text, Mnozstvi, Mnozstvi_Dodano) VALUES (" & Objednavka & ", " & Produkt & ", N'P041', 8, 6)")
        Core.NETCore.BI.IUI.IFC = New IxleZa.Statistiky.PCL
        Core.NETCore.BI.IUI.IFC.ShowUISupplierInfo(Partner, True)
        Dim f = Application.OpenForms.OfType(Of IxleZa.Statistiky.frmSupplierStat).Single
        Dim Reklamace = Find(Of UltraGrid)(Find(Of Control)(f, "CtlSupplierReclamationStat1"), "Grd")
        Assert.Equal(2.0, CDbl(Radek(Reklamace, "Cislo", "R041").Cells("Mnozstvi").Value))
        Dim r = Radek(Find(Of UltraGrid)(Find(Of Control)(f, "CtlSupplierOrderStat1"), "Grd"), "Cislo_Objednavky", "O041")
        Assert.Equal(6.0, CDbl(r.Cells("Mnozstvi_Dodano").Value))
    End Sub

    <Fact>
    Public Sub SkladovaPolozka()
        ' The stock item's statistics (008's stock card, BI.IUI.IFC.ShowUIStockItemInfo): the
        ' supplier's card in the warehouse with its receipt's buying price, and its sales by month
        ' with an issue of 7 pieces late on the last day of last month.
        Value("UPDATE SKLAD_Produkty SET ID_Dodavatel=" & Partner & " WHERE ID=" & Produkt)
        Dim Minuly = Now.AddDays(-Now.Day).Date.AddHours(23)
        Polozka(Insert("DOKLADY_Prijemky", "INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, ID_Sklad, ID_Dodavatel, ID_DruhVydeje) VALUES (2, '" & Format(Minuly, "yyyy-MM-dd HH:mm:ss") & "', " & Sklad & ", " & Partner & ", 1)"), 0, 7, 5, 70)
        Dim Skupina = CInt(Value("SELECT ID_Parent FROM SKLAD_Produkty WHERE ID=" & Produkt))
        Core.NETCore.BI.IUI.IFC = New IxleZa.Statistiky.PCL
        Core.NETCore.BI.IUI.IFC.ShowUIStockItemInfo(Skupina, Sklad, Partner, False)
        Dim f = Application.OpenForms.OfType(Of IxleZa.Statistiky.frmStockItem).Single
        Dim Grid = Find(Of UltraGrid)(Find(Of Control)(f, "CtlStockItemsPriceHistory1"), "Grd")
        WaitFor(Function() Grid.Rows.Count > 0)
        Assert.Equal(5.0, CDbl(Grid.Rows(0).Cells("Cena").Value))
        Dim Graf = Find(Of Infragistics.Win.UltraWinChart.UltraChart)(Find(Of Control)(f, "CtlStockItemMovementsHistory1"), "UC1")
        WaitFor(Function() Graf.DataSource IsNot Nothing)
        Dim Mesic = CType(Graf.DataSource, DataTable).Rows.Cast(Of DataRow).Single(Function(r) CStr(r("Obdobi")) = Format(Minuly, "yyyy.MM"))
        Assert.Equal(7.0, CDbl(Mesic("MnozstviDodavatel")))
    End Sub
End Class
