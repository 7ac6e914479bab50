Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Menu keys LOGIS_RouteLoad (Ixleza._7.Logistics.frmRouteLoadPreview) and LOGIS_RoutePlan
''' (Ixleza._7.Logistics.frmRoutePlan) through 010's own code on the SQL Server stand-in: the load
''' of each route from today's delivery notes and the open orders the warehouse can prepare, its
''' lines and its last 35 days; the customers with their branches, and deleting one.
''' </summary>
<Collection("Start")>
Public Class LogisticsTests

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        ' Centre 1 and its warehouse 1 (db/90_seed.sql).
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
    End Sub

#Region "Helpers"
    Private Shared Function Value(Sql As String, ParamArray Args As Object()) As Object
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Sql, cn)
            For i As Integer = 0 To Args.Length - 1
                cm.Parameters.AddWithValue("@p" & i, Args(i))
            Next
            Return cm.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Insert(Sql As String, ParamArray Args As Object()) As Integer
        Return CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()", Args))
    End Function

    ''' <summary>Pumps the window's messages until Done holds (background loads report back so).</summary>
    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    ''' <summary>
    ''' True while a background load of the screen (the route load, the route's statistics) runs.
    ''' </summary>
    Private Shared Function Busy(o As Object) As Boolean
        For Each Field In o.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
            Dim v = Field.GetValue(o)
            If TypeOf v Is System.ComponentModel.BackgroundWorker AndAlso DirectCast(v, System.ComponentModel.BackgroundWorker).IsBusy Then Return True
            If v IsNot Nothing AndAlso Not TypeOf v Is System.ComponentModel.BackgroundWorker AndAlso v.GetType().Assembly Is GetType(Ixleza._7.Logistics.PCL).Assembly AndAlso Busy(v) Then Return True
        Next
        Return False
    End Function

    ''' <summary>Lets the screen's background loads finish (a load asked for while one runs follows it).</summary>
    Private Shared Sub WaitIdle(F As Form)
        WaitFor(Function() Not Busy(F))
    End Sub

    Private Shared Function RowOf(Grid As UltraGrid, Column As String, Value As Object) As UltraGridRow
        For i As Integer = 0 To Grid.Rows.Count - 1
            If Object.Equals(Grid.Rows(i).Cells(Column).Value, Value) Then Return Grid.Rows(i)
        Next
        Return Nothing
    End Function

    ''' <summary>Clicks the toolbar button with Caption in the control's toolbar.</summary>
    Private Shared Sub Click(c As Control, Caption As String)
        FindAll(Of ToolStrip)(c).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = Caption).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function FindAll(Of T As Control)(c As Control) As IEnumerable(Of T)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) FindAll(Of T)(x).Concat(If(TypeOf x Is T, {DirectCast(x, T)}, {})))
    End Function

    ''' <summary>
    ''' Runs Action, answering every message box (or dialog, after Fill) it shows with Answer;
    ''' returns their count.
    ''' </summary>
    Private Shared Function AnsweringMessageBoxes(Action As Action, Answer As DialogResult, Optional Fill As Action(Of Form) = Nothing) As Integer
        Dim Answered As New List(Of Form)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      Dim Box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Answered.Contains(f))
                                      If Box Is Nothing Then Return
                                      Answered.Add(Box)
                                      If Fill IsNot Nothing Then Fill(Box)
                                      Box.BeginInvoke(New MethodInvoker(Sub() Box.DialogResult = Answer))
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Return Answered.Count
    End Function
