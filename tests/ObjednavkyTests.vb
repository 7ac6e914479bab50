' Drives the supplier-order, order-proposal and customer-order screens through their real forms
' and toolbars, then checks the rows they write to the database. The constructor sets up an admin
' user, the main window, the Czech language and a session, registers the partner and
' supplier-order interfaces, and inserts a test supplier with a product group and one product
' under it. Dispose removes what the tests left, keyed by the supplier ID, the "Test 053" names
' and the T053-FILTR product code, and closes the PCLUI forms. Tools are clicked through
' reflection and the message loop is pumped with Application.DoEvents. Modal dialogs are answered
' by the Dialogs timer, and grids that load asynchronously are polled until a deadline.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Objednavky

''' <summary>
''' 053 Objednavky through its own screens on the SQL Server stand-in: the supplier orders
''' (OBJED_DODAV, frmList_ObjednavkyVydane) with the order wizard that its Add tool starts, and the
''' order proposals (OBJED_NAVRH, FrmNavrhySeznam).
''' </summary>
<Collection("Start")>
Public Class ObjednavkyTests
    Implements IDisposable

    ''' <summary>
    ''' Filled once in the constructor; xUnit builds a new instance for each test, so every test
    ''' gets its own supplier, group and product.
    ''' </summary>
    Private ReadOnly IDDodavatel As Integer
    Private ReadOnly IDSkupina As Integer
    Private ReadOnly IDProdukt As Integer
    ''' <summary>
    ''' Read when the field is initialised, before the constructor switches to cs, so Dispose can
    ''' put the previous language back.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' IDSklad and IDStredisko, which later tests compare against or insert with, come from
        ' this session object.
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        ' As MapClasses does.
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        ' Registered before any form or test calls Objednavka.Create or GetInterface, which go
        ' through this registration.
        Core.NETCore.Objednavky.Dodavatele.Objednavka.SetNew(PCLObjednavkyDodavatele.GetInterface)
        ' SCOPE_IDENTITY returns a numeric value, hence CInt; the supplier flags make the contact
        ' selectable as a goods supplier.
        IDDodavatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel, JeDodavatel_Zbozi, JeDodavatel_Zkratka) VALUES (N'Test 053 Dodavatel', 1, 1, N'T53'); SELECT SCOPE_IDENTITY()"))
        ' The group is a level-1 product with no parent; the product below hangs under it.
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, Archivace) VALUES (N'T053-FILTR', 1, 0); SELECT SCOPE_IDENTITY()"))
        ' The level-2 product under the group, with the test supplier as its supplier; the group
        ' and the product share the code T053-FILTR so Dispose can delete both by that code.
        IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level, Archivace, ID_Dodavatel) VALUES (N'T053-FILTR', " & IDSkupina & ", 2, 0, @ID); SELECT SCOPE_IDENTITY()", IDDodavatel))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' ToList takes a snapshot first, because disposing a form removes it from OpenForms while
        ' the loop would still be enumerating it.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Assembly Is GetType(PCLUI).Assembly).ToList
            f.Dispose()
        Next
        ' Items go first; their subquery finds them through the orders, which must still exist at
        ' that point.
        Value("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka IN (SELECT ID FROM OBJEDNAVKY WHERE ID_Kontakt=@ID); DELETE FROM OBJEDNAVKY WHERE ID_Kontakt=@ID", IDDodavatel)
        Value("DELETE FROM OBJEDNAVKY_Navrhy_DATA WHERE ID_Navrh IN (SELECT ID FROM OBJEDNAVKY_Navrhy WHERE Nazev LIKE N'Test 053%'); DELETE FROM OBJEDNAVKY_Navrhy WHERE Nazev LIKE N'Test 053%'")
        ' Documents are deleted before their items because the DOKLADY subquery reaches them
        ' through DOKLADY_Polozky; in the reverse order the document IDs could no longer be found.
        Value("DELETE FROM DOKLADY WHERE ID IN (SELECT ID_Doklad FROM DOKLADY_Polozky WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T053-FILTR')); DELETE FROM DOKLADY_Polozky WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T053-FILTR')")
        ' Stock cards are deleted before the products they point to, and the products are matched
        ' by the shared code.
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T053-FILTR'); DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T053-FILTR'")
        ' The supplier is removed last, after the orders that referred to it.
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", IDDodavatel)
    End Sub

