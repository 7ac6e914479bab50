' Opens dashboard tiles on prepared documents and checks the figures their grids compute. The
' constructor logs in user 1, records the highest pane and plan IDs, and adds this month's issued
' and received documents. Dispose removes everything above those marks. Each test may add a plan,
' more documents or a contact, then calls OpenTile, which saves a pane row for user 1 and spins
' until the tile's grid has rows. Row lookups use First, so a tile that stays empty fails with an
' exception rather than an assert.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Menu key MAIN_DASHBOARD (IxleZa._7.Dashboard.Dashboard) through 025's own code on the SQL Server
''' stand-in: the user's saved tile 'month turnover, margin and plan of the whole company' shows the
''' month's issued documents against the company plan (Core's CompanyBussinesInfo, CompanyPlans).
''' </summary>
<Collection("Start")>
Public Class DashboardTests
    Implements IDisposable
    ''' <summary>
    ''' IDDoklad is the lowest document ID these tests create, and Dispose deletes from it upward.
    ''' LastPane and LastPlan are the highest IDs found before the test.
    ''' </summary>
    Private ReadOnly IDDoklad, IDNakup, LastPane, LastPlan As Integer

    Public Sub New(Fixture As StartFixture)
        ' User ID 1 here matches the ID_Uzivatel that OpenTile writes into the pane row.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' isnull turns the max of an empty table into 0, so Dispose then removes every row.
        LastPane = CInt(Value("SELECT isnull(max(ID), 0) FROM UZIVATELE_DashboardPanes"))
        LastPlan = CInt(Value("SELECT isnull(max(ID), 0) FROM BI_MonthPlan"))
        ' This month's issued document: goods 1000 (2 pieces bought at 300) and a service of 200.
        IDDoklad = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, ID_Stredisko) VALUES (2, 1, getdate(), 1); SELECT SCOPE_IDENTITY()"))
        ' Goods worth 1000, of which 2 pieces were bought at 300, give a margin of 1000 - 600 =
        ' 400. The service adds 200 of turnover with no purchase price.
        Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, Mnozstvi_Vydej, Cena_Celkem_PoSleve, Cena_Nakup_MJ) VALUES (@ID, 1, 2, 1000, 300), (@ID, 2, 1, 200, 0)", IDDoklad)
        ' A received document is a purchase and no turnover.
        IDNakup = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum) VALUES (1, 1, getdate()); SELECT SCOPE_IDENTITY()"))
        ' This document has no centre. The assert of goods turnover 1000 rather than 6000 shows it
        ' is left out.
        Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, Mnozstvi_Vydej, Cena_Celkem_PoSleve) VALUES (@ID, 1, 1, 5000)", IDNakup)
    End Sub

    ''' <summary>
    ''' Documents inserted after IDDoklad have higher identity values, so IDNakup and those added by
    ''' Sale and Issued are removed too. Items are deleted before the documents they reference.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM UZIVATELE_DashboardPanes WHERE ID>@ID", LastPane)
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad>=@ID", IDDoklad)
        Value("DELETE FROM DOKLADY WHERE ID>=@ID", IDDoklad)
        Value("DELETE FROM BI_MonthPlan WHERE ID>@ID", LastPlan)
    End Sub

    ''' <summary>Opens the dashboard as MainFormV9's RunModuleInternal does and waits for the tile's rows (Config: the tile's saved options).</summary>
    Private Shared Function OpenTile(PaneKey As String, ByRef Grd As UltraGrid, Optional Config As String = "") As Form
        ' The pane row is saved before the form is created, so the tile exists when the dashboard
        ' opens. PaneKey and Config go into the statement as text.
        Value("INSERT INTO UZIVATELE_DashboardPanes (ID_Uzivatel, PaneKey, PaneColumns, PaneHeight, PaneVisible, PaneIndex, PosX, PosY, XMLConfig) VALUES (1, '" & PaneKey & "', 2, 300, 1, 0, 0, 0, '" & Config & "')")
        Dim F As New IxleZa._7.Dashboard.Dashboard
        F.ModuleKey = "MAIN_DASHBOARD"
        F.Show()
        Grd = Find(Of UltraGrid)(F, "IxleZaGrid1")
        ' The loop pumps messages without sleeping for up to 30 seconds. On timeout it returns
        ' with an empty grid.
        Dim Limit = Now.AddSeconds(30)
        While Grd.Rows.Count = 0 AndAlso Now < Limit
            Application.DoEvents()
        End While
        Return F
    End Function

    Private Shared Function Row(Grd As UltraGrid, Druh As String) As UltraGridRow
        ' Concatenating with an empty string turns a null cell into a string, so the comparison
        ' does not fail on DBNull.
        Return Grd.Rows.First(Function(r) r.Cells("PodDruhObratu").Value & "" = Druh)
    End Function

    <Fact>
    Public Sub MAIN_DASHBOARD_ShowsTheMonthsTurnoverAgainstThePlan()
        ' The plan covers this month and centre 1. Goods fulfilment is 1000/4000 = 25%, margin
        ' fulfilment is 400/800 = 50%, the margin rate is 400/1000 = 40%, and services are
        ' 200/1000 = 20%.
        Value("INSERT INTO BI_MonthPlan ([Year], [Month], PlanValue, PlanProfit, PlanServices, ID_Stredisko) VALUES (" & Now.Year & ", " & Now.Month & ", 4000, 800, 1000, 1)")
        Dim Grd As UltraGrid = Nothing
        Using F = OpenTile("FIN_Mesic_ObratMarzePlan_Celkovy", Grd)
            Dim Zbozi = Row(Grd, "Zboží"), Sluzby = Row(Grd, "Služby")
            Assert.Equal(1000D, CDec(Zbozi.Cells("Obrat").Value))
            Assert.Equal(400D, CDec(Zbozi.Cells("Marze").Value))
            Assert.Equal(4000D, CDec(Zbozi.Cells("PlanObrat").Value))
            Assert.Equal(25D, CDec(Zbozi.Cells("PlneniObrat").Value))
            Assert.Equal(50D, CDec(Zbozi.Cells("PlneniMarze").Value))
            Assert.Equal(40D, CDec(Zbozi.Cells("MarzePC").Value))
            Assert.Equal(200D, CDec(Sluzby.Cells("Obrat").Value))
            Assert.Equal(20D, CDec(Sluzby.Cells("PlneniObrat").Value))
        End Using
    End Sub

    <Fact>
    Public Sub MAIN_DASHBOARD_WithoutAPlanLeavesThePlanCellsEmpty()
        ' No BI_MonthPlan row is added here, so every plan-based cell is expected to be null while
        ' the turnover still shows.
        Dim Grd As UltraGrid = Nothing
        Using F = OpenTile("FIN_Mesic_ObratMarzePlan_Celkovy", Grd)
            Dim Zbozi = Row(Grd, "Zboží")
            Assert.Equal(1000D, CDec(Zbozi.Cells("Obrat").Value))
            Assert.True(IsDBNull(Zbozi.Cells("PlanObrat").Value))
            Assert.True(IsDBNull(Zbozi.Cells("PlneniObrat").Value))
            Assert.True(IsDBNull(Zbozi.Cells("ObratPredpoklad").Value))
        End Using
    End Sub

    <Fact>
    Public Sub MAIN_DASHBOARD_BrandTurnoverFollowsTheChosenTurnoverType()
        ' Services (1) chosen in the tile's options: of this month's document only the service of 200 counts.
        Dim Grd As UltraGrid = Nothing
        Using F = OpenTile("FIN_Obdobi_ObratZnacky_Celkovy", Grd, "ViewTurnoverBy_|_1###")
            ' Rows(0) is read directly, so the single service of 200 is expected in the first row.
            Assert.Equal(200D, CDec(Grd.Rows(0).Cells("Obrat").Value))
        End Using
    End Sub

    ''' <summary>One issued document for a customer, months back from now.</summary>
    Private Shared Sub Sale(IDKontakt As Integer, MonthsBack As Integer, Amount As Integer)
        ' A MonthsBack value of 0 means this month. The document has one goods item with no
        ' purchase price and no centre.
        Dim ID = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, ID_Kontakt) VALUES (2, 1, dateadd(month, -" & MonthsBack & ", getdate()), " & IDKontakt & "); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, Mnozstvi_Vydej, Cena_Celkem_PoSleve) VALUES (@ID, 1, 1, " & Amount & ")", ID)
    End Sub

    ''' <summary>An issued document of the centre: Druh 1 invoice, another kind a delivery note.</summary>
    Private Shared Sub Issued(IDStredisko As Integer, Druh As Integer, Splatnost As String, Amount As Integer, Uhrazeno As Integer)
        ' Splatnost is spliced in as SQL text, either a date expression or NULL.
        Dim ID = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, ID_Stredisko, Splatnost, Uhrazeno) VALUES (2, " & Druh & ", getdate(), " & IDStredisko & ", " & Splatnost & ", " & Uhrazeno & "); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, Mnozstvi_Vydej, Cena_Celkem_PoSleve) VALUES (@ID, 1, 1, " & Amount & ")", ID)
    End Sub

    <Fact>
    Public Sub MAIN_DASHBOARD_ReceivablesSplitByDueDateAndSkipPaidCentres()
        ' Besides this month's invoice of 1200 without a due date: an overdue one partly paid, a
        ' delivery note, and a centre whose only invoice is paid.
        Issued(1, 1, "dateadd(day, -1, getdate())", 1000, 400)
        ' For centre 1, the constructor's 1200 without a due date goes to Pred. The overdue 1000
        ' minus 400 paid gives 600 in Po, and the delivery note adds 300 in Vydejky. That makes
        ' 2100 in total.
        Issued(1, 2, "NULL", 300, 0)
        Issued(2, 1, "dateadd(day, -1, getdate())", 700, 700)
        Dim Grd As UltraGrid = Nothing
        Using F = OpenTile("FIN_Pohledavky_Celkove", Grd)
            Dim Stredisko = Grd.Rows.First(Function(r) CInt(r.Cells("ID").Value) = 1)
            Assert.Equal(1200D, CDec(Stredisko.Cells("Pred").Value))
            Assert.Equal(600D, CDec(Stredisko.Cells("Po").Value))
            Assert.Equal(300D, CDec(Stredisko.Cells("Vydejky").Value))
            Assert.Equal(2100D, CDec(Stredisko.Cells("Celkem").Value))
            Assert.DoesNotContain(Grd.Rows, Function(r) CInt(r.Cells("ID").Value) = 2)
        End Using
    End Sub

    <Fact>
    Public Sub MAIN_DASHBOARD_CustomerWatchComparesThisMonthWithTheReferenceAverage()
        ' Six reference months: 600 last month is an average of 100; 1200 two months ago is 200.
        Sale(901, 1, 600) : Sale(901, 0, 1000) : Sale(902, 2, 1200)
        Dim Grd As UltraGrid = Nothing
        Using F = OpenTile("FIN_HlidaniObratuZakazniku", Grd)
            Dim Rostouci = Grd.Rows.First(Function(r) CInt(r.Cells("ID").Value) = 901)
            Dim Klesajici = Grd.Rows.First(Function(r) CInt(r.Cells("ID").Value) = 902)
            Assert.Equal(100D, CDec(Rostouci.Cells("TurnoverAvgReference").Value))
            Assert.Equal(900D, CDec(Rostouci.Cells("TurnoverPercentChange").Value))
            Assert.Equal(1, CInt(Rostouci.Cells("IDChangeType").Value))
            Assert.Equal(-100D, CDec(Klesajici.Cells("TurnoverPercentChange").Value))
            Assert.Equal(2, CInt(Klesajici.Cells("IDChangeType").Value))
        End Using
    End Sub

    <Fact>
    Public Sub MAIN_DASHBOARD_PartnersEventsListThisMonthsBirthday()
        Dim IDKontakt = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy) VALUES (N'Test 025 Události'); SELECT SCOPE_IDENTITY()"))
        ' A birth date exactly 30 years back falls in the current month. The assert expects event
        ' 1, 'Tento měsíc'.
        Dim IDOsoba = CInt(Value("INSERT INTO SYSTEM_Kontakty_Osoby (ID_Kontakt, Jmeno, Prijmeni, DatumNarozeni) VALUES (@ID, N'Jana', N'Nováková', dateadd(year, -30, getdate())); SELECT SCOPE_IDENTITY()", IDKontakt))
        Dim Zpravy As New List(Of String), Grd As UltraGrid = Nothing
        ' With the UI enabled, errors can open message boxes. The timer reads each box's text and
        ' closes it, so a box does not block the test. Its ticks run during OpenTile's message
        ' loop.
        Core.[Shared].ErrorHandler.IsUiEnabled = True
        Try
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          For Each m In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.GetType.Name = "MessageBoxForm").ToList()
                                              Zpravy.Add(CStr(m.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(m))) : m.Close()
                                          Next
                                      End Sub
                Tick.Start()
                Using F = OpenTile("CRM_Partners_Events", Grd)
                    Dim Osoba = Grd.Rows.First(Function(r) CInt(r.Cells("ID").Value) = IDOsoba)
                    Assert.Equal("1.Tento měsíc", Osoba.Cells("Udalost").Value)
                    Assert.Equal(1, CInt(Osoba.Cells("IDUdalost").Value))
                    Assert.Equal("Jana Nováková", Trim(Osoba.Cells("JmenoOsoby").Value))
                End Using
            End Using
        Finally
            ' The contact rows lie outside Dispose's tables, so they are removed here even if an
            ' assert fails.
            Core.[Shared].ErrorHandler.IsUiEnabled = False
            Value("DELETE FROM SYSTEM_Kontakty_Osoby WHERE ID=@ID", IDOsoba)
            Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", IDKontakt)
        End Try
        ' An empty list means the tile raised no message while it loaded.
        Assert.Empty(Zpravy)
    End Sub
End Class