#End Region

    ''' <summary>
    ''' A route with a limit of 50 kg; a product of 0 kg in a group of 3 kg/unit. Today (12:00) a
    ''' delivery note issues 4 units at 100 (12 kg); a note at 03:00 counts for yesterday (the day
    ''' starts at 04:00). An open order for 20 units at 50 has 6 released in the warehouse, which
    ''' holds 16: 6 are confirmed (18 kg) and 10 more can be prepared (30 kg); a later order for the
    ''' same product gets nothing and stays out. A route within its limit shows no warning.
    ''' </summary>
    <Fact>
    Public Sub LOGIS_RouteLoad_SumsTodaysNotesAndPreparableOrdersPerRoute()
        Dim Route = Insert("INSERT INTO DOPRAVA_CIS_SkupinyDoprav (NazevDopravy, LimitVahy) VALUES (N'Trasa Jih', 50)")
        Dim Group = Insert("INSERT INTO SKLAD_Produkty (ID_Parent, Kod_Zbozi, TecDoc_BrandName, DINFO_Vaha) VALUES (NULL, N'BRZ-01', N'Brembo', 3)")
        Dim Product = Insert("INSERT INTO SKLAD_Produkty (ID_Parent, Kod_Zbozi, DINFO_Vaha) VALUES (@p0, N'BRZ-01-A', 0)", Group)
        Dim Partner = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Mesto, Ulice, Je_Provozovna) VALUES (N'Autodíly Novák', N'Brno', N'Masarykova 1', 0)")
        Dim Note = Insert("INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, Je_Interni, ID_Dodavatel, ID_Prijemce, ID_Doprava) VALUES (2, @p0, 0, @p1, @p1, @p2)", Date.Today.AddHours(12), Partner, Route)
        Insert("INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Typ, ID_Produkt, Mnozstvi_Vydej, Cena_MJ_PoSleve, Cena_Celkem_PoSleve) VALUES (@p0, 1, @p1, 4, 100, 400)", Note, Product)
        Dim NightNote = Insert("INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, Je_Interni, ID_Dodavatel, ID_Prijemce, ID_Doprava) VALUES (2, @p0, 0, @p1, @p1, @p2)", Date.Today.AddHours(3), Partner, Route)
        Insert("INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Typ, ID_Produkt, Mnozstvi_Vydej, Cena_MJ_PoSleve, Cena_Celkem_PoSleve) VALUES (@p0, 1, @p1, 100, 10, 1000)", NightNote, Product)
        Dim NorthRoute = Insert("INSERT INTO DOPRAVA_CIS_SkupinyDoprav (NazevDopravy, LimitVahy) VALUES (N'Trasa Sever', 100)")
        Dim NorthNote = Insert("INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, Je_Interni, ID_Dodavatel, ID_Prijemce, ID_Doprava) VALUES (2, @p0, 0, @p1, @p1, @p2)", Date.Today.AddHours(14), Partner, NorthRoute)
        Insert("INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Typ, ID_Produkt, Mnozstvi_Vydej, Cena_MJ_PoSleve) VALUES (@p0, 1, @p1, 1, 100)", NorthNote, Product)
        Insert("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO) VALUES (1, @p0, 16)", Product)
        Dim Order = Insert("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Stredisko, ID_Kontakt, ID_Prijemce, ID_Doprava) VALUES (1, @p0, 1, @p1, @p1, @p2)", Date.Today.AddDays(-1), Partner, Route)
        Dim Item = Insert("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Mnozstvi, Mnozstvi_Dodano, Mnozstvi_Zruseno, Cena_MJ_PoSleve) VALUES (@p0, @p1, 20, 0, 0, 50)", Order, Product)
        Insert("INSERT INTO OBJEDNAVKY_Polozky_Release (IDPolozka, IDSklad, Mnozstvi, ClosedQty) VALUES (@p0, 1, 6, 0)", Item)
        Dim LaterOrder = Insert("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Stredisko, ID_Kontakt, ID_Prijemce, ID_Doprava) VALUES (1, @p0, 1, @p1, @p1, @p2)", Date.Today, Partner, Route)
        Insert("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Mnozstvi, Cena_MJ_PoSleve) VALUES (@p0, @p1, 5, 50)", LaterOrder, Product)
        Try
            ' As MainForm's RunModuleInternal opens LOGIS_RouteLoad.
            Using F As New Ixleza._7.Logistics.frmRouteLoadPreview
                F.Show()
                Dim Grid = Find(Of Core.IxleZaGrid)(F, "IxleZaGrid1")
                WaitFor(Function() Grid.Enabled AndAlso RowOf(Grid, "RouteID", Route) IsNot Nothing)

                Dim Row = RowOf(Grid, "RouteID", Route)
                Assert.Equal("Trasa Jih", Row.Cells("RouteName").Value)
                Assert.Equal(2, Row.Cells("OrderItems").Value)
                Assert.Equal(1, Row.Cells("CustomerCount").Value)
                Assert.Equal(12D, Row.Cells("WeightDelivery").Value)
                Assert.Equal(18D, Row.Cells("WeightConfirmed").Value)
                Assert.Equal(30D, Row.Cells("WeightInProcess").Value)
                Assert.Equal(60D, Row.Cells("WeightTotal").Value)
                Assert.Equal(50D, Row.Cells("WeightLimit").Value)
                Assert.Equal(1200D, Row.Cells("TotalAmount").Value)
                ' Over the limit: the total carries the warning.
                Assert.Equal("APWarn", Row.Cells("WeightTotal").Appearance.Key)
                ' Within its limit: no warning.
                Assert.Equal("APOk", RowOf(Grid, "RouteID", NorthRoute).Cells("WeightTotal").Appearance.Key)

                ' The route's lines and its last 35 days, once the loads the list started are done.
                WaitIdle(F)
                Grid.ClearSelection()
                Application.DoEvents()
                WaitIdle(F)
                ' The north route clicked, then this one while the north's statistics still load.
                RowOf(Grid, "RouteID", NorthRoute).Selected = True
                Grid.ClearSelection()
                Row.Selected = True
                Application.DoEvents()
                WaitIdle(F)
                Dim Lines = Find(Of Core.IxleZaGrid)(Find(Of Control)(F, "CtlRoutePreview1"), "IxleZaGrid1")
                Assert.Equal(2, Lines.Rows.Count)
                Dim OrderLine = RowOf(Lines, "IDOrderItem", Item)
                Assert.Equal("Objednávka (připraveno)", OrderLine.Cells("TypeName").Value)
                Assert.Equal(16D, OrderLine.Cells("ItemQty").Value)
                Assert.Equal("Dodací list", RowOf(Lines, "IDDeliveryNote", Note).Cells("TypeName").Value)

                Dim Chart = Find(Of Infragistics.Win.UltraWinChart.UltraChart)(F, "UC1")
                Assert.IsType(Of DataTable)(Chart.DataSource)
                Dim Days = DirectCast(Chart.DataSource, DataTable)
                Assert.Equal(35, Days.Rows.Count)
                Dim Yesterday = Days.Rows.Cast(Of DataRow).Single(Function(r) CStr(r("PeriodName")).StartsWith(Date.Today.AddDays(-1).ToString("yyyy.MM.dd")))
                ' The night note's 100 units of 3 kg.
                Assert.Equal(300, CInt(Yesterday("VahaSkupina")))
                WaitIdle(F)
            End Using
        Finally
            Value("DELETE FROM OBJEDNAVKY_Polozky_Release WHERE IDPolozka IN (SELECT ID FROM OBJEDNAVKY_Polozky WHERE ID_Produkt=@p0); DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Produkt=@p0; DELETE FROM OBJEDNAVKY WHERE ID_Kontakt=@p1; " &
                  "DELETE FROM SKLAD_Karty WHERE ID_Produkt=@p0; DELETE FROM DOKLADY_Polozky WHERE ID_Produkt=@p0; DELETE FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@p1; " &
                  "DELETE FROM SKLAD_Produkty WHERE ID IN (@p0, @p2); DELETE FROM SYSTEM_Kontakty WHERE ID=@p1; DELETE FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID IN (@p3, @p4)", Product, Partner, Group, Route, NorthRoute)
        End Try
    End Sub

    ''' <summary>
    ''' A note without a route goes under the placeholder; with no limit any weight warns.
    ''' </summary>
    <Fact>
    Public Sub LOGIS_RouteLoad_NotesWithoutRouteGoUnderThePlaceholder()
        Dim Product = Insert("INSERT INTO SKLAD_Produkty (Kod_Zbozi, DINFO_Vaha) VALUES (N'OLJ-5', 2)")
        Dim Note = Insert("INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, Je_Interni) VALUES (2, @p0, 0)", Date.Today.AddHours(13))
        Insert("INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Typ, ID_Produkt, Mnozstvi_Vydej, Cena_MJ_PoSleve) VALUES (@p0, 1, @p1, 1, 100)", Note, Product)
        Try
            Using F As New Ixleza._7.Logistics.frmRouteLoadPreview
                F.Show()
                Dim Grid = Find(Of Core.IxleZaGrid)(F, "IxleZaGrid1")
                WaitFor(Function() Grid.Enabled AndAlso RowOf(Grid, "RouteID", -1) IsNot Nothing)
                Dim NoRoute = RowOf(Grid, "RouteID", -1)
                Assert.Equal("<trasa není nastavena>", NoRoute.Cells("RouteName").Value)
                Assert.Equal(2D, NoRoute.Cells("WeightTotal").Value)
                Assert.Equal(0D, NoRoute.Cells("WeightLimit").Value)
                Assert.Equal("APWarn", NoRoute.Cells("WeightTotal").Appearance.Key)
                WaitIdle(F)
            End Using
        Finally
            Value("DELETE FROM DOKLADY_Polozky WHERE ID_Prijemka=@p0; DELETE FROM DOKLADY_Prijemky WHERE ID=@p0; DELETE FROM SKLAD_Produkty WHERE ID=@p1", Note, Product)
        End Try
    End Sub

    ''' <summary>
    ''' Route settings of the selected route: a confirmed limit is saved and the load reloads with
    ''' it (12 kg against 10 kg now warns); a cancelled one changes nothing.
    ''' </summary>
    <Fact>
    Public Sub LOGIS_RouteLoad_RouteSettingsSetTheWeightLimit()
        Dim Route = Insert("INSERT INTO DOPRAVA_CIS_SkupinyDoprav (NazevDopravy, LimitVahy) VALUES (N'Trasa Západ', 50)")
        Dim Product = Insert("INSERT INTO SKLAD_Produkty (Kod_Zbozi, DINFO_Vaha) VALUES (N'FLT-7', 3)")
        Dim Note = Insert("INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, Je_Interni, ID_Doprava) VALUES (2, @p0, 0, @p1)", Date.Today.AddHours(12), Route)
        Insert("INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Typ, ID_Produkt, Mnozstvi_Vydej, Cena_MJ_PoSleve) VALUES (@p0, 1, @p1, 4, 100)", Note, Product)
        Dim SetLimit = Function(Limit As Decimal) New Action(Of Form)(Sub(Dlg) FindAll(Of NumericUpDown)(Dlg).Single().Value = Limit)
        Try
            Using F As New Ixleza._7.Logistics.frmRouteLoadPreview
                F.Show()
                Dim Grid = Find(Of Core.IxleZaGrid)(F, "IxleZaGrid1")
                WaitFor(Function() Grid.Enabled AndAlso RowOf(Grid, "RouteID", Route) IsNot Nothing)
                WaitIdle(F)
                RowOf(Grid, "RouteID", Route).Selected = True
                Application.DoEvents()

                Assert.Equal(1, AnsweringMessageBoxes(Sub() Click(F, "Nastavení trasy"), DialogResult.OK, SetLimit(10)))
                Assert.Equal(10.0, CDbl(Value("SELECT LimitVahy FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID=@p0", Route)))
                WaitFor(Function() Grid.Enabled AndAlso RowOf(Grid, "RouteID", Route) IsNot Nothing AndAlso Object.Equals(RowOf(Grid, "RouteID", Route).Cells("WeightLimit").Value, 10D))
                Assert.Equal("APWarn", RowOf(Grid, "RouteID", Route).Cells("WeightTotal").Appearance.Key)

                WaitIdle(F)
                RowOf(Grid, "RouteID", Route).Selected = True
                Application.DoEvents()
                Assert.Equal(1, AnsweringMessageBoxes(Sub() Click(F, "Nastavení trasy"), DialogResult.Cancel, SetLimit(99)))
                Assert.Equal(10.0, CDbl(Value("SELECT LimitVahy FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID=@p0", Route)))
                WaitIdle(F)
            End Using
        Finally
            Value("DELETE FROM DOKLADY_Polozky WHERE ID_Prijemka=@p0; DELETE FROM DOKLADY_Prijemky WHERE ID=@p0; DELETE FROM SKLAD_Produkty WHERE ID=@p1; DELETE FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID=@p2", Note, Product, Route)
        End Try
    End Sub

    ''' <summary>
    ''' Head offices in name order, each followed by its branches, which carry the head office's
    ''' name; Delete removes a partner nothing refers to and keeps one that has documents.
    ''' </summary>
    <Fact>
    Public Sub LOGIS_RoutePlan_ListsCustomersWithBranchesAndDeletes()
        Dim Beta = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Mesto, Ulice, Je_Provozovna, GPSLat, GPSLon) VALUES (N'Beta Servis', N'Zlín', N'Dlouhá 5', 0, 49.22, 17.66)")
        Dim Alfa = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Mesto, Ulice, Je_Provozovna) VALUES (N'Alfa Auto', N'Praha', N'Krátká 2', 0)")
        Dim Branch = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Mesto, Ulice, Je_Provozovna, ID_Centraly) VALUES (N'Alfa Auto Kolín', N'Kolín', N'Nová 9', 1, @p0)", Alfa)
        Dim Note = Insert("INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, Je_Interni, ID_Dodavatel) VALUES (2, getdate(), 0, @p0)", Beta)
        Try
            ' As MainForm's RunModuleInternal opens LOGIS_RoutePlan.
            Using F As New Ixleza._7.Logistics.frmRoutePlan
                F.Show()
                Application.DoEvents()
                Dim Customers = Find(Of Control)(F, "CtlRoutePlanCustomers1")
                Dim Grid = Find(Of Core.IxleZaGrid)(Customers, "Grd")
                ' The list holds every partner; this test looks at its own three, in the list's order.
                Dim Pocet = Grid.Rows.Count
                Dim Ours = Enumerable.Range(0, Pocet).Select(Function(i) Grid.Rows(i)).Where(Function(r) {Alfa, Branch, Beta}.Contains(CInt(r.Cells("ID").Value))).ToList
                Assert.Equal({Alfa, Branch, Beta}, Ours.Select(Function(r) CInt(r.Cells("ID").Value)))
                Assert.Equal("Alfa Auto", Ours(1).Cells("Nazev_Firmy").Value)
                Assert.Equal(1, CInt(Ours(1).Cells("Level").Value))
                Assert.Equal(49.22, CDbl(Ours(2).Cells("GPSLat").Value), 5)

                ' Beta has a delivery note: it stays.
                Ours(2).Selected = True
                ' The question, then the message that the partner can't be deleted.
                Assert.Equal(2, AnsweringMessageBoxes(Sub() Click(Customers, "Odstranit"), DialogResult.Yes))
                Assert.Equal(1, CInt(Value("SELECT count(*) FROM SYSTEM_Kontakty WHERE ID=@p0", Beta)))
                ' The branch has nothing: it goes, from the list too.
                Dim Radek = Function(ID As Integer) Enumerable.Range(0, Grid.Rows.Count).Select(Function(i) Grid.Rows(i)).First(Function(r) CInt(r.Cells("ID").Value) = ID)
                Radek(Beta).Selected = False
                Radek(Branch).Selected = True
                Assert.Equal(1, AnsweringMessageBoxes(Sub() Click(Customers, "Odstranit"), DialogResult.Yes))
                Assert.Equal(0, CInt(Value("SELECT count(*) FROM SYSTEM_Kontakty WHERE ID=@p0", Branch)))
                Assert.Equal(Pocet - 1, Grid.Rows.Count)
                ' No row is selected now: Delete is off, so a second click can't act on another row.
                Assert.False(FindAll(Of ToolStrip)(Customers).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = "Odstranit").Enabled)
            End Using
        Finally
            Value("DELETE FROM DOKLADY_Prijemky WHERE ID=@p0; DELETE FROM SYSTEM_Kontakty WHERE ID IN (@p1, @p2, @p3)", Note, Alfa, Branch, Beta)
        End Try
    End Sub
End Class
