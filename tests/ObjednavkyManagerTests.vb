' Tests for the stock order manager (frmOrderManagerStock, orderwizard) and the customer order
' manager (frmOrderManagerCustomers, orderwizardcustomers), driven through their buttons and
' grids. The constructor logs in and registers the supplier order implementation with Core. It
' inserts a supplier, a group and a product of that group bought from it at 120, and saves the
' closing setting 100053001, which tests change with SetClosing and Dispose restores. Stock tests
' add a card in warehouse 1, refresh, ask for a proposal and create orders, answering the question
' with Dialogs and confirming in frmOrderManagerConfirmation. Results are read from the group
' row's bands (band 0 suppliers, band 1 other stores) and from the order tables.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Objednavky

''' <summary>
''' 053's order managers through their own screens on the SQL Server stand-in: orderwizard
''' (frmOrderManagerStock: groups below their minimum with the suppliers that sell them, a proposal,
''' supplier orders made in frmOrderManagerConfirmation) and orderwizardcustomers
''' (frmOrderManagerCustomers: open customer order items to order from suppliers).
''' </summary>
<Collection("Start")>
Public Class ObjednavkyManagerTests
    Implements IDisposable

    Private ReadOnly IDDodavatel As Integer
    Private ReadOnly IDSkupina As Integer
    Private ReadOnly IDProdukt As Integer
    ''' <summary>
    ''' The closing setting as it was before the test, written back by Dispose.
    ''' </summary>
    Private ReadOnly Closing As String
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        ' As MapClasses does.
        Core.NETCore.Objednavky.Dodavatele.Objednavka.SetNew(PCLObjednavkyDodavatele.GetInterface)
        IDDodavatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel, JeDodavatel_Zbozi, JeDodavatel_Zkratka) VALUES (N'Test 053M Dodavatel', 1, 1, N'T53M'); SELECT SCOPE_IDENTITY()"))
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, Archivace) VALUES (N'T053M-SVICKA', 1, 0); SELECT SCOPE_IDENTITY()"))
        IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level, Archivace, ID_Dodavatel, Cena_Nakupni) VALUES (N'T053M-SVICKA', " & IDSkupina & ", 2, 0, @ID, 120); SELECT SCOPE_IDENTITY()", IDDodavatel))
        ' The stock manager counts what is on order as its setting of closing supplier orders says.
        Closing = CStr(Value("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=100053001") & "")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' Closes every form from the PCLUI assembly, which takes in the managers and any
        ' confirmation left open by a failed test; ToList because disposing changes OpenForms.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Assembly Is GetType(PCLUI).Assembly).ToList
            f.Dispose()
        Next
        SetClosing(Closing)
        ' Links first, then orders with items of the test product and those items, then stock
        ' cards and the second store that some tests add.
        Value("DELETE FROM OBJEDNAVKY_Polozky_Vazby WHERE ID_Polozka IN (SELECT ID FROM OBJEDNAVKY_Polozky WHERE ID_Produkt=@ID)", IDProdukt)
        Value("DELETE FROM OBJEDNAVKY WHERE ID IN (SELECT ID_Objednavka FROM OBJEDNAVKY_Polozky WHERE ID_Produkt=@ID); DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Produkt=@ID", IDProdukt)
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt=@ID", IDProdukt)
        Value("DELETE FROM PROVOZOVNY_CIS_Sklady WHERE Name=N'Test 053M sklad'")
        ' Deletes the group and every product row with its code, including the one the second
        ' supplier sells.
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T053M-SVICKA'")
        Value("DELETE FROM SYSTEM_Kontakty_Settings WHERE IDPartner=@ID; DELETE FROM SYSTEM_Kontakty_EDISettings WHERE IDPartner=@ID", IDDodavatel)
        ' Supplier stock rows are keyed by the group; the second supplier's id only exists inside
        ' one test, so it is deleted by name before the first supplier is deleted by id.
        Value("DELETE FROM SYSTEM_Kontakty_Dodavatele_StavSkladu WHERE ID_Skupina=@ID; DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy=N'Test 053M Dodavatel 2'", IDSkupina)
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", IDDodavatel)
    End Sub

#Region "Helpers"
    Private Shared Sub SetClosing(Hodnota As String)
        ' Delete then insert leaves exactly one row with the given value, whether or not one
        ' existed before.
        Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=100053001")
        Value("INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (100053001, N'" & Hodnota & "')")
    End Sub

    ''' <summary>Runs Action; each modal window that opens meanwhile is handed once to Handle.</summary>
    Private Shared Sub Dialogs(Action As Action, Handle As Action(Of Form))
        ' Forms handed over so far; the same dialog stays visible over several ticks until Handle
        ' closes it.
        Dim Seen As New HashSet(Of Form)
        ' A modal dialog opened by Action runs its own message loop, which keeps dispatching this
        ' timer's ticks, so the handler runs while Action is still blocked in the dialog.
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick, Sub()
                                      ' The last visible modal form in OpenForms is taken as the
                                      ' newest dialog.
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                      If f Is Nothing OrElse Seen.Contains(f) Then Return
                                      Seen.Add(f)
                                      ' BeginInvoke runs Handle after the tick returns, inside the
                                      ' dialog's loop; when Handle sets DialogResult the dialog
                                      ' closes and Action goes on.
                                      f.BeginInvoke(New MethodInvoker(Sub() Handle(f)))
                                  End Sub
            Tick.Start()
            Action()
            ' Stopped as soon as Action returns, so no later window is handled.
            Tick.Stop()
        End Using
    End Sub

    ''' <summary>Opens the stock manager as MainForm's RunModuleInternal does for orderwizard (New, Show).</summary>
    Private Shared Function OpenStock() As frmOrderManagerStock
        Dim F As New frmOrderManagerStock
        F.ModuleKey = "orderwizard"
        ' ModuleKey is set before Show, and DoEvents lets the form finish loading before a test
        ' clicks anything.
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    Private Shared Function Click(F As Form, Name As String) As Form
        ' PerformClick of the button itself; DoEvents then handles what it queued.
        Find(Of Ixleza.Controls.IStandardButton)(F, Name).PerformClick()
        Application.DoEvents()
        Return F
    End Function

    Private Function GroupRow(F As Form) As UltraGridRow
        ' First top-level row for the test group, or Nothing when the group is not listed, which a
        ' test uses to check that nothing is wanted.
        Return Find(Of UltraGrid)(F, "grd").Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CInt(r.Cells("IDSkupina").Value) = IDSkupina)
    End Function

    Private Function SupplierOrders() As List(Of Integer)
        Dim r As New List(Of Integer)
        ' Supplier orders (ID_Typ=2) of the test supplier, oldest first, read with their own
        ' connection and reader, both disposed by Using.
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
    Public Sub orderwizard_ProposesTheMinimumAndOrdersItFromTheSupplier()
        SetClosing("0")
        ' Warehouse 1 card: 2 in stock, minimum 5, maximum 10.
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, Minimum_MJ, Maximum_MJ) VALUES (1, @ID, 2, 5, 10)", IDProdukt)
        Using F = OpenStock()
            Click(F, "btnRefresh")
            Dim Row = GroupRow(F)
            Assert.NotNull(Row)
            Assert.Equal(2.0, CDbl(Row.Cells("MJZustatek").Value))
            ' Single: the group has exactly one supplier row, the test supplier at the product's
            ' price 120.
            Dim Supplier = Row.ChildBands(0).Rows.Cast(Of UltraGridRow).Single
            Assert.Equal(IDDodavatel, CInt(Supplier.Cells("ID_Dodavatel").Value))
            Assert.Equal(120.0, CDbl(Supplier.Cells("NakupniCena").Value))

            ' The proposal up to the minimum goes to the cheapest supplier: 5 less the 2 in stock.
            Find(Of Ixleza.Controls.IStandardOption)(F, "optNavrhDoMinima").Checked = True
            Find(Of Ixleza.Controls.IStandardOption)(F, "optPouzeDodavatele").Checked = True
            Click(F, "btnNavrh")
            Assert.Equal(3.0, CDbl(Supplier.Cells("MJObjednat").Value))

            ' Create orders: yes to the question, then OK in the confirmation of the supplier orders.
            Dialogs(Sub() Click(F, "btnVytvoritObjednavku"), Sub(d) d.DialogResult = DialogResult.Yes)
            Dim C = Application.OpenForms.OfType(Of frmOrderManagerConfirmation).Single
            ' One supplier order is proposed and checked.
            Assert.Equal(1, Find(Of Ixleza.Controls.IListView)(C, "lstOrders").CheckedItems.Count)
            Click(C, "BtnOK")

            ' Exactly one supplier order exists; its item is 3 of the product row, not of the
            ' group the manager lists.
            Dim ID = SupplierOrders().Single
            Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
            Assert.Equal(IDProdukt, CInt(Value("SELECT ID_Produkt FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
        End Using
    End Sub

    <Fact>
    Public Sub orderwizardcustomers_OrdersACustomersItemFromTheSupplierAndLinksIt()
        ' A customer order (ID_Typ 1) whose contact is the test supplier, with an item of 4 of
        ' which 1 is delivered.
        Dim IDObjednavka = CInt(Value("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, Cislo_Objednavky, ID_Kontakt, ID_Prijemce, ID_Stredisko, ID_Sklad) VALUES (1, getdate(), N'T053M-ODB', @ID, -1, 1, 1); SELECT SCOPE_IDENTITY()", IDDodavatel))
        Dim IDPolozka = CInt(Value("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Mnozstvi, Mnozstvi_Dodano, Mnozstvi_Zruseno, Cena_MJ_PoSleve) VALUES (" & IDObjednavka & ", @ID, 4, 1, 0, 150); SELECT SCOPE_IDENTITY()", IDProdukt))
        ' As MainForm's RunModuleInternal does for orderwizardcustomers (New, Show).
        Using F As New frmOrderManagerCustomers
            F.ModuleKey = "orderwizardcustomers"
            F.Show()
            Application.DoEvents()
            Click(F, "btnRefresh")
            Dim Row = Find(Of UltraGrid)(F, "grd").Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("IDPolozkaObjednavky").Value) = IDPolozka)
            ' Still to order: 4 less the 1 delivered.
            Assert.Equal(3.0, CDbl(Row.Cells("MJObjednat").Value))
            Dim Supplier = Row.ChildBands(0).Rows.Cast(Of UltraGridRow).Single
            Assert.Equal(120.0, CDbl(Supplier.Cells("NakupniCena").Value))

            Find(Of Ixleza.Controls.IStandardOption)(F, "optPouzeDodavatele").Checked = True
            Click(F, "btnNavrh")
            ' With suppliers only, the one supplier gets the whole 3.
            Assert.Equal(3.0, CDbl(Supplier.Cells("MJObjednat").Value))

            Click(F, "btnVytvorit")
            ' No question is asked here, so the confirmation is taken straight from OpenForms.
            Click(Application.OpenForms.OfType(Of frmOrderManagerConfirmation).Single, "BtnOK")

            Dim ID = SupplierOrders().Single(Function(o) o <> IDObjednavka)
            Dim IDPolozkaDodavatele = CInt(Value("SELECT ID FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID))
            Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID=@ID", IDPolozkaDodavatele)))
            ' The supplier's item covers the customer's, which is now ordered.
            Assert.Equal(IDPolozka, CInt(Value("SELECT ID_PolozkaOdberatele FROM OBJEDNAVKY_Polozky_Vazby WHERE ID_Polozka=@ID", IDPolozkaDodavatele)))
            ' Objednano on the customer's item now holds the 3 ordered.
            Assert.Equal(3.0, CDbl(Value("SELECT Objednano FROM OBJEDNAVKY_Polozky WHERE ID=@ID", IDPolozka)))
        End Using
    End Sub

    ''' <summary>
    ''' The closing setting decides what a sent supplier order counts for; the two refreshes on one
    ''' open form give different results, so the setting is read again at each refresh.
    ''' </summary>
    <Fact>
    Public Sub orderwizard_CountsOnlyWhatIsStillToComeWhenOrdersCloseByItems()
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, Minimum_MJ, Maximum_MJ) VALUES (1, @ID, 2, 5, 10)", IDProdukt)
        ' A sent order of 4, of which 3 came already.
        Dim ID = Core.NETCore.Objednavky.Dodavatele.Objednavka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDodavatel, 1, 1.0)
        Core.NETCore.Objednavky.Dodavatele.Objednavka.CreateItem(IDDodavatel, ID, IDSkupina, -1, 4)
        Value("UPDATE OBJEDNAVKY SET Je_Odeslano=1 WHERE ID=@ID", ID)
        Value("UPDATE OBJEDNAVKY_Polozky SET QTY_Finished=3 WHERE ID_Objednavka=@ID", ID)
        Using F = OpenStock()
            ' The whole sent order counts: 2 in stock and 4 ordered reach the minimum of 5.
            SetClosing("0")
            Click(F, "btnRefresh")
            Assert.Null(GroupRow(F))
            ' Only the 1 still to come counts: 2 and 1 are below the minimum.
            SetClosing("1")
            Click(F, "btnRefresh")
            ' MJObjednano shows the 4 ordered less the 3 finished.
            Assert.Equal(1.0, CDbl(GroupRow(F).Cells("MJObjednano").Value))
        End Using
    End Sub

    <Fact>
    Public Sub orderwizard_TakesFromAnotherStoreFirstThroughTwoLinkedOrders()
        SetClosing("0")
        ' A second store in centre 1 that Dispose deletes by name.
        Dim IDSklad2 = CInt(Value("INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Stredisko, ID_Level, Number, Name, Archivace) VALUES (1, 1, N'T53', N'Test 053M sklad', 0); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, Minimum_MJ, Maximum_MJ) VALUES (1, @ID, 2, 5, 10)", IDProdukt)
        ' Store 2 card: 8 pieces, nothing reserved, FIFO price 90; it has no minimum, so only
        ' warehouse 1 is short.
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, MJ_Rezervace, FIFO_Cena) VALUES (" & IDSklad2 & ", @ID, 8, 0, 90)", IDProdukt)
        Using F = OpenStock()
            Click(F, "btnRefresh")
            ' Band 1 of the group row lists the other stores that hold the product; here just the
            ' new one.
            Dim Store = GroupRow(F).ChildBands(1).Rows.Cast(Of UltraGridRow).Single
            Assert.Equal(IDSklad2, CInt(Store.Cells("ID_Sklad").Value))
            Find(Of Ixleza.Controls.IStandardOption)(F, "optNavrhDoMinima").Checked = True
            Find(Of Ixleza.Controls.IStandardOption)(F, "optPrednostnePobocky").Checked = True
            Click(F, "btnNavrh")
            ' The other store has 8, enough for the 3 missing: the supplier gets nothing.
            Assert.Equal(3.0, CDbl(Store.Cells("MJObjednat").Value))
            ' The supplier's cell stays DBNull, not 0, when it gets nothing.
            Assert.True(IsDBNull(GroupRow(F).ChildBands(0).Rows(0).Cells("MJObjednat").Value))

            Dialogs(Sub() Click(F, "btnVytvoritObjednavku"), Sub(d) d.DialogResult = DialogResult.Yes)
            Dim C = Application.OpenForms.OfType(Of frmOrderManagerConfirmation).Single
            ' No supplier order is checked, yet OK still writes the order between the stores.
            Assert.Equal(0, Find(Of Ixleza.Controls.IListView)(C, "lstOrders").CheckedItems.Count)
            Click(C, "BtnOK")

            ' This store orders from the other one, which gets the same items as a customer order not to be ordered again.
            Dim IDObjednavka = CInt(Value("SELECT ID FROM OBJEDNAVKY WHERE ID_Typ=2 AND Meziskladova=1 AND ID_SkladZdroj=@ID", IDSklad2))
            Assert.Equal(1, CInt(Value("SELECT ID_Sklad FROM OBJEDNAVKY WHERE ID=@ID", IDObjednavka)))
            Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", IDObjednavka)))
            ' Store 2 gets a customer order whose customer order number is the transfer's number.
            Dim IDOdberatel = CInt(Value("SELECT ID FROM OBJEDNAVKY WHERE ID_Typ=1 AND ID_Sklad=@ID", IDSklad2))
            Assert.Equal(CStr(Value("SELECT Cislo_Objednavky FROM OBJEDNAVKY WHERE ID=@ID", IDObjednavka)), CStr(Value("SELECT Cislo_Objednavky_Odberatele FROM OBJEDNAVKY WHERE ID=@ID", IDOdberatel)))
            Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", IDOdberatel)))
            Assert.Equal(1, CInt(Value("SELECT Neobjednavat FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", IDOdberatel)))
        End Using
    End Sub

    <Fact>
    Public Sub orderwizard_OffersAStoreWhoseCardHasNoReservationWritten()
        SetClosing("0")
        Dim IDSklad2 = CInt(Value("INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Stredisko, ID_Level, Number, Name, Archivace) VALUES (1, 1, N'T53', N'Test 053M sklad', 0); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, Minimum_MJ, Maximum_MJ) VALUES (1, @ID, 2, 5, 10)", IDProdukt)
        ' MJ_Rezervace left null, as on a card that nothing has reserved from.
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (" & IDSklad2 & ", @ID, 8, 90)", IDProdukt)
        Using F = OpenStock()
            Click(F, "btnRefresh")
            ' The store must be listed with its card, though its MJ_Rezervace is null.
            Assert.Equal(IDSklad2, CInt(GroupRow(F).ChildBands(1).Rows.Cast(Of UltraGridRow).Single.Cells("ID_Sklad").Value))
        End Using
    End Sub

    ''' <summary>Availability counted: the cheaper supplier has 4 of the 10 missing, the next one gets the 6 left.</summary>
    <Fact>
    Public Sub orderwizard_GivesTheNextSupplierOnlyWhatTheCheaperOneLacks()
        SetClosing("0")
        ' Card with 0 in stock, minimum 10 and maximum 20: 10 missing.
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, Minimum_MJ, Maximum_MJ) VALUES (1, @ID, 0, 10, 20)", IDProdukt)
        Dim IDDodavatel2 = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel, JeDodavatel_Zbozi, JeDodavatel_Zkratka) VALUES (N'Test 053M Dodavatel 2', 1, 1, N'T53N'); SELECT SCOPE_IDENTITY()"))
        ' A second product row in the same group, sold by the second supplier at 130, gives the
        ' group two supplier rows.
        Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level, Archivace, ID_Dodavatel, Cena_Nakupni) VALUES (N'T053M-SVICKA', " & IDSkupina & ", 2, 0, @ID, 130)", IDDodavatel2)
        ' Supplier stock of the group: 4 at the first (120), 20 at the second (130).
        Value("INSERT INTO SYSTEM_Kontakty_Dodavatele_StavSkladu (ID_Partner, ID_Skupina, MJ_Skladem) VALUES (" & IDDodavatel & ", @ID, 4), (" & IDDodavatel2 & ", @ID, 20)", IDSkupina)
        Using F = OpenStock()
            Click(F, "btnRefresh")
            Find(Of Ixleza.Controls.IStandardOption)(F, "optNavrhDoMinima").Checked = True
            Find(Of Ixleza.Controls.IStandardOption)(F, "optPouzeDodavatele").Checked = True
            ' btnNavrhJenSkladem splits by what suppliers hold: the 120 supplier gets its 4, the
            ' 130 supplier the 6 still missing, though it holds 20.
            Click(F, "btnNavrhJenSkladem")
            ' Sorted by price, so the expected order does not rest on the grid's order.
            Assert.Equal({4.0, 6.0}, GroupRow(F).ChildBands(0).Rows.Cast(Of UltraGridRow).OrderBy(Function(r) CDbl(r.Cells("NakupniCena").Value)).Select(Function(r) CDbl(r.Cells("MJObjednat").Value)))
        End Using
    End Sub

    ''' <summary>All branches: the other store gives its 2 and the 1 it lacks is added to its row once, making 3.</summary>
    <Fact>
    Public Sub orderwizardcustomers_AllBranchesAddsTheMissingRestToTheFirstStoreOnce()
        Dim IDSklad2 = CInt(Value("INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Stredisko, ID_Level, Number, Name, Archivace) VALUES (1, 1, N'T53', N'Test 053M sklad', 0); SELECT SCOPE_IDENTITY()"))
        ' Only store 2 has a card, with 2 pieces; warehouse 1 has none.
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, MJ_Rezervace, FIFO_Cena) VALUES (" & IDSklad2 & ", @ID, 2, 0, 90)", IDProdukt)
        Dim IDObjednavka = CInt(Value("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, Cislo_Objednavky, ID_Kontakt, ID_Prijemce, ID_Stredisko, ID_Sklad) VALUES (1, getdate(), N'T053M-ODB', @ID, -1, 1, 1); SELECT SCOPE_IDENTITY()", IDDodavatel))
        ' A customer item of 3, none delivered.
        Dim IDPolozka = CInt(Value("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Mnozstvi, Mnozstvi_Dodano, Mnozstvi_Zruseno, Cena_MJ_PoSleve) VALUES (" & IDObjednavka & ", @ID, 3, 0, 0, 150); SELECT SCOPE_IDENTITY()", IDProdukt))
        Using F As New frmOrderManagerCustomers
            F.ModuleKey = "orderwizardcustomers"
            F.Show()
            Application.DoEvents()
            Click(F, "btnRefresh")
            Dim Row = Find(Of UltraGrid)(F, "grd").Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("IDPolozkaObjednavky").Value) = IDPolozka)
            Find(Of Ixleza.Controls.IStandardOption)(F, "optVsePobocky").Checked = True
            Click(F, "btnNavrh")
            Assert.Equal(3.0, CDbl(Row.ChildBands(1).Rows.Cast(Of UltraGridRow).Single.Cells("MJObjednat").Value))
        End Using
    End Sub

    ''' <summary>
    ''' The customer manager asks a supplier with an on-line service for its stock of the item
    ''' (OnlineWSLoader): GALLENEX's stand-in (stubs/GallenexWS) answers 7 pieces of the supplier's code.
    ''' </summary>
    <Fact>
    Public Sub orderwizardcustomers_ShowsTheSuppliersOnLineStock()
        ' Folder name by process id.
        Dim Store = IO.Path.Combine(IO.Path.GetTempPath(), "ixleza-053m-" & Process.GetCurrentProcess.Id)
        IO.Directory.CreateDirectory(Store)
        IO.File.WriteAllText(IO.Path.Combine(Store, "ucty.txt"), "zak53;heslo53;T053M")
        ' Stock file read by GallenexWS.Server; the 7 in it is what the grid must show.
        IO.File.WriteAllText(IO.Path.Combine(Store, "sklad.txt"), "3;T053M-SVICKA;7")
        ' The same port for the whole run as the EDI tests use: the stand-in listens on one.
        Dim Port = 20000 + (CInt(If(Environment.GetEnvironmentVariable("IXLEZA_SQL_PORT"), "14330")) Mod 1000) * 4 + 1
        GallenexWS.Server.Start(Port, Store)
        ' The service address reaches the loader through an environment variable of this process.
        Environment.SetEnvironmentVariable("IXLEZA_GALLENEX_URL", "http://127.0.0.1:" & Port & "/")
        ' Marks the supplier as having an online supplier service of type 5.
        Value("INSERT INTO SYSTEM_Kontakty_Settings (IDPartner, IDStredisko, OnlineSupplierWS, OnlineSupplierWSType) VALUES (@ID, -1, 1, 5)", IDDodavatel)
        ' The service configuration carries the account written to ucty.txt.
        Value("INSERT INTO SYSTEM_Kontakty_EDISettings (IDPartner, IDStredisko, OnlineWSConfiguration) VALUES (@ID, 1, N'<Configuration GallenexLogin=""zak53"" GallenexPassword=""heslo53""/>')", IDDodavatel)
        Dim IDObjednavka = CInt(Value("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, Cislo_Objednavky, ID_Kontakt, ID_Prijemce, ID_Stredisko, ID_Sklad) VALUES (1, getdate(), N'T053M-ODB', @ID, -1, 1, 1); SELECT SCOPE_IDENTITY()", IDDodavatel))
        Value("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Mnozstvi, Mnozstvi_Dodano, Mnozstvi_Zruseno, Cena_MJ_PoSleve) VALUES (" & IDObjednavka & ", @ID, 2, 0, 0, 150)", IDProdukt)
        ' A windows context on this thread makes work the loader posts back arrive in this
        ' thread's message queue, which the wait loop pumps.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
        Try
            Using F As New frmOrderManagerCustomers
                F.Show()
                Application.DoEvents()
                Click(F, "btnRefresh")
                ' Single needs the grid to list one item with one supplier row.
                Dim Supplier = Find(Of UltraGrid)(F, "grd").Rows.Cast(Of UltraGridRow).Single.ChildBands(0).Rows.Cast(Of UltraGridRow).Single
                Dim Till = Now.AddSeconds(15)
                ' Polls for up to 15 seconds; Val of the cell with "" appended is 0 while the cell
                ' is empty or DBNull, so the loop ends once any stock arrives or time runs out,
                ' and the assertion reports what came.
                Do While Val(Supplier.Cells("SklademDodavatel").Value & "") = 0 AndAlso Now < Till
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                Loop
                Assert.Equal(7.0, CDbl(Supplier.Cells("SklademDodavatel").Value))
            End Using
        Finally
            ' In Finally, so the folder goes even when the test fails.
            IO.Directory.Delete(Store, True)
        End Try
    End Sub
End Class