#Region "Helpers"
    ''' <summary>
    ''' Reads a property of any visibility by name, so toolbar managers the forms do not expose
    ''' publicly can still be reached.
    ''' </summary>
    Private Shared Function Toolbar(Owner As Object, Name As String) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        Return DirectCast(Owner.GetType.GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Owner), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
    End Function

    Private Shared Sub ClickTool(Bar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager, Key As String)
        ' Calls the manager's protected OnToolClick with the keyed tool, so the tool's handler
        ' runs as it would for a mouse click.
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        ' Lets messages posted by the tool's handler be processed before the caller goes on.
        Application.DoEvents()
    End Sub

    ''' <summary>Runs Action; each modal window that opens meanwhile is handed once to Handle.</summary>
    Private Shared Sub Dialogs(Action As Action, Handle As Action(Of Form))
        ' A dialog stays open across several ticks; Seen makes sure Handle is posted for it only
        ' once.
        Dim Seen As New HashSet(Of Form)
        ' A Windows Forms timer ticks only while the UI thread pumps messages, which a ShowDialog
        ' loop inside Action does; that is how dialogs opened by Action are reached.
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick, Sub()
                                      ' The last visible modal form in OpenForms is taken as the
                                      ' newest dialog.
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                      If f Is Nothing OrElse Seen.Contains(f) Then Return
                                      Seen.Add(f)
                                      ' BeginInvoke posts Handle so that it runs inside the
                                      ' dialog's own message loop; closing the form or setting
                                      ' DialogResult there ends the blocked ShowDialog.
                                      f.BeginInvoke(New MethodInvoker(Sub() Handle(f)))
                                  End Sub
            Tick.Start()
            ' Blocks for as long as the dialogs it opens stay open; the timer keeps answering them
            ' meanwhile.
            Action()
            ' Dialogs that appear after Action returns are not handled; the Using block then
            ' disposes the timer.
            Tick.Stop()
        End Using
    End Sub

    ''' <summary>Opens the supplier orders as MainForm's RunModuleInternal does for OBJED_DODAV.</summary>
    Private Shared Function OpenOrders() As frmList_ObjednavkyVydane
        Dim F As New frmList_ObjednavkyVydane
        F.Show()
        ' Gives the form's load and its first grid fill a chance to run before the test touches
        ' it.
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>The list's Add tool starts the wizard; the supplier is picked on its first map.</summary>
    Private Function StartWizard(List As frmList_ObjednavkyVydane) As Objednavka_Dodavatel_Pruvodce
        ' The Add tool lives on the toolbar of the inner Synaptic_Objednavky_Vydane1 control, not
        ' on the form itself.
        ClickTool(Toolbar(Find(Of Synaptic_Objednavky_Vydane)(List, "Synaptic_Objednavky_Vydane1"), "UltraToolbarsManager1"), "Add")
        ' ClickTool has already returned with the wizard open, so the wizard is shown modelessly;
        ' Last takes the newest one.
        Dim W = Application.OpenForms.OfType(Of Objednavka_Dodavatel_Pruvodce).Last
        Application.DoEvents()
        Return W
    End Function

    ''' <summary>
    ''' Only supplier orders (ID_Typ 2) of the test supplier, in ascending ID order; tests call
    ''' Single on the result to require exactly one new order.
    ''' </summary>
    Private Function Orders() As List(Of Integer)
        Dim r As New List(Of Integer)
        Using cn = Core.NETCore.Database.Connection, cm As New Data.SqlClient.SqlCommand("SELECT ID FROM OBJEDNAVKY WHERE ID_Typ=2 AND ID_Kontakt=@ID ORDER BY ID", cn)
            cm.Parameters.AddWithValue("@ID", IDDodavatel)
            Using rd = cm.ExecuteReader
                While rd.Read
                    r.Add(CInt(rd(0)))
                End While
            End Using
        End Using
        Return r
    End Function
