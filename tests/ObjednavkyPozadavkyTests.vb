' Tests that seed a supplier, a product group with two products, a second branch warehouse and a
' customer order, then drive the order-requests panel and the branch-order dialog through their UI
' and check the list and the rows written. The constructor sets the shared user, main window,
' language and session before inserting, and Dispose restores the language, closes the forms and
' deletes what the tests created. Panel hosts and starts the panel, Listed polls its
' background-filled list, and ClickTool fires toolbar tools. A tool that opens modal dialogs
' blocks until they close, so a WinForms timer answers them from inside their message loop.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Core.NETCore.Objednavky
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports IxleZa.Objednavky

''' <summary>
''' 053's order requests: the panel ctlOrderRequests (which 020's frmWelcome hosts) and its full-window copy
''' frmOrderRequests list the open customer order items still to order under their supplier; its
''' ObjednatPobocka tool opens frmOrderFromBranch, which orders them from another branch's warehouse,
''' splitting each quantity over that warehouse's stock cards of the product's group (Core's AutoSplitter).
''' </summary>
<Collection("Start")>
Public Class ObjednavkyPozadavkyTests
    Implements IDisposable

    ''' <summary>
    ''' IDs of the rows the constructor seeds. Each test hangs its cards and items off them, and
    ''' Dispose deletes them again.
    ''' </summary>
    Private ReadOnly IDDodavatel As Integer
    Private ReadOnly IDSkupina As Integer
    Private ReadOnly IDProdukt As Integer
    Private ReadOnly IDProdukt2 As Integer
    Private ReadOnly IDPobocka As Integer
    Private ReadOnly IDObjednavka As Integer
    ''' <summary>
    ''' Field initializers run before the constructor body, so this keeps the language in force
    ''' before the switch to Czech, and Dispose can restore it.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        ' The forms read the current user, main window, language and session from these shared
        ' settings, so they are set before any control is made.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        ' Async work started on this thread posts its continuations back to its message loop,
        ' which the polling loops pump with Application.DoEvents.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
        ' SCOPE_IDENTITY in the same batch returns the new row's ID.
        IDDodavatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel, JeDodavatel_Zbozi, JeDodavatel_Zkratka) VALUES (N'Test 053H Dodavatel', 1, 1, N'T53H'); SELECT SCOPE_IDENTITY()"))
        ' This level-1 row is the product group. Both products hang under it through ID_Parent,
        ' which lets the branch split draw on the second product's card.
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, Archivace) VALUES (N'T053H-BRZDA', 1, 0); SELECT SCOPE_IDENTITY()"))
        IDProdukt = Produkt()
        IDProdukt2 = Produkt()
        ' The other branch's warehouse, separate from warehouse 1, which the customer order uses.
        IDPobocka = CInt(Value("INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Stredisko, ID_Level, Number, Name, Archivace) VALUES (1, 1, N'T53H', N'Test 053H pobočka', 0); SELECT SCOPE_IDENTITY()"))
        ' Customer order (type 1) on the supplier contact in warehouse 1. Item adds its lines.
        IDObjednavka = CInt(Value("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, Cislo_Objednavky, ID_Kontakt, ID_Prijemce, ID_Stredisko, ID_Sklad) VALUES (1, getdate(), N'T053H-ODB', @ID, -1, 1, 1); SELECT SCOPE_IDENTITY()", IDDodavatel))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' Closes windows of the PCLUI assembly and the panel's host, which Panel names Host053H,
        ' so no form carries into the next test of the collection.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Assembly Is GetType(PCLUI).Assembly OrElse x.Name = "Host053H").ToList
            f.Dispose()
        Next
        ' Removes the links of the customer's items, then both orders the branch flow made, one on
        ' each side of the branch warehouse, then the customer order.
        Value("DELETE FROM OBJEDNAVKY_Polozky_Vazby WHERE ID_PolozkaOdberatele IN (SELECT ID FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID)", IDObjednavka)
        Value("DELETE FROM OBJEDNAVKY WHERE ID_SkladZdroj=@ID OR ID_Sklad=@ID", IDPobocka)
        Value("DELETE FROM OBJEDNAVKY WHERE ID=@ID", IDObjednavka)
        ' Items are matched by product code, not order ID, because the branch flow adds items to
        ' orders whose IDs the tests never hold.
        Value("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T053H-BRZDA')")
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T053H-BRZDA')")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T053H-BRZDA'")
        Value("DELETE FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID", IDPobocka)
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", IDDodavatel)
    End Sub

    ''' <summary>
    ''' Needs IDSkupina and IDDodavatel to be set first, which is why the constructor calls it after
    ''' they are. Both products and the group share code T053H-BRZDA, so cleanup by code catches all
    ''' three.
    ''' </summary>
    Private Function Produkt() As Integer
        Return CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level, Archivace, ID_Dodavatel, Cena_Nakupni) VALUES (N'T053H-BRZDA', " & IDSkupina & ", 2, 0, @ID, 100); SELECT SCOPE_IDENTITY()", IDDodavatel))
    End Function

    ''' <summary>
    ''' Returns the ID of a stock card with stock price 90. Free quantity is FIFO less Rezervace;
    ''' for example, Karta(x, p, 4, 2) leaves 2 free.
    ''' </summary>
    Private Function Karta(IDSklad As Integer, ID As Integer, FIFO As Double, Optional Rezervace As Double = 0) As Integer
        Return CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, MJ_Rezervace, Cena_Skladova) VALUES (" & IDSklad & ", @ID, " & FIFO & ", " & Rezervace & ", 90); SELECT SCOPE_IDENTITY()", ID))
    End Function

    ''' <summary>
    ''' Adds a line to the customer order for the first product at 150 a unit. The open quantity is
    ''' Mnozstvi less Mnozstvi_Dodano, so Item(4, 1) leaves 3.
    ''' </summary>
    Private Function Item(Mnozstvi As Integer, Dodano As Integer) As Integer
        Return CInt(Value("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Mnozstvi, Mnozstvi_Dodano, Mnozstvi_Zruseno, Cena_MJ_PoSleve) VALUES (" & IDObjednavka & ", @ID, " & Mnozstvi & ", " & Dodano & ", 0, 150); SELECT SCOPE_IDENTITY()", IDProdukt))
    End Function

    ''' <summary>The panel as frmWelcome hosts it and starts it.</summary>
    Private Shared Function Panel() As ctlOrderRequests
        ' The host is not from the PCLUI assembly, so its name is what lets Dispose find and close
        ' it.
        Dim Host As New Form With {.Name = "Host053H"}
        Dim C As New ctlOrderRequests With {.Dock = DockStyle.Fill, .ShowMaxButton = True}
        Host.Controls.Add(C)
        Host.Show()
        ' Starts the background load, so callers wait for items through Listed.
        C.InitListAsyncExternal()
        Return C
    End Function

    ''' <summary>The list's item of the order item ID once the background load has it (Nothing when it never comes).</summary>
    Private Shared Function Listed(C As Control, ID As Integer, Optional Present As Boolean = True) As UltraListViewItem
        ' Finds the list control by name inside C.
        Dim Lst = Find(Of UltraListView)(C, "lstOrders")
        ' Polls for up to 15 seconds and pumps messages so the load can finish. With Present False
        ' it waits for the item to leave and returns Nothing; on timeout it returns whatever it
        ' last saw.
        Dim Till = Now.AddSeconds(15)
        Do
            Application.DoEvents()
            ' Each item carries its order item's ID in Tag.
            Dim I = Lst.Items.Cast(Of UltraListViewItem).FirstOrDefault(Function(x) CInt(x.Tag) = ID)
            If (I IsNot Nothing) = Present OrElse Now > Till Then Return I
            Threading.Thread.Sleep(50)
        Loop
    End Function

    Private Shared Sub ClickTool(C As ctlOrderRequests, Key As String)
        ' The toolbar manager is read by reflection, and invoking its protected OnToolClick raises
        ' the same ToolClick a user's click would.
        Dim Bar = DirectCast(C.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(C), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        ' Lets the panel handle what the click queued.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub OrderRequests_ListsWhatTheCustomerStillNeedsUnderTheSupplier()
        ' 4 ordered and 1 delivered leave 3, shown in Czech format as 3,00 in subitem 2.
        Dim IDPolozka = Item(4, 1)
        ' 6 pieces on the branch card of the first product, which the Pobocky column should
        ' report.
        Karta(IDPobocka, IDProdukt, 6)
        Dim C = Panel()
        Dim I = Listed(C, IDPolozka)
        Assert.NotNull(I)
        ' Groups are keyed KEY_ plus the supplier's contact ID.
        Assert.Equal("KEY_" & IDDodavatel, I.Group.Key)
        Assert.Equal("3,00", I.SubItems(2).Value)
        ' What the other branches hold of the product's group.
        Assert.Equal(6.0, CDbl(I.SubItems("Pobocky").Value))

        ' Max opens the same list in a window of its own.
        ClickTool(C, "Max")
        ' Single also requires exactly one such window.
        Dim F = Application.OpenForms.OfType(Of frmOrderRequests).Single
        Assert.NotNull(Listed(F, IDPolozka))
    End Sub

    <Fact>
    Public Sub ObjednatPobocka_OrdersFromAnotherBranchSplitOverItsTwoCards()
        ' 5 to order with nothing delivered. The branch holds 2 of the first product and 3 of the
        ' second, so the proposal is 2 + 3.
        Dim IDPolozka = Item(5, 0)
        Dim Karta1 = Karta(IDPobocka, IDProdukt, 2)
        Dim Karta2 = Karta(IDPobocka, IDProdukt2, 3)
        Dim C = Panel()
        Assert.NotNull(Listed(C, IDPolozka))

        Dim Navrh As List(Of Double) = Nothing
        Dim Chyba As Exception = Nothing
        Dim Seen As New HashSet(Of Form)
        ' ClickTool blocks while the tool's modal dialogs are open, so this timer ticks inside
        ' their loop to drive them. Seen stops a dialog from being handled twice.
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick, Sub()
                                      ' The last visible modal form is the topmost dialog.
                                      Dim d = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                      If d Is Nothing OrElse Seen.Contains(d) Then Return
                                      Seen.Add(d)
                                      If TypeOf d Is frmOrderFromBranch Then
                                          ' BeginInvoke runs the work after the tick handler
                                          ' returns, in the dialog's own message loop.
                                          d.BeginInvoke(New MethodInvoker(Sub()
                                                                              Try
                                                                                  ' The rows of the test's request item, one per
                                                                                  ' branch card.
                                                                                  Dim Rows = Find(Of Core.IxleZaGrid)(d, "Grd").Rows.Cast(Of UltraGridRow).Where(Function(r) CInt(r.Cells("ID").Value) = IDPolozka).ToList
                                                                                  ' Sorted, so the assertion does not depend on row
                                                                                  ' order.
                                                                                  Navrh = Rows.Select(Function(r) CDbl(r.Cells("Objednat").Value)).OrderBy(Function(x) x).ToList
                                                                                  ' The whole 5 on one row, the other left out.
                                                                                  Rows(0).Cells("Objednat").Value = 5
                                                                                  Rows(1).Cells("Zpracovat").Value = 0
                                                                                  ' Invokes the button's protected OnClick by
                                                                                  ' reflection, raising Click as a user would.
                                                                                  GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Find(Of Control)(d, "btnObjednat"), {EventArgs.Empty})
                                                                              Catch ex As Exception
                                                                                  ' A failure is kept for the assertion, and the
                                                                                  ' dialog is cancelled so ClickTool returns instead
                                                                                  ' of waiting forever.
                                                                                  Chyba = ex
                                                                                  d.DialogResult = DialogResult.Cancel
                                                                              End Try
                                                                          End Sub))
                                      Else
                                          ' Any other modal window, such as a message or
                                          ' confirmation, is answered OK.
                                          d.BeginInvoke(New MethodInvoker(Sub() d.DialogResult = DialogResult.OK))
                                      End If
                                  End Sub
            Tick.Start()
            ClickTool(C, "ObjednatPobocka")
            Tick.Stop()
        End Using
        Assert.Null(Chyba)
        ' One row per card of the branch; the proposal took 2 and 3.
        Assert.Equal({2.0, 3.0}, Navrh)

        ' This store orders the 5 from the branch: 2 from the product's own card, 3 from the other product's card.
        Dim IDObj = CInt(Value("SELECT ID FROM OBJEDNAVKY WHERE ID_Typ=2 AND Meziskladova=1 AND ID_SkladZdroj=@ID", IDPobocka))
        ' The ordering store is warehouse 1, the customer order's warehouse.
        Assert.Equal(1, CInt(Value("SELECT ID_Sklad FROM OBJEDNAVKY WHERE ID=@ID", IDObj)))
        Assert.Equal(2.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=" & IDObj & " AND ID_SkladKarta=@ID", Karta1)))
        Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=" & IDObj & " AND ID_SkladKarta=@ID", Karta2)))
        ' The branch gets them as a customer order, not to be ordered again; the request is covered.
        Dim IDOdb = CInt(Value("SELECT ID FROM OBJEDNAVKY WHERE ID_Typ=1 AND ID_Sklad=@ID", IDPobocka))
        ' The branch's lines are marked Neobjednavat=1 so its own requests don't order them again.
        ' They sum to 5.
        Assert.Equal(5.0, CDbl(Value("SELECT sum(Mnozstvi) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID AND Neobjednavat=1", IDOdb)))
        ' Objednano records the 5 now ordered, which is why the item must leave the list.
        Assert.Equal(5.0, CDbl(Value("SELECT Objednano FROM OBJEDNAVKY_Polozky WHERE ID=@ID", IDPolozka)))
        Assert.Null(Listed(C, IDPolozka, False))
    End Sub

    ''' <summary>
    ''' The split takes only what is free (stock less reservations) on this warehouse's cards, the product's own
    ''' card first; what they do not cover is left out (Ignore). With the 5th argument only the product's own card.
    ''' </summary>
    <Fact>
    Public Sub AutoSplitter_TakesWhatIsFreeOnTheWarehousesCardsAndIgnoresTheRest()
        ' Card 1 has 4 in stock with 2 reserved, so 2 are free. Card 2 has 3 free of the second
        ' product. The card of 10 in warehouse 1 lies outside the branch and must not be used.
        Dim Karta1 = Karta(IDPobocka, IDProdukt, 4, 2)
        Dim Karta2 = Karta(IDPobocka, IDProdukt2, 3)
        Karta(1, IDProdukt2, 10)
        ' Each split item is reduced to (product, card, quantity) so whole lists can be compared.
        Dim Split = Function(Mnozstvi As Double, JenProdukt As Boolean) New AutoSplitter(IDProdukt, IDPobocka, Mnozstvi, AutoSplitter.NotAvailableBehaviaor.Ignore, JenProdukt).SplittedItems.Select(Function(i) Tuple.Create(i.IDProdukt, i.IDSkladKarta, i.QtySplitted)).ToList

        ' 8 wanted: 2 from the product's own card, then 3 from the other product's card. The 3
        ' left uncovered are dropped.
        Assert.Equal({Tuple.Create(IDProdukt, Karta1, 2.0), Tuple.Create(IDProdukt2, Karta2, 3.0)}, Split(8, False))
        ' Own product only: 2 from its card, and the other 6 are dropped.
        Assert.Equal({Tuple.Create(IDProdukt, Karta1, 2.0)}, Split(8, True))
        ' 1.5 fits in the own card's 2 free, so the other card is not used.
        Assert.Equal({Tuple.Create(IDProdukt, Karta1, 1.5)}, Split(1.5, False))
    End Sub
End Class
