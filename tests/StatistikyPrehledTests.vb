' Tests the statistics overview, whose navigator opens each report in a tab of TabSestavy keyed by
' the item's key, together with report rights and several reports' figures over rows dated today.
' The constructor logs in as admin and seeds two customers, a group with one product, and three
' basket items. Insert puts a DELETE for each new row at the head of Made, so Dispose removes rows
' newest first, children before parents. Reports are reached through Klik, which raises the
' navigator's node click, and Hlaseni answers the modal boxes a click shows while the click is
' blocked.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 041's overview of statistics (PREHLED_ZBOZI, IxleZa.Statistiky.Prehled) on the SQL Server
''' stand-in: a product with two customers' basket items this month (and one deleted item), the
''' navigator's reports, a report opened in its tab once, the report rights of a user who is no
''' supervisor (Core.NETCore.Users.AdvancedAccess) and the special reports' setting.
''' </summary>
<Collection("Start")>
Public Class StatistikyPrehledTests
    Implements IDisposable

    ''' <summary>
    ''' DELETE statements run by Dispose, newest row first; the rights rows added with Made.Add run
    ''' at the end.
    ''' </summary>
    Private ReadOnly Made As New List(Of String)
    ''' <summary>
    ''' Both customers get basket items; Odberatel1 also gets the phone numbers and issue of
    ''' ObratyOdberatelu.
    ''' </summary>
    Private ReadOnly Odberatel1, Odberatel2 As Integer
    ''' <summary>
    ''' Field initializers run before the constructor, so this holds the language active before it
    ''' is switched to Czech.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' The user is set again in Dispose, because
        ' Report_NeedsItsViewRightForAUserWhoIsNoSupervisor logs in as another user.
        Admin()
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        Odberatel1 = Insert("SYSTEM_Kontakty", "INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, Je_Provozovna) VALUES (N'Košík 041 A', 0, 0)")
        Odberatel2 = Insert("SYSTEM_Kontakty", "INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, Je_Provozovna) VALUES (N'Košík 041 B', 0, 0)")
        Dim Skupina = Insert("SKLAD_Produkty", "INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'K041')")
        Dim Produkt = Insert("SKLAD_Produkty", "INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & Skupina & ", N'K041-1')")
        ' Customer A asks for 3, customer B for 5 and a deleted 7; the basket report must show
        ' only 3 and 5.
        Kosik(Produkt, Odberatel1, 3, 0)
        Kosik(Produkt, Odberatel2, 5, 0)
        Kosik(Produkt, Odberatel2, 7, 1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(IxleZa.Statistiky.Prehled).Assembly Then f.Dispose()
        Next
        Admin()
        ' Made is ordered newest first, so basket items go before the product, and the product
        ' before its group.
        For Each s In Made
            Value(s)
        Next
        Ixleza.Controls.TSaver.ActiveLanguage = Language
    End Sub

#Region "Helpers"
    Private Shared Sub Admin()
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 2, 1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
    End Sub

    ''' <summary>Inserts a row that Dispose removes again.</summary>
    Private Function Insert(Table As String, Sql As String) As Integer
        ' SCOPE_IDENTITY is appended to the same batch, so the new row's ID comes back from the
        ' one call.
        Dim ID = CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
        ' Inserting at index 0 reverses the order of creation for Dispose.
        Made.Insert(0, "DELETE FROM " & Table & " WHERE ID=" & ID)
        Return ID
    End Function

    ''' <summary>A basket item of the customer asking for Pozadavek pieces, put in today.</summary>
    Private Sub Kosik(Produkt As Integer, Zakaznik As Integer, Pozadavek As Double, Smazano As Integer)
        ' getdate() dates the item today, inside the month the basket report shows.
        Insert("SKLAD_Kosik", "INSERT INTO SKLAD_Kosik (ID_Produkt, ID_Zakaznik, ID_Uzivatel, Datum, Mnozstvi_Pozadavek, IS_Deleted) VALUES (" &
               Produkt & ", " & Zakaznik & ", 1, getdate(), " & Pozadavek & ", " & Smazano & ")")
    End Sub

    ''' <summary>Opens the overview as MainForm.RunModuleInternal does for PREHLED_ZBOZI.</summary>
    Private Shared Function Otevrit() As IxleZa.Statistiky.Prehled
        ' A user without right 46 gets Nothing and no form is opened.
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(46) = False Then Return Nothing
        Dim f As New IxleZa.Statistiky.Prehled()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Clicks the navigator's report item, as the user does.</summary>
    Private Shared Sub Klik(f As Form, Key As String)
        Dim Nav = Find(Of UltraExplorerBar)(f, "IFormNavigator1")
        ' Searches every group's items; First throws when no item has the key.
        Dim Item = Nav.Groups.Cast(Of UltraExplorerBarGroup).SelectMany(Function(g) g.Items.Cast(Of UltraExplorerBarItem)).First(Function(i) i.Key = Key)
        ' TreeView's protected OnNodeMouseClick is invoked on the navigator with the item as the
        ' node, so the navigator must derive from TreeView and its items from TreeNode for the
        ' call to bind.
        GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Nav, {New TreeNodeMouseClickEventArgs(Item, MouseButtons.Left, 1, 0, 0)})
        ' Lets the click's handler open or select the report's tab before the caller looks for it.
        Application.DoEvents()
    End Sub

    Private Shared Function Zalozky(f As Form) As Infragistics.Win.UltraWinTabControl.UltraTabControl
        ' The tabs are keyed by the navigator item's key, so report 90 opens as Tabs("90").
        Return Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(f, "TabSestavy")
    End Function

    ''' <summary>
    ''' Runs Action and answers every modal window it shows with OK, after Krok has filled it;
    ''' returns the message boxes' texts.
    ''' </summary>
    Private Shared Function Hlaseni(Action As Action, Optional Krok As Action(Of Form) = Nothing) As List(Of String)
        Dim Texts As New List(Of String)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' The last open modal form is the topmost one, such as a
                                      ' message box raised from inside a dialog.
                                      Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                      If Dlg Is Nothing Then Return
                                      Dim Fields = Dlg.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String))
                                      ' A message box's text is held in its private string fields,
                                      ' so all of them are joined with spaces.
                                      Texts.Add(String.Join(" ", Fields.Select(Function(x) CStr(x.GetValue(Dlg)))))
                                      If Krok IsNot Nothing Then Krok(Dlg)
                                      ' OK closes the form, so the blocked call in Action can go
                                      ' on.
                                      Dlg.DialogResult = DialogResult.OK
                                  End Sub
            Tick.Start()
            Action()
            ' Handles messages still queued by Action before the timer is disposed.
            Application.DoEvents()
        End Using
        ' Empty when no modal form appeared, which the error checks rely on.
        Return Texts
    End Function