#End Region

    <Fact>
    Public Sub OBJED_DODAV_WizardMakesAnEmptyOrderThatTheListShows()
        Using L = OpenOrders()
            Dim W = StartWizard(L)
            ' Sets the supplier's ID directly instead of searching for it, unlike the goods-item
            ' test.
            Find(Of Ixleza.Partneri.ctlPartner)(W, "AX_Zakaznik1").IDKontakt = IDDodavatel
            ' Moves the wizard off the supplier map.
            Find(Of Button)(W, "BtnNext").PerformClick()
            Application.DoEvents()
            ' "Vytvořit prázdnou objednávku" is the wizard's default: Next on the order type makes it.
            Find(Of Button)(W, "BtnNext").PerformClick()
            Application.DoEvents()

            ' Single fails if the wizard made no order or more than one.
            Dim ID = Orders().Single
            ' The order number must begin with "OBJ" followed by the current year as written by
            ' Now.Year.
            Assert.StartsWith("OBJ" & Now.Year, CStr(Value("SELECT Cislo_Objednavky FROM OBJEDNAVKY WHERE ID=@ID", ID)))
            ' The new order takes its centre from the session set in the constructor.
            Assert.Equal(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, CInt(Value("SELECT ID_Stredisko FROM OBJEDNAVKY WHERE ID=@ID", ID)))
            ' The wizard opened the new order in its editor.
            Assert.Contains(Application.OpenForms.OfType(Of ObjednavkaDodavatel), Function(f) f.Visible)

            ' The Aktualizovat tool reloads the list, so the order made by the wizard can appear
            ' in it.
            ClickTool(Toolbar(Find(Of Synaptic_Objednavky_Vydane)(L, "Synaptic_Objednavky_Vydane1"), "UltraToolbarsManager1"), "Aktualizovat")
            Dim Grid = Find(Of UltraGrid)(Find(Of Synaptic_Objednavky_Vydane)(L, "Synaptic_Objednavky_Vydane1"), "Grd")
            ' The grid fills asynchronously, so it is polled for up to 10 seconds, with 50 ms
            ' pauses, until a row with the new ID shows up.
            Dim Till = Now.AddSeconds(10)
            Dim Row As UltraGridRow = Nothing
            Do While Row Is Nothing AndAlso Now < Till
                Application.DoEvents()
                Row = Grid.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CInt(r.Cells("ID").Value) = ID)
                Threading.Thread.Sleep(50)
            Loop
            Assert.NotNull(Row)
            ' Trim lets the supplier name match even if the column pads it.
            Assert.Equal("Test 053 Dodavatel", CStr(Row.Cells("Dodavatel").Value).Trim)
            Assert.Equal("Koncept", Row.Cells("StavObjednavky").Value)
        End Using
    End Sub

    <Fact>
    Public Sub OBJED_DODAV_GoodsItemOfTheSupplierInTheNewOrder()
        ' Opens the module through the main window, the way a user starts OBJED_DODAV, and not by
        ' constructing the form.
        MainWindow.RunModule("OBJED_DODAV")
        Application.DoEvents()
        Using L = Application.OpenForms.OfType(Of frmList_ObjednavkyVydane).Last
            Dim W = StartWizard(L)
            ' The supplier is searched by name in ctlPartner's search field (Enter).
            Dim Hledat = Find(Of Control)(Find(Of Ixleza.Partneri.ctlPartner)(W, "AX_Zakaznik1"), "TxtHledatFirmu")
            Hledat.Text = "Test 053 Dodavatel"
            ' Calls the protected OnKeyDown with Enter, which starts ctlPartner's search for the
            ' text entered above.
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Hledat, {New KeyEventArgs(Keys.Enter)})
            Application.DoEvents()
            ' The same two Next clicks as in the first test: leave the supplier map, then make the
            ' empty order.
            Find(Of Button)(W, "BtnNext").PerformClick()
            Application.DoEvents()
            Find(Of Button)(W, "BtnNext").PerformClick()
            Application.DoEvents()
            Dim ID = Orders().Single
            Dim Editor = Application.OpenForms.OfType(Of ObjednavkaDodavatel).Last(Function(f) f.Visible)

            ' The item dialog opens with no error box; the product of the test group is saved.
            Dim Boxes As New List(Of String)
            ' With the UI enabled, errors show as boxes the Dialogs handler can catch; the Finally
            ' block turns it off again even if an assertion inside fails.
            Core.[Shared].ErrorHandler.IsUiEnabled = True
            Try
                Dialogs(Sub() ClickTool(Toolbar(Find(Of Synaptic_Objednavky_Vydane_Polozky)(Editor, "Synaptic_Objednavky_Vydane_Polozky1"), "UltraToolbarsManager1"), "Add_Zbozi"),
                        Sub(f)
                            ' Any dialog other than the item dialog is recorded by the values of
                            ' its private string fields and closed, so Boxes ends up empty only if
                            ' no such dialog appeared.
                            If TypeOf f IsNot Polozka_Zbozi Then
                                Boxes.Add(String.Join(" ", f.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                                f.Close()
                                Return
                            End If
                            ' Choosing the test group lets the dialog find the product under it;
                            ' the quantity 4 and the first unit in the list complete the item.
                            Find(Of Core.ctlProductGroup)(f, "CtlProductGroup1").IDSkupina = IDSkupina
                            Find(Of Ixleza.Controls.INumericEditor)(f, "nmeMnozstvi").Value = 4
                            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(f, "cboMJednotky").SelectedIndex = 0
                            Find(Of Button)(f, "BtnOK").PerformClick()
                        End Sub)
            Finally
                Core.[Shared].ErrorHandler.IsUiEnabled = False
            End Try
            Assert.Empty(Boxes)
            ' The saved item must point at the product, not at the group that was chosen.
            Assert.Equal(IDProdukt, CInt(Value("SELECT ID_Produkt FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
            Assert.Equal(4.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
        End Using
    End Sub

    <Fact>
    Public Sub OBJED_DODAV_SetAsSentMarksTheOrder()
        ' Creates the order directly through the registered interface, with no wizard involved.
        Dim ID = Core.NETCore.Objednavky.Dodavatele.Objednavka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDodavatel, 1, 1.0)
        Using L = OpenOrders()
            Dim List = Find(Of Synaptic_Objednavky_Vydane)(L, "Synaptic_Objednavky_Vydane1")
            Dim Grid = Find(Of UltraGrid)(List, "Grd")
            Dim Till = Now.AddSeconds(10)
            Dim Row As UltraGridRow = Nothing
            Do While Row Is Nothing AndAlso Now < Till
                Application.DoEvents()
                Row = Grid.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CInt(r.Cells("ID").Value) = ID)
                Threading.Thread.Sleep(50)
            Loop
            ' SetAsSent acts on the selected grid row, so the order's row has to be selected
            ' first.
            Row.Selected = True
            ClickTool(Toolbar(List, "UltraToolbarsManager1"), "SetAsSent")
            Assert.Equal(1, CInt(Value("SELECT Je_Odeslano FROM OBJEDNAVKY WHERE ID=@ID", ID)))
            ' Only the date part is compared, because the sent timestamp carries a time of day.
            Assert.Equal(DateTime.Today, CDate(Value("SELECT Datum_Odeslani FROM OBJEDNAVKY WHERE ID=@ID", ID)).Date)
        End Using
    End Sub

    <Fact>
    Public Sub OBJED_DODAV_StornoKeepsTheSupplierThatOrdersThroughAnIntermediary()
        ' A second supplier contact that the test supplier orders through.
        Dim IDProstrednik = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel) VALUES (N'Test 053 Prostrednik', 1); SELECT SCOPE_IDENTITY()"))
        ' Links the test supplier to the intermediary before the order is created.
        Value("UPDATE SYSTEM_Kontakty SET ID_Prostrednik=" & IDProstrednik & " WHERE ID=@ID", IDDodavatel)
        Dim ID = Core.NETCore.Objednavky.Dodavatele.Objednavka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDodavatel, 1, 1.0)
        Try
            Using L = OpenOrders()
                Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(L, ID)
                Application.DoEvents()
                Dim Editor = Application.OpenForms.OfType(Of ObjednavkaDodavatel).Last(Function(f) f.Visible)
                ' Presses Storno in the order editor and closes whichever dialog it opens.
                Dialogs(Sub() Find(Of Button)(Editor, "BtnStorno").PerformClick(), Sub(f) f.Close())
            End Using
            ' Closed with "Zavřít": the order keeps its supplier, the intermediary takes over only on OK.
            Assert.Equal(IDDodavatel, CInt(Value("SELECT ID_Kontakt FROM OBJEDNAVKY WHERE ID=@ID", ID)))
        Finally
            ' Cleanup runs even if the assertion fails; the intermediary is deleted here because
            ' Dispose removes only the test supplier.
            Value("DELETE FROM OBJEDNAVKY WHERE ID=@ID", ID)
            Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", IDProstrednik)
        End Try
    End Sub

    <Fact>
    Public Sub OBJED_DODAV_WizardWantsASupplier()
        Using L = OpenOrders()
            Dim W = StartWizard(L)
            Dim Message As String = Nothing
            ' Next is pressed with no supplier chosen; the handler records the dialog's type name
            ' and closes it by setting DialogResult.
            Dialogs(Sub() Find(Of Button)(W, "BtnNext").PerformClick(),
                    Sub(f)
                        Message = f.GetType.Name
                        f.DialogResult = DialogResult.OK
                    End Sub)
            Application.DoEvents()
            ' The wizard said so in a message box ("Dodavatel je povinný.") and stayed on the supplier map.
            Assert.Contains("MessageBox", Message)
            ' DOD is the key of the supplier map, so the wizard did not move on.
            Assert.Equal("DOD", Find(Of Ixleza.Controls.ITabControl)(W, "UltraTabControl1").SelectedTab.Key)
            Assert.Empty(Orders())
        End Using
    End Sub

    <Fact>
    Public Sub OBJED_DODAV_WizardOrdersWhatTheStockLacks()
        Dim IDSklad = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
        ' A stock card in the session's store with 2 in stock, minimum 5 and maximum 10, for the
        ' wizard to read.
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, Minimum_MJ, Maximum_MJ) VALUES (" & IDSklad & ", @ID, 2, 5, 10)", IDProdukt)
        Using L = OpenOrders()
            Dim W = StartWizard(L)
            Find(Of Ixleza.Partneri.ctlPartner)(W, "AX_Zakaznik1").IDKontakt = IDDodavatel
            Find(Of Button)(W, "BtnNext").PerformClick()
            ' These options choose the guided order from the store's stock only, filled up to the
            ' minimum.
            Find(Of RadioButton)(W, "OptPruvodce").Checked = True
            Find(Of Ixleza.Controls.IStandardCheckBox)(W, "ChkObjSkladu").Checked = True
            Find(Of Ixleza.Controls.IStandardCheckBox)(W, "ChkObjOdberatelu").Checked = False
            Find(Of RadioButton)(W, "OptDoplnitDo_Minima").Checked = True
            ' On through the maps to the last one, which makes the order.
            Dim Tabs = Find(Of Ixleza.Controls.ITabControl)(W, "UltraTabControl1")
            Dim Kroku = 0
            ' Stops once the wizard closes itself or reaches the VO map; the cap of 10 clicks
            ' keeps the loop from running forever if neither happens.
            Do While Not W.IsDisposed AndAlso Tabs.SelectedTab.Key <> "VO" AndAlso Kroku < 10
                Find(Of Button)(W, "BtnNext").PerformClick()
                Application.DoEvents()
                Kroku += 1
            Loop

            Dim ID = Orders().Single
            ' Filled up to the minimum: 5 less the 2 in stock.
            Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
            Assert.Equal(IDProdukt, CInt(Value("SELECT ID_Produkt FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
        End Using
    End Sub

    <Fact>
    Public Sub OBJED_NAVRH_ProposalOfWhatSold()
        ' A document that is not cancelled and is dated now, so it falls inside this month's
        ' range.
        Dim IDDoklad = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Cislo_Dokladu, Je_Storno) VALUES (1, 1, getdate(), N'T053-FA', 0); SELECT SCOPE_IDENTITY()"))
        ' A single document item that issues 4 units of the test product.
        Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Produkt, Mnozstvi_Vydej, Mnozstvi_Prijem) VALUES (@ID, " & IDProdukt & ", 4, 0)", IDDoklad)
        Using F As New FrmNavrhySeznam
            F.Show()
            Application.DoEvents()
            ' The Add tool's dialogs are answered in order: the step-one dialog is filled in, the
            ' proposal is closed, and any other dialog gets OK.
            Dialogs(Sub() ClickTool(Toolbar(F, "UltraToolbarsManager1"), "Add"),
                    Sub(d)
                        If TypeOf d Is FrmNavrh_Step1 Then
                            Dim Lst = Find(Of ListView)(d, "LstVyrobci")
                            ' Single requires exactly one row in LstVyrobci whose Tag is the test
                            ' supplier's ID, and ticks it.
                            Lst.Items.Cast(Of ListViewItem).Single(Function(i) CInt(i.Tag) = IDDodavatel).Checked = True
                            Find(Of Control)(d, "TxtNazev").Text = "Test 053 návrh"
                            ' The sales of this month.
                            Find(Of Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)(d, "DTOd").Value = DateTime.Today.AddDays(1 - DateTime.Today.Day)
                            Find(Of Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)(d, "DTDo").Value = DateTime.Today
                            Find(Of Button)(d, "BtnOK").PerformClick()
                        ElseIf TypeOf d Is FrmNavrhObjednavky Then
                            ' The proposal itself is closed again.
                            d.Close()
                        Else
                            d.DialogResult = DialogResult.OK
                        End If
                    End Sub)
            Dim IDNavrh = CInt(Value("SELECT ID FROM OBJEDNAVKY_Navrhy WHERE Nazev=N'Test 053 návrh'"))
            ' The sale of 4 units is stored in the proposal data under the group's ID, not under
            ' the product's.
            Assert.Equal(4.0, CDbl(Value("SELECT MJ_Prodej FROM OBJEDNAVKY_Navrhy_DATA WHERE ID_Navrh=@ID AND ID_Produkt=" & IDSkupina, IDNavrh)))
            ' The proposal list's grid must also show the new proposal.
            Assert.Contains(Find(Of UltraGrid)(F, "GrdUpr").Rows.Cast(Of UltraGridRow), Function(r) CInt(r.Cells("ID").Value) = IDNavrh)
        End Using
    End Sub
#Region "Customer orders (OBJED_ODBER, OBJEDNAVKY_REALIZACE)"
    ''' <summary>A customer order of the test partner with one item of the test product per quantity, made by 038's order engine.</summary>
    Private Function CustomerOrder(ParamArray MJ() As Double) As Integer
        Dim S = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        ' The test supplier is passed as the order's partner, so the customer orders belong to the
        ' same contact.
        Dim ID = Core.[Shared].Objednavky.Odberatele.Objednavka.Create(IDDodavatel, IDDodavatel, -1, -1, "Test 053 odběratel", Core.[Shared].Objednavky.Enums.ExpedicniMoment.Ihned, S.IDSklad, S.IDStredisko, InterfaceDefinition.Enums.DruhObjednavky.Bezna)
        ' One item per quantity given, in the order given, each for the test product.
        For Each Q In MJ
            Core.[Shared].Objednavky.Odberatele.Objednavka.CreateItem_NEW(ID, IDProdukt, -1, -1, "T053 položka", Q, 0, 0, 100, 121, 100, 121, 0, "", "", "", False, New InterfaceDefinition.RALMETEC.SearchHistoryItemDescriptor("", ""), False)
        Next
        Return ID
    End Function

    ''' <summary>The rows of Grid whose Column holds ID, once the grid's asynchronous load has brought them.</summary>
    Private Shared Function RowsOf(Grid As UltraGrid, Column As String, ID As Integer, Count As Integer) As List(Of UltraGridRow)
        Dim Till = Now.AddSeconds(15)
        Dim Rows As New List(Of UltraGridRow)
        Do
            Application.DoEvents()
            ' Val of the cell value joined with "" gives 0 for empty or DBNull cells instead of
            ' throwing; IsDataRow skips group-by and other non-data rows.
            Rows = Grid.Rows.Cast(Of UltraGridRow).Where(Function(r) r.IsDataRow AndAlso Val(r.Cells(Column).Value & "") = ID).ToList
            ' Returns as soon as Count rows are found or 15 seconds have passed; with Count 0 it
            ' returns after the first pass, so absence is checked against the grid as loaded at
            ' that point.
            If Rows.Count >= Count OrElse Now > Till Then Return Rows
            Threading.Thread.Sleep(50)
        Loop
    End Function

    ''' <summary>Opens the customer orders as MainForm's RunModuleInternal does for OBJED_ODBER, and starts its Realizace tool.</summary>
    Private Shared Function OpenRealisation() As FrmVydejObjednavek
        ' The list form is disposed when the Using block ends, after its Realizace tool has opened
        ' the realisation form modelessly.
        Using L As New frmList_ObjednavkyPrijate
            L.Show()
            Application.DoEvents()
            ClickTool(Toolbar(Find(Of ctlObjednavky)(L, "CtlObjednavkyOdberatele21"), "UltraToolbarsManager1"), "Realizace")
        End Using
        ' Last takes the newest FrmVydejObjednavek, the one the tool just opened.
        Return Application.OpenForms.OfType(Of FrmVydejObjednavek).Last
    End Function

    <Fact>
    Public Sub OBJED_ODBER_ListShowsTheOrderWithItsTwoItems()
        Dim ID = CustomerOrder(10, 5)
        Using L As New frmList_ObjednavkyPrijate
            L.Show()
            Application.DoEvents()
            Dim Rows = RowsOf(Find(Of UltraGrid)(Find(Of ctlObjednavky)(L, "CtlObjednavkyOdberatele21"), "IxleZaGrid1"), "ID_Objednavka", ID, 2)
            ' Sorting in descending order makes the comparison independent of the grid's row
            ' order.
            Assert.Equal({10.0, 5.0}, Rows.Select(Function(r) CDbl(r.Cells("Mnozstvi").Value)).OrderByDescending(Function(x) x).ToArray)
        End Using
    End Sub

    ''' <summary>The list's sub-product filter (IDPodprodukt) shows the items of that product only.</summary>
    <Fact>
    Public Sub OBJED_ODBER_SubProductFilterShowsItsItemsOnly()
        Dim ID = CustomerOrder(10)
        Using L As New frmList_ObjednavkyPrijate
            L.Show()
            Application.DoEvents()
            Dim C = Find(Of ctlObjednavky)(L, "CtlObjednavkyOdberatele21")
            Dim Grid = Find(Of UltraGrid)(C, "IxleZaGrid1")
            Assert.Single(RowsOf(Grid, "ID_Objednavka", ID, 1))
            ' Filtering by the group gives no rows; only the product itself matches the item.
            C.IDPodprodukt = IDSkupina
            ' Nacist reloads the grid with the new filter, and RowsOf then waits for the result.
            C.Nacist()
            Assert.Empty(RowsOf(Grid, "ID_Objednavka", ID, 0))
            C.IDPodprodukt = IDProdukt
            C.Nacist()
            Assert.Single(RowsOf(Grid, "ID_Objednavka", ID, 1))
        End Using
    End Sub

    <Fact>
    Public Sub OBJED_ODBER_SetCanceledCancelsWhatIsNotDeliveredYet()
        Dim ID = CustomerOrder(10, 5)
        ' The 10-unit item has 4 delivered, the 5-unit item 7, more than was ordered.
        Value("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Dodano=CASE WHEN Mnozstvi=10 THEN 4 ELSE 7 END WHERE ID_Objednavka=@ID", ID)
        Using L As New frmList_ObjednavkyPrijate
            L.Show()
            Application.DoEvents()
            Dim C = Find(Of ctlObjednavky)(L, "CtlObjednavkyOdberatele21")
            For Each r In RowsOf(Find(Of UltraGrid)(C, "IxleZaGrid1"), "ID_Objednavka", ID, 2)
                r.Selected = True
            Next
            ' SetCanceled acts on the two selected rows; the assertions read the database after
            ' the form is disposed.
            ClickTool(Toolbar(C, "UltraToolbarsManager1"), "SetCanceled")
        End Using
        ' 10 ordered, 4 delivered: 6 cancelled; 5 ordered, 7 delivered: none.
        Assert.Equal(6.0, CDbl(Value("SELECT Mnozstvi_Zruseno FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID AND Mnozstvi=10", ID)))
        Assert.Equal(0.0, CDbl(Value("SELECT Mnozstvi_Zruseno FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID AND Mnozstvi=5", ID)))
    End Sub

    <Fact>
    Public Sub OBJED_ODBER_DeleteKeepsItemsWithDeliveredGoods()
        Dim ID = CustomerOrder(10, 5)
        ' Only the 5-unit item has goods delivered (1 unit).
        Value("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Dodano=1 WHERE ID_Objednavka=@ID AND Mnozstvi=5", ID)
        Using L As New frmList_ObjednavkyPrijate
            L.Show()
            Application.DoEvents()
            Dim C = Find(Of ctlObjednavky)(L, "CtlObjednavkyOdberatele21")
            For Each r In RowsOf(Find(Of UltraGrid)(C, "IxleZaGrid1"), "ID_Objednavka", ID, 2)
                r.Selected = True
            Next
            ' "Opravdu odstranit?" Yes; then No: only the selected items, not the whole order.
            Dim Answers As New Queue(Of DialogResult)({DialogResult.Yes, DialogResult.No})
            ' Each dialog receives the next answer from the queue, Yes first and then No.
            Dialogs(Sub() ClickTool(Toolbar(C, "UltraToolbarsManager1"), "Delete"),
                    Sub(f) f.DialogResult = Answers.Dequeue)
        End Using
        ' Only the 5-unit item, which has delivered goods, remains; the 10-unit item was deleted.
        Assert.Equal(5.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
    End Sub

    <Fact>
    Public Sub OBJEDNAVKY_REALIZACE_ListsWhatRemainsToDeliver()
        Dim ID = CustomerOrder(10, 5)
        ' 4 of 10 delivered leaves 6; the 5-unit item stays at 5.
        Value("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Dodano=4 WHERE ID_Objednavka=@ID AND Mnozstvi=10", ID)
        Using F = OpenRealisation()
            Dim Rows = RowsOf(Find(Of UltraGrid)(F, "Grd"), "ID", ID, 2)
            Assert.Equal({6.0, 5.0}, Rows.Select(Function(r) CDbl(r.Cells("MnozstviZbyvaDodat").Value)).OrderByDescending(Function(x) x).ToArray)
            ' Each row names the test supplier as the customer, since it was passed as the
            ' partner.
            Assert.All(Rows, Sub(r) Assert.StartsWith("Test 053 Dodavatel", CStr(r.Cells("Odberatel").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub OBJEDNAVKY_REALIZACE_StockGoesToTheOlderItemsFirst()
        ' 12 in stock: the 10 of the first item are ready, the second item gets the 2 left, a later order nothing.
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO) VALUES (" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ", @ID, 12)", IDProdukt)
        ' Three orders: A for 10, B for 5 and C for 3 units.
        Dim A = CustomerOrder(10), B = CustomerOrder(5), C = CustomerOrder(3)
        ' Moves A two minutes back and B one minute back, so the orders by age are A, B, then C.
        Value("UPDATE OBJEDNAVKY SET Datum=dateadd(minute, -2, Datum) WHERE ID=@ID", A)
        Value("UPDATE OBJEDNAVKY SET Datum=dateadd(minute, -1, Datum) WHERE ID=@ID", B)
        Using F = OpenRealisation()
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            ' Waits for the single row of an order and returns it.
            Dim Stav = Function(ID As Integer) RowsOf(Grid, "ID", ID, 1).Single
            Assert.Equal({1.0, 10.0}, {CDbl(Stav(A).Cells("AvailState").Value), CDbl(Stav(A).Cells("AvailQty").Value)})
            ' After A's 10 units, only 2 of the 12 in stock are left for B.
            Assert.Equal({2.0, 2.0}, {CDbl(Stav(B).Cells("AvailState").Value), CDbl(Stav(B).Cells("AvailQty").Value)})
            Assert.Equal(5, CInt(Stav(C).Cells("AvailState").Value))
        End Using
    End Sub

    <Fact>
    Public Sub OBJEDNAVKY_REALIZACE_LeavesOutOrdersPastTheirValidity()
        Dim Stara = CustomerOrder(2), Nova = CustomerOrder(1)
        ' Dates the old order one day past the validity setting; with a setting of 30, for
        ' example, it is placed 31 days ago.
        Value("UPDATE OBJEDNAVKY SET Datum=dateadd(day, -(1 + " & Core.Setting.SettingForObjednavky.DobaPlatnostiObjednavky & "), getdate()) WHERE ID=@ID", Stara)
        Using F = OpenRealisation()
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            Assert.Single(RowsOf(Grid, "ID", Nova, 1))
            ' Count 0 checks the grid right away, after the new order's row has already appeared.
            Assert.Empty(RowsOf(Grid, "ID", Stara, 0))
        End Using
    End Sub
#End Region
End Class
