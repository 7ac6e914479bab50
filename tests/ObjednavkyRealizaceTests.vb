' Tests that create a customer with a product stocked in the session's warehouse, make customer
' orders through the shared order engine, and drive the realisation, release and commit-release
' windows, then check items, documents, locks and release rows. The constructor sets the shared
' user, language and session and registers the partner interface before seeding. Dispose removes
' locks, orders, documents, cards, products and the contact. AddFromList loads the realisation
' list, selects one order's rows and fires a toolbar tool while a timer answers the modal dialogs
' it opens, and Click builds the action that drives FrmVydejObjednavekInfo. Dispose does not touch
' release rows, so the tests that make them clean up in Finally.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Objednavky

''' <summary>
''' 053 the realisation of customer orders (OBJEDNAVKY_REALIZACE, FrmVydejObjednavek): the list's Add
''' tool hands the selected items to FrmVydejObjednavekInfo, which realises them into a delivery note
''' or a receipt and marks them delivered.
''' </summary>
<Collection("Start")>
Public Class ObjednavkyRealizaceTests
    Implements IDisposable

    Private ReadOnly IDOdberatel As Integer
    Private ReadOnly IDProdukt As Integer
    ''' <summary>
    ''' Captured by the field initializer before the constructor switches to Czech, so Dispose can
    ''' restore it.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    ''' <summary>
    ''' The session read back after it is set. Its warehouse and centre are used for stock, orders
    ''' and releases.
    ''' </summary>
    Private ReadOnly S As Core.CurrentConnection.CurrentSessionInfo

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        S = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        ' As MapClasses does.
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        ' The customer contact. Its ID is both customer and recipient of every order CustomerOrder
        ' makes.
        IDOdberatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeOdberatel, VychoziFormaUhrady) VALUES (N'Test 053g Odběratel', 1, 1); SELECT SCOPE_IDENTITY()"))
        Dim IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, Archivace) VALUES (N'T053G-OLEJ', 1, 0); SELECT SCOPE_IDENTITY()"))
        ' Product under a group row with the same code T053G-OLEJ, so cleanup by code removes
        ' both.
        IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level, Archivace) VALUES (N'T053G-OLEJ', " & IDSkupina & ", 2, 0); SELECT SCOPE_IDENTITY()"))
        ' 20 in stock in the session warehouse, enough for each test that does not lower MJ_FIFO.
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO) VALUES (" & S.IDSklad & ", @ID, 20)", IDProdukt)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Assembly Is GetType(PCLUI).Assembly).ToList
            f.Dispose()
        Next
        ' Locks on the orders' items are keyed by item ID, so they go before the items. One test
        ' inserts a lock of another user that would otherwise stay.
        Value("DELETE FROM _SysRecordLocks WHERE RecordID IN (SELECT P.ID FROM OBJEDNAVKY_Polozky P JOIN OBJEDNAVKY O ON O.ID=P.ID_Objednavka WHERE O.ID_Kontakt=@ID)", IDOdberatel)
        Value("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka IN (SELECT ID FROM OBJEDNAVKY WHERE ID_Kontakt=@ID); DELETE FROM OBJEDNAVKY WHERE ID_Kontakt=@ID", IDOdberatel)
        ' Documents are matched through the customer: delivery notes by ID_Dodavatel on
        ' DOKLADY_Prijemky, receipts by ID_Kontakt on DOKLADY. Their lines go before the headers.
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Prijemka IN (SELECT ID FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID) OR ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=@ID)", IDOdberatel)
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID; DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", IDOdberatel)
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T053G-OLEJ'); DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T053G-OLEJ'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", IDOdberatel)
    End Sub

    ''' <summary>A customer order of the test customer with one item of the test product per quantity, made by 038's order engine.</summary>
    Private Function CustomerOrder(ParamArray MJ() As Double) As Integer
        ' Order header with immediate dispatch in the session's warehouse and centre.
        Dim ID = Core.[Shared].Objednavky.Odberatele.Objednavka.Create(IDOdberatel, IDOdberatel, -1, -1, "Test 053g", Core.[Shared].Objednavky.Enums.ExpedicniMoment.Ihned, S.IDSklad, S.IDStredisko, InterfaceDefinition.Enums.DruhObjednavky.Bezna)
        ' Each quantity becomes one item, so CustomerOrder(10, 5) gives two items of 10 and 5.
        For Each Q In MJ
            Core.[Shared].Objednavky.Odberatele.Objednavka.CreateItem_NEW(ID, IDProdukt, -1, -1, "T053g položka", Q, 0, 0, 100, 121, 100, 121, 0, "", "", "", False, New InterfaceDefinition.RALMETEC.SearchHistoryItemDescriptor("", ""), False)
        Next
        Return ID
    End Function

    ''' <summary>
    ''' Opens OBJEDNAVKY_REALIZACE as RunModuleInternal does, selects the order's rows once the list has
    ''' them and clicks Tool (Add); Realise drives FrmVydejObjednavekInfo, every other window is answered Answer.
    ''' </summary>
    Private Shared Sub AddFromList(IDObjednavka As Integer, Count As Integer, Realise As Action(Of Form), Optional Tool As String = "Add", Optional Answer As DialogResult = DialogResult.OK)
        ' Using disposes the window at the end, so each call starts with a fresh one.
        Using F As New FrmVydejObjednavek With {.ModuleKey = "OBJEDNAVKY_REALIZACE"}
            F.Show()
            Dim Bar = DirectCast(F.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(F), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            ' The toolbar manager is non-public, so it is read by reflection, and its protected
            ' OnToolClick raises ToolClick as a user's click would.
            Dim ClickTool = Sub(Key As String) GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
            ' The window opens empty; the user loads it with Aktualizovat.
            ClickTool("Aktualizovat")
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            Dim Till = Now.AddSeconds(15)
            Dim Rows As List(Of UltraGridRow)
            Do
                Application.DoEvents()
                ' Rows whose ID cell equals the order ID, one per item. Val of the value plus ""
                ' reads an empty cell as 0.
                Rows = Grid.Rows.Cast(Of UltraGridRow).Where(Function(r) r.IsDataRow AndAlso Val(r.Cells("ID").Value & "") = IDObjednavka).ToList
                ' Waits up to 15 seconds for Count rows, then the count is asserted.
                If Rows.Count >= Count OrElse Now > Till Then Exit Do
                Threading.Thread.Sleep(50)
            Loop
            Assert.Equal(Count, Rows.Count)
            ' Only the order's rows stay selected, so the tool acts on them alone.
            Grid.Selected.Rows.Clear()
            For Each r In Rows
                r.Selected = True
            Next
            Dim Seen As New HashSet(Of Form)
            ' ClickTool blocks while the tool's modal dialogs are open, so this timer ticks inside
            ' their loop. Seen stops a dialog from being handled twice.
            Using Tick As New Timer With {.Interval = 150}
                AddHandler Tick.Tick, Sub()
                                          Dim d = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                          If d Is Nothing OrElse Seen.Contains(d) Then Return
                                          Seen.Add(d)
                                          If TypeOf d Is FrmVydejObjednavekInfo Then
                                              ' Realise runs in the dialog's own loop once the
                                              ' tick handler has returned.
                                              d.BeginInvoke(New MethodInvoker(Sub() Realise(d)))
                                          Else
                                              d.BeginInvoke(New MethodInvoker(Sub() d.DialogResult = Answer))
                                          End If
                                      End Sub
                Tick.Start()
                ' Returns only after the dialogs the tool opened are closed.
                ClickTool(Tool)
                ' Pumps what the closing dialogs left queued before the timer stops.
                Application.DoEvents()
                Tick.Stop()
            End Using
        End Using
    End Sub

    ''' <summary>Clicks the realisation's button Name with printing, opening and the service dialog off.</summary>
    Private Shared Function Click(Name As String) As Action(Of Form)
        Return Sub(d)
                   ' Each checkbox is found by name and cleared before the button is pressed.
                   For Each c In {"chkPrint", "chkOpen", "chkNezbozoveKarty"}
                       Find(Of Ixleza.Controls.IStandardCheckBox)(d, c).Checked = False
                   Next
                   Find(Of Ixleza.Controls.IStandardButton)(d, Name).PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub OBJEDNAVKY_REALIZACE_TwoItemsIntoADeliveryNote()
        ' Items of 10 and 5, both covered by the 20 in stock.
        Dim ID = CustomerOrder(10, 5)
        AddFromList(ID, 2, Click("btnVydejka"))
        ' Both items delivered in full, on one delivery note of the customer with both lines.
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID AND isnull(Mnozstvi_Dodano,0) <> Mnozstvi", ID)))
        ' The delivery note is stored in DOKLADY_Prijemky with the customer in ID_Dodavatel. Its
        ' lines' issued quantities must add up to 10 + 5 = 15.
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", IDOdberatel)))
        Assert.Equal(15.0, CDbl(Value("SELECT sum(P.Mnozstvi_Vydej) FROM DOKLADY_Polozky P JOIN DOKLADY_Prijemky V ON V.ID=P.ID_Prijemka WHERE V.ID_Dodavatel=@ID", IDOdberatel)))
        ' The items' record locks are released when the dialog closes.
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM _SysRecordLocks WHERE RecordID IN (SELECT ID FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID)", ID)))
    End Sub

    <Fact>
    Public Sub OBJEDNAVKY_REALIZACE_TwoItemsIntoAReceipt()
        Dim ID = CustomerOrder(2, 3)
        AddFromList(ID, 2, Click("btnParagon"))
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID AND isnull(Mnozstvi_Dodano,0) <> Mnozstvi", ID)))
        ' A receipt is a DOKLADY row of the PARAGON kind.
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY WHERE ID_Kontakt=@ID AND ID_DruhDokladu=" & CInt(Core.NETCore.Doklady.Vydane.Enums.Druhy.PARAGON), IDOdberatel)))
    End Sub

    <Fact>
    Public Sub OBJEDNAVKY_REALIZACE_DeliversOnlyWhatIsInStock()
        ' Only 4 in stock for an order of 10.
        Value("UPDATE SKLAD_Karty SET MJ_FIFO=4 WHERE ID_Produkt=@ID", IDProdukt)
        Dim ID = CustomerOrder(10)
        AddFromList(ID, 1, Click("btnVydejka"))
        ' 4 of 10 delivered; the other 6 stay to deliver (nothing cancelled: the product itself is what is in stock).
        Assert.Equal({4.0, 0.0}, {CDbl(Value("SELECT Mnozstvi_Dodano FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)), CDbl(Value("SELECT isnull(Mnozstvi_Zruseno,0) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID))})
    End Sub

    <Fact>
    Public Sub OBJEDNAVKY_REALIZACE_ItemsLockedByAnotherUserAreNotRealised()
        Dim ID = CustomerOrder(1)
        ' User 999 holds a lock on the item, so the current user finds it taken.
        Value("INSERT INTO _SysRecordLocks (TableID, RecordID, ID_Uzivatel, Datum) SELECT " & CInt(Core.NETCore.GlobalEnums.Tables.tOBJEDNAVKY_POLOZKY) & ", ID, 999, getdate() FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)
        Dim Opened = False
        ' Opened records whether the realisation dialog appeared at all.
        AddFromList(ID, 1, Sub(d)
                               Opened = True
                               Click("btnVydejka")(d)
                           End Sub)
        ' The dialog never opened and nothing was delivered, so the locked item was skipped.
        Assert.False(Opened)
        Assert.Equal(0.0, CDbl(Value("SELECT isnull(Mnozstvi_Dodano,0) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
    End Sub

    <Fact>
    Public Sub OBJEDNAVKY_REALIZACE_ReleaseOrdersReleasesWhatTheStockCovers()
        ' 12 in stock for 10 + 5 ordered: 10 and 2 are released to the warehouse.
        Value("UPDATE SKLAD_Karty SET MJ_FIFO=12 WHERE ID_Produkt=@ID", IDProdukt)
        Dim ID = CustomerOrder(10, 5)
        Try
            ' ReleaseOrders asks a question that is answered Yes. A realisation dialog, if one
            ' opens, is just closed.
            AddFromList(ID, 2, Sub(d) d.Close(), "ReleaseOrders", DialogResult.Yes)
            ' Sums the released quantity of the item picked by its ordered quantity, 10 or 5.
            Dim Uvolneno = Function(MJ As Integer) CDbl(Value("SELECT isnull(sum(R.Mnozstvi),0) FROM OBJEDNAVKY_Polozky_Release R JOIN OBJEDNAVKY_Polozky P ON P.ID=R.IDPolozka WHERE P.ID_Objednavka=@ID AND P.Mnozstvi=" & MJ, ID))
            Assert.Equal({10.0, 2.0}, {Uvolneno(10), Uvolneno(5)})
        Finally
            ' Dispose does not delete release rows, so the test removes its own here.
            Value("DELETE FROM OBJEDNAVKY_Polozky_Release WHERE IDPolozka IN (SELECT ID FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID)", ID)
        End Try
    End Sub

    <Fact>
    Public Sub OBJEDNAVKY_REALIZACE_CommitByCustomerLeavesTheOrdersItsListLeavesOut()
        ' A release of 5 with 3 prepared on today's order; one of 4 on an order due in five days, which the list leaves out.
        Dim Dnes = CustomerOrder(5), Pozdeji = CustomerOrder(4)
        ' Due in five days, which the by-customer list leaves out.
        Value("UPDATE OBJEDNAVKY SET Termin=dateadd(day, 5, getdate()) WHERE ID=@ID", Pozdeji)
        ' Releases each item of the order in full in the session warehouse. With one item per
        ' order, SCOPE_IDENTITY gives that release's ID.
        Dim Release = Function(ID As Integer) CInt(Value("INSERT INTO OBJEDNAVKY_Polozky_Release (IDPolozka, IDSklad, Mnozstvi) SELECT ID, " & S.IDSklad & ", Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID; SELECT SCOPE_IDENTITY()", ID))
        Dim A = Release(Dnes), B = Release(Pozdeji)
        ' Prepares 3 of release A's 5 for transport.
        Value("INSERT INTO OBJEDNAVKY_Polozky_TransportPrepare (IDPolozkaObjednavky, IDPolozkaRelease, Mnozstvi) SELECT IDPolozka, ID, 3 FROM OBJEDNAVKY_Polozky_Release WHERE ID=@ID", A)
        Try
            Using F As New frmCommitRelease
                F.Show()
                Find(Of Ixleza.Controls.ITabControl)(F, "ITabControl1").Tabs("ByCustomer").Selected = True
                Dim C = Find(Of ctlCommitReleaseByCustomer)(F, "CtlCommitReleaseByCustomer1")
                Dim Grid = Find(Of UltraGrid)(C, "Grd")
                Dim Till = Now.AddSeconds(15)
                ' Rows are keyed by customer contact ID. Waits up to 15 seconds for the list to
                ' load.
                Do Until Grid.Rows.Cast(Of UltraGridRow).Any(Function(r) Val(r.Cells("ID").Value & "") = IDOdberatel) OrElse Now > Till
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                Loop
                ' Single fails if the customer appears more than once.
                Grid.Rows.Cast(Of UltraGridRow).Single(Function(r) Val(r.Cells("ID").Value & "") = IDOdberatel).Selected = True
                ' This control's toolbar is IToolbar1, read and clicked by reflection like the
                ' others.
                Dim Bar = DirectCast(C.GetType.GetProperty("IToolbar1", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(C), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
                GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools("Commit")})
            End Using
            ' The shown release becomes what was prepared and is committed, the rest of its item cancelled; the later order stays as it was.
            Dim Stav = Function(ID As Integer) CStr(Value("SELECT concat(R.Mnozstvi, ' ', P.Mnozstvi_Zruseno, CASE WHEN R.DateCommited IS NULL THEN ' open' ELSE ' committed' END) FROM OBJEDNAVKY_Polozky_Release R JOIN OBJEDNAVKY_Polozky P ON P.ID=R.IDPolozka WHERE R.ID=@ID", ID))
            Assert.Equal({"3 2 committed", "4 0 open"}, {Stav(A), Stav(B)})
        Finally
            Value("DELETE FROM OBJEDNAVKY_Polozky_TransportPrepare WHERE IDPolozkaRelease IN (" & A & ", " & B & "); DELETE FROM OBJEDNAVKY_Polozky_Release WHERE ID IN (" & A & ", " & B & ")")
        End Try
    End Sub

    <Fact>
    Public Sub OBJEDNAVKY_REALIZACE_CommitBySupplierRecordsTheUser()
        ' The product's supplier is the test partner; a release of 5 with 3 prepared, committed on the first tab.
        Value("UPDATE SKLAD_Produkty SET ID_Dodavatel=@ID WHERE Kod_Zbozi=N'T053G-OLEJ'", IDOdberatel)
        Dim A = CInt(Value("INSERT INTO OBJEDNAVKY_Polozky_Release (IDPolozka, IDSklad, Mnozstvi) SELECT ID, " & S.IDSklad & ", Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID; SELECT SCOPE_IDENTITY()", CustomerOrder(5)))
        Value("INSERT INTO OBJEDNAVKY_Polozky_TransportPrepare (IDPolozkaObjednavky, IDPolozkaRelease, Mnozstvi) SELECT IDPolozka, ID, 3 FROM OBJEDNAVKY_Polozky_Release WHERE ID=@ID", A)
        Try
            Using F As New frmCommitRelease
                F.Show()
                Dim Tabs = Find(Of Ixleza.Controls.ITabControl)(F, "ITabControl1")
                Tabs.Tabs("ByCustomer").Selected = True
                Tabs.Tabs("BySupplier").Selected = True
                Dim C = Find(Of ctlCommitReleaseBySupplier)(F, "CtlCommitReleaseBySupplier1")
                Dim Grid = Find(Of UltraGrid)(C, "Grd")
                Dim Till = Now.AddSeconds(15)
                Do Until Grid.Rows.Cast(Of UltraGridRow).Any(Function(r) Val(r.Cells("ID").Value & "") = IDOdberatel) OrElse Now > Till
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                Loop
                Grid.Rows.Cast(Of UltraGridRow).Single(Function(r) Val(r.Cells("ID").Value & "") = IDOdberatel).Selected = True
                Dim Bar = DirectCast(C.GetType.GetProperty("IToolbar1", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(C), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
                GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools("Commit")})
            End Using
            ' The logged-in user (ID 1) commits the release and its transport preparation.
            Assert.Equal("3 1 1", CStr(Value("SELECT concat(R.Mnozstvi, ' ', R.IDUserCommit, ' ', T.IDUserCommited) FROM OBJEDNAVKY_Polozky_Release R JOIN OBJEDNAVKY_Polozky_TransportPrepare T ON T.IDPolozkaRelease=R.ID WHERE R.ID=@ID", A)))
        Finally
            ' Dispose does not delete release or preparation rows, so they are removed here.
            Value("DELETE FROM OBJEDNAVKY_Polozky_TransportPrepare WHERE IDPolozkaRelease=@ID; DELETE FROM OBJEDNAVKY_Polozky_Release WHERE ID=@ID", A)
        End Try
    End Sub
End Class
