' Tests for frmAutomateOrders and the Automation.Supplier class behind it, run on the shared
' database. The constructor logs in an admin user and switches the UI language to Czech. It
' inserts one contact that is both the supplier and the contact of a customer order, plus a group
' row and a product row under it bought from that supplier; Item adds lines to that order.
' StartWeb2 writes an account file and a stock file into a per-test folder, starts Web2WS.Server
' on them and points the supplier at it. The form tests load with NButton2 and send through Send,
' then check grid cells, the stock file and the order tables; Dispose restores the language and
' deletes the rows in dependency order.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Objednavky

''' <summary>
''' 053's automatic supplier orders (frmAutomateOrders, opened by the order requests panel's Automat tool):
''' the open customer order items still to order are loaded as prepared orders per customer order and
''' supplier (Core Objednavky.Automation.Supplier), made into supplier orders linked to those items and
''' sent to the supplier's service (stubs/Web2WS) under the supplier's codes.
''' </summary>
<Collection("Start")>
Public Class ObjednavkyAutomatTests
    Implements IDisposable

    ''' <summary>
    ''' Ids of the rows the constructor inserts; Item, StartWeb2, the tests and Dispose all build on
    ''' them.
    ''' </summary>
    Private ReadOnly IDDodavatel As Integer
    Private ReadOnly IDProdukt As Integer
    Private ReadOnly IDObjednavka As Integer
    ''' <summary>
    ''' The field initializer runs before the constructor switches to Czech, so this holds the
    ''' previous language for Dispose to put back.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    ''' <summary>
    ''' A new folder name for each test instance (xUnit creates one instance per test), so no two
    ''' tests share the service's account and stock files.
    ''' </summary>
    Private ReadOnly Store As String = IO.Path.Combine(IO.Path.GetTempPath, "web2ws_" & Guid.NewGuid.ToString("N"))

    Public Sub New(Fixture As StartFixture)
        ' The user, main window and session info are process-wide values that the forms and Core
        ' read, so each test class constructor sets them again.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        ' The same contact is the supplier and also the contact of the customer order below; the
        ' queries tell supplier orders apart by ID_Typ=2.
        IDDodavatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel, JeDodavatel_Zbozi, JeDodavatel_Zkratka) VALUES (N'Test 053A Dodavatel', 1, 1, N'T53A'); SELECT SCOPE_IDENTITY()"))
        ' The group (ID_Level 1) and the product under it (ID_Level 2, ID_Parent set) share the
        ' code T053A-FILTR, so Dispose removes both with one delete by code.
        Dim IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, Archivace) VALUES (N'T053A-FILTR', 1, 0); SELECT SCOPE_IDENTITY()"))
        IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level, Archivace, ID_Dodavatel, Cena_Nakupni) VALUES (N'T053A-FILTR', " & IDSkupina & ", 2, 0, @ID, 80); SELECT SCOPE_IDENTITY()", IDDodavatel))
        IDObjednavka = CInt(Value("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, Cislo_Objednavky, ID_Kontakt, ID_Prijemce, ID_Stredisko, ID_Sklad) VALUES (1, getdate(), N'T053A-ODB', @ID, -1, 1, 1); SELECT SCOPE_IDENTITY()", IDDodavatel))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' ToList copies the forms first, because disposing a form removes it from
        ' Application.OpenForms while it is being enumerated.
        For Each f In Application.OpenForms.OfType(Of frmAutomateOrders).ToList
            f.Dispose()
        Next
        Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=100053210")
        ' Links go first, then every order holding items of the test product together with those
        ' items, which takes in the supplier orders the tests create; the customer order is then
        ' deleted by id as well, which covers a test that added no item to it.
        Value("DELETE FROM OBJEDNAVKY_Polozky_Vazby WHERE ID_Polozka IN (SELECT ID FROM OBJEDNAVKY_Polozky WHERE ID_Produkt=@ID)", IDProdukt)
        Value("DELETE FROM OBJEDNAVKY WHERE ID IN (SELECT ID_Objednavka FROM OBJEDNAVKY_Polozky WHERE ID_Produkt=@ID); DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Produkt=@ID", IDProdukt)
        Value("DELETE FROM OBJEDNAVKY WHERE ID=@ID", IDObjednavka)
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T053A-FILTR'")
        ' Cross codes point at the contact, so they are deleted, and the service folder removed,
        ' before the contact row itself.
        Value("DELETE FROM SYSTEM_Kontakty_Cross WHERE ID_Kontakt=@ID", IDDodavatel)
        If IO.Directory.Exists(Store) Then IO.Directory.Delete(Store, True)
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", IDDodavatel)
    End Sub

    ''' <summary>
    ''' Adds a line of Mnozstvi pieces with Dodano already delivered, none cancelled, at a unit
    ''' price of 150, and returns its id; Item(4, 1) is then requested as 3.
    ''' </summary>
    Private Function Item(Mnozstvi As Integer, Dodano As Integer) As Integer
        Return CInt(Value("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Mnozstvi, Mnozstvi_Dodano, Mnozstvi_Zruseno, Cena_MJ_PoSleve) VALUES (" & IDObjednavka & ", @ID, " & Mnozstvi & ", " & Dodano & ", 0, 150); SELECT SCOPE_IDENTITY()", IDProdukt))
    End Function

    ''' <summary>Opens the screen as the order requests panel's Automat tool does and clicks one of its buttons (NButton, a label).</summary>
    Private Shared Sub Click(F As Form, Name As String)
        ' Control.OnClick is protected, so it is called through reflection on the control found by
        ' name; this raises Click even on a control such as a label, which has no PerformClick.
        ' DoEvents then lets the form handle what the click queued.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of Control)(F, Name), {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Private Shared Function Rows(F As Form) As List(Of UltraGridRow)
        ' GetAllNonGroupByRows skips group-by rows, so a grouped layout still yields one row per
        ' item.
        Return Find(Of Core.IxleZaGrid)(F, "IxleZaGrid1").Rows.GetAllNonGroupByRows.Cast(Of UltraGridRow).ToList
    End Function

    ''' <summary>The supplier is on the Web2WS service with the stock given, where our T053A-FILTR is its EA7-P3 (minicross).</summary>
    Private Sub StartWeb2(Sklad As String)
        IO.Directory.CreateDirectory(Store)
        IO.File.WriteAllText(IO.Path.Combine(Store, "ucty.txt"), "zak1;heslo1")
        ' The stock line is passed in, so each test sets what the supplier holds of its code.
        IO.File.WriteAllText(IO.Path.Combine(Store, "sklad.txt"), Sklad)
        Web2WS.Server.Start(EDIWeb2WSTests.Port, Store)
        ' Enables EDI on the supplier and gives it the local service address on
        ' EDIWeb2WSTests.Port, with the account written to ucty.txt.
        Value("UPDATE SYSTEM_Kontakty SET EDIAvailability=1, WEB2_URL=N'http://127.0.0.1:" & EDIWeb2WSTests.Port & "', WEB2_Login=N'zak1', WEB2_Pass=N'heslo1' WHERE ID=@ID", IDDodavatel)
        ' The supplier code is attached to the product's parent group, not to the product row; the
        ' sent item must carry it.
        Value("INSERT INTO SYSTEM_Kontakty_Cross (ID_Kontakt, ID_Produkt, Cizi_Kod, Cizi_Nazev) SELECT @ID, ID_Parent, N'EA7-P3', N'Filtr EA7' FROM SKLAD_Produkty WHERE ID=" & IDProdukt, IDDodavatel)
        Core.NETCore.EDI.EDIOnline.SetNew(IxleZa.EDI.PCL.GetInterface)
    End Sub

    ''' <summary>Clicks "Vytvořit (odeslat)"; the service is called on the window's thread, without the windows' context (see EDIWeb2WSTests).</summary>
    Private Shared Sub Send(F As Form)
        ' Kept so the Finally can restore it even when the click throws.
        Dim Context = Threading.SynchronizationContext.Current
        ' With AutoInstall off and no context on the thread, continuations of the service call are
        ' not posted back to this thread, which stays busy inside the click until the call
        ' returns. AutoInstall and the previous context are both restored afterwards.
        WindowsFormsSynchronizationContext.AutoInstall = False
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        Try
            Click(F, "btnOdeslat")
        Finally
            WindowsFormsSynchronizationContext.AutoInstall = True
            Threading.SynchronizationContext.SetSynchronizationContext(Context)
        End Try
    End Sub

    ''' <summary>
    ''' The order's item carries the supplier's code, the service is asked for it and confirms the item:
    ''' the order is recorded as sent through EDI and its confirmed item locked.
    ''' </summary>
    <Fact>
    Public Sub AutomateOrders_OrdersWhatTheCustomerStillNeedsFromTheSupplier()
        ' 4 ordered and 1 delivered leave 3 to request; the supplier holds 10.
        Dim IDPolozka = Item(4, 1)
        StartWeb2("EA7-P3;;10;50;Filtr EA7")
        Using F As New frmAutomateOrders
            F.Show()
            Application.DoEvents()
            Click(F, "NButton2")
            ' Single fails if the item is missing or listed twice.
            Dim Row = Rows(F).Single(Function(r) CInt(r.Cells("IDOrderItem").Value) = IDPolozka)
            Assert.Equal(3D, CDec(Row.Cells("QTYRequested").Value))
            Assert.Equal("Test 053A Dodavatel", Row.Cells("SupplierName").Value)

            Send(F)
            ' After sending, the stock file's quantity has dropped from 10 to 7, the 3 ordered.
            Assert.Equal("EA7-P3;;7;50;Filtr EA7", IO.File.ReadAllText(IO.Path.Combine(Store, "sklad.txt")).Trim)
            Assert.Equal("Odesláno", Row.Cells("OrderState").Value)
            Assert.Equal("OK", Row.Cells("OrderItemState").Value & "")
            ' The supplier order must carry both sent flags, the sending user 1 and a send date.
            Dim IDObj = CInt(Value("SELECT ID FROM OBJEDNAVKY WHERE ID_Typ=2 AND Je_Odeslano=1 AND EDISent=1 AND EDISentUserID=1 AND EDISentDate IS NOT NULL AND ID_Kontakt=@ID", IDDodavatel))
            ' One concatenated string checks the supplier's code and name taken from the cross
            ' table, together with EDILocked 1, EDISupplierState 2 and the ordered 3.
            Assert.Equal("EA7-P3 Filtr EA7 1 2 3", Value("SELECT Cizi_Kod + ' ' + Cizi_Nazev + ' ' + CAST(EDILocked AS nvarchar) + ' ' + CAST(EDISupplierState AS nvarchar) + ' ' + CAST(CAST(Objednano AS int) AS nvarchar) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", IDObj))
            ' The supplier item that a link row points from holds the 3 requested, and its link
            ' names the customer's item.
            Assert.Equal(3.0, CDbl(Value("SELECT P.Mnozstvi FROM OBJEDNAVKY_Polozky P JOIN OBJEDNAVKY_Polozky_Vazby V ON V.ID_Polozka=P.ID WHERE P.ID_Objednavka=@ID", IDObj)))
            Assert.Equal(IDPolozka, CInt(Value("SELECT V.ID_PolozkaOdberatele FROM OBJEDNAVKY_Polozky_Vazby V JOIN OBJEDNAVKY_Polozky P ON V.ID_Polozka=P.ID WHERE P.ID_Objednavka=@ID", IDObj)))

            ' Loaded again, the ordered item is no longer asked for.
            Click(F, "NButton2")
            Assert.DoesNotContain(Rows(F), Function(r) CInt(r.Cells("IDOrderItem").Value) = IDPolozka)
        End Using
    End Sub

    ''' <summary>The service takes the request but makes no order (nothing in stock): the order is not marked sent.</summary>
    <Fact>
    Public Sub AutomateOrders_AnOrderTheSupplierRefusesIsNotMarkedSent()
        ' 2 pieces asked for, none delivered, while the stock file holds 0 of the code.
        Item(2, 0)
        StartWeb2("EA7-P3;;0;50;Filtr EA7")
        Using F As New frmAutomateOrders
            F.Show()
            Application.DoEvents()
            Click(F, "NButton2")
            Send(F)
        End Using
        ' isnull counts a missing flag as 0, so the sum is 0 only when neither Je_Odeslano nor
        ' EDISent is set.
        Assert.Equal(0, CInt(Value("SELECT isnull(Je_Odeslano,0) + isnull(EDISent,0) FROM OBJEDNAVKY WHERE ID_Typ=2 AND ID_Kontakt=@ID", IDDodavatel)))
    End Sub

    ''' <summary>
    ''' Calls Automation.Supplier without the form. Of two open items of the same order, the second
    ''' gets work state -2 through Core and must not appear among the prepared items.
    ''' </summary>
    <Fact>
    Public Sub LoadRequests_LeavesOutPausedItemsAndSuppliersWithoutEDIAutomation()
        Dim Volna = Item(2, 0)
        Dim Pozastavena = Item(5, 0)
        Core.NETCore.Objednavky.Odberatele.Objednavka.WorkStateID(Pozastavena) = -2
        ' A global setting row that Dispose deletes again.
        Value("INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (100053210, N'1')")
        Dim Automat As New Core.NETCore.Objednavky.Automation.Supplier(InterfaceDefinition.Enums.DruhObjednavky.PrijemZbozi)
        Automat.LoadRequests(False)
        ' Flattens all prepared orders into the ids of the customer items their items come from.
        Dim Polozky = Automat.Request.PreparedOrdersToSend.Values.SelectMany(Function(o) o.Items).Select(Function(i) i.Parent.IDOrderItem).ToList
        Assert.Contains(Volna, Polozky)
        Assert.DoesNotContain(Pozastavena, Polozky)

        ' With True, the supplier must be left out until EDIAutomatedOrderEnabled is set on its
        ' contact. The same Automat is loaded again before and after that update, so each load
        ' must drop what the earlier one listed.
        Automat.LoadRequests(True)
        Assert.DoesNotContain(Automat.Request.PreparedOrdersToSend.Values, Function(o) o.IDSupplier = IDDodavatel)
        Value("UPDATE SYSTEM_Kontakty SET EDIAutomatedOrderEnabled=1 WHERE ID=@ID", IDDodavatel)
        Automat.LoadRequests(True)
        Assert.Contains(Automat.Request.PreparedOrdersToSend.Values, Function(o) o.IDSupplier = IDDodavatel)
    End Sub
End Class