#End Region

    <Fact>
    Public Sub PREHLED_ZBOZI_OpensTheBasketsOnceWithTheItemsNotDeleted()
        Using f = Otevrit()
            Dim Nav = Find(Of UltraExplorerBar)(f, "IFormNavigator1")
            ' Without setting 300041001 there are exactly these six groups, in this order.
            Assert.Equal({"Skladové", "Dodavatelé", "Odběratelé", "Telefony", "Personální", "Učetní"}, Nav.Groups.Cast(Of UltraExplorerBarGroup).Select(Function(g) g.Key).ToArray)
            Klik(f, "90")
            Dim Tab = Zalozky(f).Tabs("90")
            Dim Grd = Find(Of UltraGrid)(Tab.TabPage, "Grd")
            ' Only rows with the group's code K041 are kept; concatenating with "" turns a DBNull
            ' code into an empty string.
            Dim Radky = Enumerable.Range(0, Grd.Rows.Count).Select(Function(i) Grd.Rows(i)).Where(Function(r) CStr(r.Cells("Kod_Zbozi").Value & "") = "K041").ToList
            ' Each row gives customer plus requested quantity, e.g. "Košík 041 B 5"; the deleted
            ' item of 7 must not appear.
            Assert.Equal({"Košík 041 A 3", "Košík 041 B 5"}, Radky.Select(Function(r) r.Cells("Odberatel").Value & " " & r.Cells("Mnozstvi_Pozadavek").Value).OrderBy(Function(s) s).ToArray)
            ' A second click brings the report's tab forward instead of opening it again.
            Klik(f, "15")
            Klik(f, "90")
            ' Report 15 adds a second tab; clicking 90 again must leave the count at 2 and select
            ' the existing tab.
            Assert.Equal(2, Zalozky(f).Tabs.Count)
            Assert.True(Zalozky(f).Tabs("90").Selected)
        End Using
    End Sub

    <Fact>
    Public Sub Report_NeedsItsViewRightForAUserWhoIsNoSupervisor()
        Dim Uzivatel = Insert("UZIVATELE", "INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Uzivatel) VALUES (N'Statistik', N'Čtyřicetjedna', 1)")
        ' The user gets only right 46, so Otevrit opens the form, but no advanced right to the
        ' report yet.
        Insert("UZIVATELE_Opravneni_Pristupy", "INSERT INTO UZIVATELE_Opravneni_Pristupy (ID_Uzivatel, ID_Opravneni, Authorized) VALUES (" & Uzivatel & ", 46, 1)")
        ' Rights rows are inserted later through Value, not Insert, so this removes them.
        Made.Add("DELETE FROM USERS_AdvancedAccess_Prava WHERE ID_Uzivatel=" & Uzivatel)
        ' Logs in as the new user, built unlike Admin; the test relies on this user being no
        ' supervisor.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(Uzivatel, 0, -1, "Statistik", "", False, "", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Using f = Otevrit()
            ' With no rights row, the click shows a refusal, which Hlaseni answers and records,
            ' and no tab opens.
            Dim Texts = Hlaseni(Sub() Klik(f, "90"))
            Assert.Contains("Nemáte oprávnění", String.Join(" ", Texts))
            Assert.False(Zalozky(f).Tabs.Exists("90"))
            ' The right to export is not the right to view.
            Value("INSERT INTO USERS_AdvancedAccess_Prava (GUID, ID_Uzivatel, Typ) VALUES (N'" & IxleZa.Statistiky.sklad_PrehledKosiku.sGUID & "', " & Uzivatel & ", 1)")
            ' Hlaseni is still used, because with only a Typ 1 row the click again shows a box
            ' that must be answered.
            Hlaseni(Sub() Klik(f, "90"))
            Assert.False(Zalozky(f).Tabs.Exists("90"))
            Value("INSERT INTO USERS_AdvancedAccess_Prava (GUID, ID_Uzivatel, Typ) VALUES (N'" & IxleZa.Statistiky.sklad_PrehledKosiku.sGUID & "', " & Uzivatel & ", 0)")
            ' A Typ 0 row lets the report open; Klik runs without Hlaseni, so a box shown here
            ' would block the test.
            Klik(f, "90")
            Assert.True(Zalozky(f).Tabs.Exists("90"))
        End Using
        ' The first check registered the report under its name for the rights' management.
        Assert.Equal("SKLAD - Přehled košíků", Value("SELECT Nazev FROM USERS_AdvancedAccess WHERE GUID=N'" & IxleZa.Statistiky.sklad_PrehledKosiku.sGUID & "'"))
    End Sub

    <Fact>
    Public Sub Restrictions_GrantTheReportToAUser()
        ' The report's Oprávnění lists the users' rights to it; Nový grants one.
        Dim Uzivatel = Insert("UZIVATELE", "INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Uzivatel) VALUES (N'Statistik', N'Čtyřicetjedna', 1)")
        ' The right granted through the dialog is removed by Dispose.
        Made.Add("DELETE FROM USERS_AdvancedAccess_Prava WHERE ID_Uzivatel=" & Uzivatel)
        Using f = Otevrit()
            Klik(f, "90")
            ' BtnRestrictions opens the rights manager as a form that is not modal; Single
            ' requires exactly one of them to be open.
            Find(Of ToolStrip)(Zalozky(f).Tabs("90").TabPage, "Nastroje").Items("BtnRestrictions").PerformClick()
            Using Sprava = Application.OpenForms.OfType(Of Core.NETCore.Users.AdvancedAccess.FrmAdvancedAccess).Single
                Application.DoEvents()
                ' BtnNovy opens a modal form; Krok picks the user and Typ 0, and Hlaseni confirms
                ' it with OK.
                Hlaseni(Sub() Find(Of ToolStrip)(Sprava, "Nastroje").Items("BtnNovy").PerformClick(),
                        Sub(Dlg)
                            CType(Dlg.Controls.Find("ID_Uzivatel", True)(0), ComboBox).SelectedValue = Uzivatel
                            CType(Dlg.Controls.Find("Typ", True)(0), ComboBox).SelectedValue = 0
                        End Sub)
                Dim Grd = Find(Of UltraGrid)(Sprava, "Grd")
                Dim r = Enumerable.Range(0, Grd.Rows.Count).Select(Function(i) Grd.Rows(i)).Single(Function(x) CInt(x.Cells("ID_Uzivatel").Value) = Uzivatel)
                ' A Typ 0 right is shown as "Zobrazení".
                Assert.Equal("Zobrazení", r.Cells("Pravo").Value)
            End Using
        End Using
        Assert.Equal(0, CInt(Value("SELECT Typ FROM USERS_AdvancedAccess_Prava WHERE ID_Uzivatel=" & Uzivatel & " AND GUID=N'" & IxleZa.Statistiky.sklad_PrehledKosiku.sGUID & "'")))
    End Sub

    <Fact>
    Public Sub ObratZamestancu_SumsTheSellersIssuesAndChartsThem()
        ' Report 50: a seller's turnover is the sum of his issued lines this month, without
        ' cancelled documents; Graf puts each seller's turnover into the chart tab.
        Dim Prodejci = {Insert("UZIVATELE", "INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Uzivatel) VALUES (N'Prodejce', N'A041', 1)"),
                        Insert("UZIVATELE", "INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Uzivatel) VALUES (N'Prodejce', N'B041', 1)")}
        ' Seller A: 100 + 50 = 150, while the cancelled 1000 is left out; seller B has 250.
        Vydej(Prodejci(0), 100, 0)
        Vydej(Prodejci(0), 50, 0)
        Vydej(Prodejci(0), 1000, 1)
        Vydej(Prodejci(1), 250, 0)
        ' A turnover with a fraction keeps it in the chart in the Czech culture.
        Dim Zlomek = Insert("UZIVATELE", "INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Uzivatel) VALUES (N'Prodejce', N'C041', 1)")
        Vydej(Zlomek, 12, 0)
        ' The fraction is written by an UPDATE with a literal, not passed through Vydej, whose
        ' Castka is concatenated into the SQL text.
        Value("UPDATE DOKLADY_Polozky SET Cena_Celkem_PoSleve=12.5 WHERE ID_Prodejce=" & Zlomek)
        Using f = Otevrit()
            Klik(f, "50")
            Dim Sestava = Zalozky(f).Tabs("50").TabPage.Controls(0)
            Dim Hledat = Find(Of Core.AXFindBar)(Sestava, "AxFindBar1")
            ' The search covers the current year and month, which hold the issues dated getdate().
            Hledat.UCTRok = Now.Year
            Hledat.UCTMesic = Now.Month
            Find(Of Button)(Hledat, "BtnFind").PerformClick()
            Dim Grd = Find(Of UltraGrid)(Sestava, "Grd")
            ' Reads a seller's Obrat from the row with the seller's ID; Single throws if there is
            ' no such row or more than one.
            Dim Obrat = Function(ID As Integer) CDbl(Enumerable.Range(0, Grd.Rows.Count).Select(Function(i) Grd.Rows(i)).Single(Function(r) CInt(r.Cells("ID").Value) = ID).Cells("Obrat").Value)
            Assert.Equal(150.0, Obrat(Prodejci(0)))
            Assert.Equal(250.0, Obrat(Prodejci(1)))
            Dim Bar = DirectCast(Sestava.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Sestava), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            ' Presses the chart tool through the protected OnToolClick, as ClickTool does in the
            ' location tests.
            GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools("Graf")})
            Application.DoEvents()
            ' Columns of the chart's table are named surname, first name, "_" and the user ID,
            ' e.g. "A041 Prodejce_" plus the ID; row 0 holds the turnovers.
            Dim Data = CType(Find(Of Infragistics.Win.UltraWinChart.UltraChart)(Sestava, "UC").DataSource, DataTable)
            Assert.Equal(150.0, CDbl(Data.Rows(0)("A041 Prodejce_" & Prodejci(0))))
            Assert.Equal(250.0, CDbl(Data.Rows(0)("B041 Prodejce_" & Prodejci(1))))
            Assert.Equal(12.5, CDbl(Data.Rows(0)("C041 Prodejce_" & Zlomek)))
        End Using
    End Sub

    <Fact>
    Public Sub JineObdobi_OpensTheVariantOfItsItem()
        ' 106 is the issues in another period, 107 the receipts.
        Using f = Otevrit()
            ' Items 106 and 107 each open their own tab, whose caption names the variant.
            Klik(f, "106")
            Klik(f, "107")
            Assert.Equal("ÚČETNÍ - Přehled výdejů v jiném období", Zalozky(f).Tabs("106").Text)
            Assert.Equal("ÚČETNÍ - Přehled příjmů v jiném období", Zalozky(f).Tabs("107").Text)
        End Using
    End Sub

    ''' <summary>An issue (stock document 2, a kind counted in statistics) of one line sold by Prodejce.</summary>
    Private Sub Vydej(Prodejce As Integer, Castka As Double, Storno As Integer)
        ' Je_Storno comes from Storno, so a value of 1 makes a cancelled document.
        Dim Doklad = Insert("DOKLADY_Prijemky", "INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, ID_DruhVydeje, Je_Storno) VALUES (2, getdate(), 1, " & Storno & ")")
        ' One line of quantity 1 whose total after discount is Castka, credited to the seller.
        Insert("DOKLADY_Polozky", "INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Typ, ID_DruhPohybu, ID_Prodejce, Mnozstvi_Vydej, Cena_Celkem_PoSleve) VALUES (" & Doklad & ", 1, 2, " & Prodejce & ", 1, " & Castka & ")")
    End Sub

    <Theory>
    <InlineData("9")>
    <InlineData("10")>
    Public Sub ObratyOdberatelu_CountTheCustomersIssueOnce(Key As String)
        ' The customers' turnover (9) and its course (10): today's issue to a customer who has the
        ' same phone number twice and another one, counted on one row; a line with a buying price
        ' and no quantity adds nothing.
        For Each Telefon In {"777041", "777041", "777042"}
            ' Odberatel1 gets the same number twice and one other; if the report joined a row per
            ' number, the issue would be counted three times.
            Insert("SYSTEM_Kontakty_SeznamKontaktu", "INSERT INTO SYSTEM_Kontakty_SeznamKontaktu (KontaktID, TypKontaktuID, ObsahKontaktu) VALUES (" & Odberatel1 & ", 421, N'" & Telefon & "')")
        Next
        ' The issue goes to the customer through ID_Dodavatel.
        Dim Doklad = Insert("DOKLADY_Prijemky", "INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, ID_Dodavatel, ID_DruhVydeje) VALUES (2, getdate(), " & Odberatel1 & ", 1)")
        ' The values are quantity, buying price and total: 2 units at 5 with a total of 100, and 0
        ' units at 5 with a total of 0.
        For Each Radek In {"2, 5, 100", "0, 5, 0"}
            Insert("DOKLADY_Polozky", "INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Typ, ID_DruhPohybu, Mnozstvi_Vydej, Cena_MJ_Nakupni, Cena_Celkem_PoSleve) VALUES (" & Doklad & ", 1, 2, " & Radek & ")")
        Next
        Using f = Otevrit()
            Klik(f, Key)
            Dim Sestava = Zalozky(f).Tabs(Key).TabPage.Controls(0)
            Dim Caption = Find(Of Core.IxlezaCaption)(Sestava, "IxlezaCaption1")
            ' Narrows the report to today, the day of the seeded issue.
            Caption.DateFrom = Date.Today
            Caption.DateTo = Date.Today
            ' With the error handler's UI on, an error shows in a box that Hlaseni records;
            ' Finally switches it off again even on failure.
            Core.[Shared].ErrorHandler.IsUiEnabled = True
            Try
                Assert.Empty(Hlaseni(Sub() Find(Of Button)(Caption, "BtnRefresh").PerformClick()))
            Finally
                Core.[Shared].ErrorHandler.IsUiEnabled = False
            End Try
            Dim Grd = Find(Of UltraGrid)(Sestava, "Grd")
            ' All of the customer's rows are summed, so the result is 100 only if the issue is
            ' counted once (three times would give 300).
            Assert.Equal(100.0, Enumerable.Range(0, Grd.Rows.Count).Select(Function(i) Grd.Rows(i)).Where(Function(r) CInt(r.Cells("ID").Value) = Odberatel1).Sum(Function(r) CDbl(r.Cells("Obrat").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub SpecialReports_ShowOnlyWithTheirSetting()
        Using f = Otevrit()
            ' With no setting row, there is no Speciální group.
            Assert.False(Find(Of UltraExplorerBar)(f, "IFormNavigator1").Groups.Exists("Speciální"))
        End Using
        ' Inserted through Insert, so Dispose deletes the setting.
        Insert("Z_SYSTEM_GLOBAL_SETTING", "INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (300041001, N'1')")
        Using f = Otevrit()
            Dim g = Find(Of UltraExplorerBar)(f, "IFormNavigator1").Groups("Speciální")
            ' The group holds exactly items 110, 111 and 112, in that order.
            Assert.Equal({"110", "111", "112"}, g.Items.Cast(Of UltraExplorerBarItem).Select(Function(i) i.Key).ToArray)
        End Using
    End Sub

    <Theory>
    <InlineData("110", CInt(Core.NETCore.Doklady.eDoklTyp.Vydaná_faktura))>
    <InlineData("111", CInt(Core.NETCore.Enums.TypyDokladu.DodaciList))>
    Public Sub SpecialReports_ShowTheSoldItemOfTheirDocument(Key As String, TypDokladu As Integer)
        ' One line of an issue note (a kind counted in statistics), sold today on a document of
        ' the type the report lists; the caption's dates start at this month.
        Insert("Z_SYSTEM_GLOBAL_SETTING", "INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (300041001, N'1')")
        ' The document of the type the report lists gets number T041-PL, by which the row is found
        ' below.
        Dim Doklad = Insert("DOKLADY", "INSERT INTO DOKLADY (ID_TypDokladu, Cislo_Dokladu, Datum, Datum_ZdanPlneni) VALUES (" & TypDokladu & ", N'T041-PL', getdate(), getdate())")
        Dim Vydejka = Insert("DOKLADY_Prijemky", "INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, ID_DruhVydeje, Je_Interni) VALUES (2, getdate(), 1, 0)")
        ' The note's line points to the document through ID_Doklad and issues 4 units.
        Insert("DOKLADY_Polozky", "INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Doklad, ID_Typ, ID_DruhPohybu, Mnozstvi_Vydej) VALUES (" & Vydejka & ", " & Doklad & ", 1, 2, 4)")
        Using f = Otevrit()
            Klik(f, Key)
            Dim Sestava = Zalozky(f).Tabs(Key).TabPage.Controls(0)
            ' An error that the grid hands to the error handler shows in its box.
            Core.[Shared].ErrorHandler.IsUiEnabled = True
            Try
                ' No box may be recorded during the search, so no error reached the handler.
                Assert.Empty(Hlaseni(Sub() Find(Of Button)(Find(Of Core.IxlezaCaption)(Sestava, "IxlezaCaption1"), "BtnSearch").PerformClick()))
            Finally
                Core.[Shared].ErrorHandler.IsUiEnabled = False
            End Try
            Dim Grd = Find(Of UltraGrid)(Sestava, "Grd")
            ' Exactly one row must carry the document number; the & "" guards a DBNull number.
            Dim Radek = Enumerable.Range(0, Grd.Rows.Count).Select(Function(i) Grd.Rows(i)).Single(Function(r) CStr(r.Cells("Cislo_Dokladu").Value & "") = "T041-PL")
            Assert.Equal(4.0, CDbl(Radek.Cells("Mnozstvi").Value))
        End Using
    End Sub
End Class
