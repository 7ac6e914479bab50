' Drives the received-documents screens through their real forms and checks the results in the
' database, one fresh supplier per test. The constructor logs in an admin user, registers the
' received-document implementation and inserts the supplier. Each test then creates documents,
' items or products for that supplier, opens windows through Core or the forms themselves, and
' answers the windows they open through the shared helpers. Dispose closes the list windows and
' deletes everything tied to the supplier and to IDSkupina, children before the rows they point
' to. A test that creates a product group must store it in IDSkupina, or Dispose leaves it behind.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Prijem

''' <summary>
''' 009's received documents on the SQL Server stand-in, through PCLDoklady as MapClasses hands it
''' to Core: a received invoice made in frmAddDoklad on the dates it sets, an item typed in its
''' dialog (the editor's amounts then show its base and VAT), saved in its editor,
''' reopened and found in PRIJATE_DOKL_SEZNAM (a DUZP after the issue date refused), a goods item
''' added to it, its acceptance protocol opened and the item's product card opened from it; the list's
''' comparison with orders (CompareOrders); a supplier's delivery note edited and deleted from
''' PRIJ_DOD_LIST, and its item check opening an item's group card.
''' </summary>
<Collection("Start")>
Public Class PrijemPrijateDokladyTests
    Implements IDisposable

    ''' <summary>
    ''' Set once per test instance; xUnit builds a new instance for each test, so each test gets its
    ''' own supplier, and Dispose finds every row the test made through this ID.
    ''' </summary>
    Private ReadOnly IDDodavatel As Integer
    ''' <summary>
    ''' Holds the level-1 product group a test makes; it stays -1 when no group was made, so the
    ''' extra clause in Dispose then only matches a row whose ID is -1.
    ''' </summary>
    Private IDSkupina As Integer = -1

    ''' <summary>
    ''' Runs before every test in the "Start" collection, which xUnit runs one test at a time, so
    ''' the shared user and main-window state set here does not race with other tests.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        ' The sixth argument True is the flag the right-242 test turns off while it signs level 5
        ' and then restores with this same call.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' Doklad.GetNew, used by the tests to add and open received documents, returns what
        ' PCLDoklady.GetNew supplies once it is registered here.
        Core.NETCore.Doklady.Prijate.Doklad.SetNew(PCLDoklady.GetNew)
        ' SCOPE_IDENTITY returns the new contact's ID from the same batch; the short name and the
        ' supplier flag make the contact selectable as a supplier.
        IDDodavatel = CInt(Value("INSERT INTO SYSTEM_KONTAKTY (NazevFirmy, JeDodavatel_Zkratka, ID_Stat) VALUES (N'Prijate dodavatel', N'PRD', (SELECT ID FROM a_Ciselnik WHERE CiselnikID=5 AND Val_2=N'CZ')) SELECT SCOPE_IDENTITY()"))
    End Sub

    ''' <summary>
    ''' Runs after every test, including failed ones, so a test that stops midway still has its rows
    ''' removed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the open forms first, because disposing a form removes it from
        ' Application.OpenForms while the loop runs.
        For Each F In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf F Is FrmPrijateDoklady OrElse TypeOf F Is Seznam_PrijateDodaciListy Then F.Dispose()
        Next
        ' Protocol lines and items go before DOKLADY, receipts before the contact, cards before
        ' products, and the contact last, so no row is deleted while another row still points at
        ' it.
        Value("DELETE FROM DOKLADY_Prejimka WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=@ID)", IDDodavatel)
        ' Delivery-note items hang on ID_DodaciList rather than ID_Doklad, so both links are
        ' matched.
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=@ID) OR ID_DodaciList IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=@ID)", IDDodavatel)
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", IDDodavatel)
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE ID_Dodavatel=@ID)", IDDodavatel)
        ' The group row has no supplier of its own and is matched only through IDSkupina;
        ' concatenating -1 gives "ID=-1" when no group was made.
        Value("DELETE FROM SKLAD_Produkty WHERE ID_Dodavatel=@ID OR ID=" & IDSkupina, IDDodavatel)
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", IDDodavatel)
        Value("DELETE FROM SYSTEM_KONTAKTY WHERE ID=@ID", IDDodavatel)
    End Sub

    ''' <summary>
    ''' Finds the grid row of a document and makes it both the only selected row and the active row,
    ''' so list tools run through Nastroj act on that document.
    ''' </summary>
    Private Shared Function Radek(Grd As UltraGrid, ID As Integer) As UltraGridRow
        ' The list may fill after Show returns, so the row is waited for before it is read.
        Cekej(Function() Grd.Rows.Cast(Of UltraGridRow).Any(Function(x) CInt(x.Cells("ID").Value) = ID))
        ' Single also fails the test if the ID appears in more than one row.
        Dim R = Grd.Rows.Cast(Of UltraGridRow).Single(Function(x) CInt(x.Cells("ID").Value) = ID)
        Grd.Selected.Rows.Clear()
        R.Selected = True
        Grd.ActiveRow = R
        Return R
    End Function

    ''' <summary>An item of 2 x 150 at 21 %, typed in its dialog (Polozka); leaving the price works it out.</summary>
    Friend Shared Sub PolozkaLoziska(Polozka As Form)
        Find(Of Control)(Polozka, "CboSluzba").Text = "Ložiska"
        Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Polozka, "cboSazbaDPH").Value = 1
        Find(Of Ixleza.Controls.INumericEditor)(Polozka, "nmeMnozstvi").Value = 2
        Dim Cena = Find(Of Ixleza.Controls.INumericEditor)(Polozka, "nm_Cena_MJ_Cizi")
        Cena.Value = 150
        ' Setting Value in code never moves focus, so the protected Control.OnLeave is called
        ' through reflection to run the price calculation the field does on leaving; without it
        ' the dialog would save an item with no totals.
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Cena, {EventArgs.Empty})
        Klik(Find(Of Control)(Polozka, "BtnOK"))
    End Sub

    ''' <summary>
    ''' Creates a received invoice through the add dialog, adds one item in the editor, checks the
    ''' totals, then reopens it and finds it in the list.
    ''' </summary>
    <Fact>
    Public Sub PRIJATE_DOKL_SEZNAM_InvoiceMadeSavedReopenedAndListed()
        Dim ID As Integer = -1
        Dim Castky As String = Nothing
        ' The handlers are listed in the order the windows are expected to open: the add dialog,
        ' then the editor, then the item dialog that the editor's menu opens.
        Dim Texty = Dialogy(Sub() ID = Core.NETCore.Doklady.Prijate.Doklad.GetNew.Add(Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.Fakura, IDDodavatel),
                            Sub(Dlg)
                                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "CboDruhDokladu").Value = 1
                                Find(Of Ixleza.Controls.ITextEditor)(Dlg, "TxtCisloDokladu").Text = "FA-009-1"
                                ' The dates left as the window sets them.
                                DirectCast(Dlg, Ixleza.Controls.NForm).ConfirmDialog()
                            End Sub,
                            Sub(Editor)
                                Find(Of Ixleza.Controls.ITextEditor)(Editor, "TxtPoznamka").Text = "Faktura za díly"
                                Dim Taby = Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(Editor, "tbMain")
                                Taby.SelectedTab = Taby.Tabs("Items")
                                ' The menu item mnPridat_7 opens the item dialog that
                                ' PolozkaLoziska fills; the next line runs only after that dialog
                                ' has closed.
                                Find(Of UltraGrid)(Find(Of AX_Prijem_Polozky)(Editor, "AX_Prijem_Polozky1"), "Grd").ContextMenuStrip.Items("mnPridat_7").PerformClick()
                                ' Read after the item dialog closed and before OK, so the totals
                                ' are the editor's recalculation: 2 x 150 = 300 base, 21 % of 300
                                ' = 63 VAT, 300 + 63 = 363 with VAT and in total.
                                Castky = String.Join(" ", {"nm_BezDPH", "nm_DPH", "nm_sDPH", "nm_Celkem"}.Select(Function(n) Trim(Find(Of Control)(Editor, n).Text)))
                                Klik(Find(Of Control)(Editor, "BtnOK"))
                            End Sub,
                            AddressOf PolozkaLoziska)
        ' The collected message texts are used as the failure message, so a refused save shows why
        ' the ID stayed unset.
        Assert.True(ID > 0, String.Join(" | ", Texty))
        Assert.Equal("300,00 63,00 363,00 363,00", Castky)
        Assert.Equal("FA-009-1", Value("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@ID", ID).ToString)
        Assert.Equal("Faktura za díly", Value("SELECT Poznamka FROM DOKLADY WHERE ID=@ID", ID).ToString)
        Dim Znovu As String = Nothing
        ' Opening by ID reloads the note from the database, so the comparison below proves it was
        ' saved and not only kept in the editor.
        Dialogy(Sub() Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(ID),
                Sub(Editor)
                    Znovu = Find(Of Ixleza.Controls.ITextEditor)(Editor, "TxtPoznamka").Text
                    Klik(Find(Of Control)(Editor, "BtnStorno"))
                End Sub)
        Assert.Equal("Faktura za díly", Znovu)
        ' Without right 85 the list window is not opened and the test ends here as passed.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(85) Then Return
        Using F As New FrmPrijateDoklady
            F.Show()
            ' Lets the list window handle its pending messages so the grid can start loading
            ' before Radek waits for the row.
            Application.DoEvents()
            Dim R = Radek(Find(Of UltraGrid)(F, "Grd"), ID)
            Assert.Equal("FA-009-1", R.Cells("Cislo_Dokladu").Value.ToString)
        End Using
    End Sub

    ''' <summary>
    ''' Adds a goods item to a new invoice, then opens the acceptance protocol tab and the item's
    ''' product card from it, expecting the card to be the only window that appears.
    ''' </summary>
    <Fact>
    Public Sub PRIJATE_DOKL_SEZNAM_GoodsItemAddedAndTheAcceptanceProtocolOpens()
        ' A level-1 group and a level-2 product below it with the same code; the product carries
        ' the supplier so Dispose removes it, and the group is removed through IDSkupina.
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'LOZ-6204') SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, ID_Dodavatel) VALUES (2, " & IDSkupina & ", N'LOZ-6204', @ID)", IDDodavatel)
        Dim ID As Integer = -1
        Dim Okna As New List(Of String)
        Dim Protokol As UltraGrid = Nothing
        Dialogy(Sub() ID = Core.NETCore.Doklady.Prijate.Doklad.GetNew.Add(Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.Fakura, IDDodavatel),
                Sub(Dlg)
                    Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "CboDruhDokladu").Value = 1
                    Find(Of Ixleza.Controls.ITextEditor)(Dlg, "TxtCisloDokladu").Text = "FP-2026-0202"
                    DirectCast(Dlg, Ixleza.Controls.NForm).ConfirmDialog()
                End Sub,
                Sub(Editor)
                    Dim Taby = Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(Editor, "tbMain")
                    Taby.SelectedTab = Taby.Tabs("Items")
                    Application.DoEvents()
                    ' mnPridat_1 opens the goods item dialog, which the third handler checks with
                    ' Assert.IsType.
                    Find(Of UltraGrid)(Find(Of AX_Prijem_Polozky)(Editor, "AX_Prijem_Polozky1"), "Grd").ContextMenuStrip.Items("mnPridat_1").PerformClick()
                    ' Every window that the protocol's tab shows, and its tools Doklad (the protocol's lines
                    ' from the items) and KartaProduktu, is noted and closed: the product card alone, opened
                    ' in the program's own culture.
                    Core.[Shared].ErrorHandler.IsUiEnabled = True
                    Try
                        ' A Windows Forms timer ticks on the UI thread while a modal window runs
                        ' its own message loop, so it can note and cancel windows that the
                        ' synchronous tool calls below open.
                        Using Hlidac As New Timer With {.Interval = 100}
                            AddHandler Hlidac.Tick, Sub()
                                                        ' Only modal, visible windows count; the editor and
                                                        ' the add dialog are excluded because they are still
                                                        ' open further down the stack.
                                                        For Each Okno In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso x IsNot Editor AndAlso Not TypeOf x Is frmAddDoklad).ToList()
                                                            ' Records the window's type name followed by its
                                                            ' private string fields, so a failed assertion shows
                                                            ' what each unexpected window held.
                                                            Okna.Add(Okno.GetType().Name & ": " & String.Join(" ", Okno.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(Okno)))))
                                                            Okno.DialogResult = DialogResult.Cancel
                                                        Next
                                                    End Sub
                            Hlidac.Start()
                            Taby.SelectedTab = Taby.Tabs("ItemCheck")
                            Application.DoEvents()
                            Dim Prejimka = Find(Of Prijem_Prejimka)(Editor, "Prijem_Prejimka1")
                            ' The Doklad tool builds the protocol lines from the invoice items;
                            ' with one goods item there should be exactly one line.
                            Nastroj(Prejimka, "Doklad")
                            Protokol = Find(Of UltraGrid)(Prejimka, "Grd")
                            Cekej(Function() Protokol.Rows.Count = 1)
                            ' KartaProduktu needs a selected protocol line to know which product
                            ' card to open.
                            Protokol.Rows(0).Selected = True
                            MonoCulture(Sub() Nastroj(Prejimka, "KartaProduktu"))
                        End Using
                    Finally
                        Core.[Shared].ErrorHandler.IsUiEnabled = False
                    End Try
                    Klik(Find(Of Control)(Editor, "BtnOK"))
                End Sub,
                Sub(Polozka)
                    ' Confirms that mnPridat_1 opened the goods dialog and not another item
                    ' dialog.
                    Assert.IsType(Of Polozka_Zbozi)(Polozka)
                    ' The item is bound to the group made above; the product under it belongs to
                    ' the supplier.
                    Find(Of Core.ctlProductGroup)(Polozka, "CtlProductGroup1").IDSkupina = IDSkupina
                    Find(Of Ixleza.Controls.INumericEditor)(Polozka, "nmeMnozstvi").Value = 5
                    Dim Cena = Find(Of Ixleza.Controls.INumericEditor)(Polozka, "nm_Cena_MJ_Cizi")
                    Cena.Value = 90
                    ' The prices are worked out when the field is left.
                    GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Cena, {EventArgs.Empty})
                    ' Picks the first unit in the list so the dialog has a unit to save with.
                    Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Polozka, "cboMJednotky").SelectedIndex = 0
                    Klik(Find(Of Control)(Polozka, "BtnOK"))
                End Sub)
        ' Exactly one window was noted, and its type is the product card; any error window or
        ' second window fails here.
        Assert.Equal("Karta_Produktu", Assert.Single(Okna).Split(":"c)(0))
        Assert.NotNull(Protokol.DataSource)
        ' 5 pieces at 90 give 5 x 90 = 450 after discount, the value worked out when the price
        ' field was left.
        Assert.Equal(5.0, CDbl(Value("SELECT Mnozstvi_Prijem FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", ID)))
        Assert.Equal(450.0, CDbl(Value("SELECT Cena_Celkem_PoSleve FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", ID)))
    End Sub

    ''' <summary>
    ''' A received invoice of 3 x 95 and 2 x 100 of a product, taken into stock by its editor's level-5
    ''' signature (Příjem na sklad): the receipt's items, as the receipt window shows them
    ''' (AX_Prijemka_Polozky), are the invoice's two lines, 5 pieces worth 485, and the card holds 5.
    ''' </summary>
    <Fact>
    Public Sub PRIJEMKY_AReceivedInvoiceTakenIntoStockGivesOneReceiptLinePerLine()
        ' The group and product are inserted directly, so the receipt has a real card to book
        ' onto.
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'LOZ-6204') SELECT SCOPE_IDENTITY()"))
        Dim IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, ID_Dodavatel) VALUES (2, " & IDSkupina & ", N'LOZ-6204', @ID) SELECT SCOPE_IDENTITY()", IDDodavatel))
        ' The document is made through Core's Create rather than the dialog, so only the stock
        ' receipt path is exercised.
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, IDDodavatel, IDDodavatel, 1, "FP-2026-1216", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
        ' The goods lines as the item dialog (Polozka_Zbozi) saves them, to be taken into stock.
        For Each Hodnoty In {"3, 95, 285", "2, 100, 200"}
            ' Hodnoty supplies the last three columns in order: quantity, unit purchase price and
            ' line total, e.g. 3, 95, 285 where 3 x 95 = 285.
            Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_Produkt, ID_Skupina, PrijmoutNaSklad, Mnozstvi_Prijem, Cena_MJ_Nakupni, Cena_Celkem_PoSleve) VALUES (@ID, 1, " & IDProdukt & ", " & IDSkupina & ", 1, " & Hodnoty & ")", ID)
        Next
        Dialogy(Sub() Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(ID),
                Sub(Editor)
                    Dim Podpisy = Find(Of Core.ctlLevelLock2)(Editor, "CtlLevelLock21")
                    ' The level-lock control keeps its signature buttons in its first child; the
                    ' button tagged 5 signs the receipt level, which books the flagged lines into
                    ' stock.
                    Klik(Podpisy.Controls(0).Controls.OfType(Of Button).Single(Function(b) CInt(b.Tag) = 5))
                    Klik(Find(Of Control)(Editor, "BtnStorno"))
                End Sub)
        Using F As New Form, Polozky As New AX_Prijemka_Polozky With {.Dock = DockStyle.Fill}
            F.Controls.Add(Polozky)
            F.Show()
            ' max picks the newest receipt ID among the invoice's items; both lines should carry
            ' the same one, since the test expects one receipt holding both.
            Polozky.Nacist(CInt(Value("SELECT max(ID_Prijemka) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", ID)), IDDodavatel)
            Dim Radky = Find(Of UltraGrid)(Polozky, "Grd").Rows.Cast(Of UltraGridRow).ToList
            Assert.Equal(2, Radky.Count)
            ' 3 + 2 = 5 pieces and 285 + 200 = 485 in value, one receipt line per invoice line.
            Assert.Equal(5.0, Radky.Sum(Function(r) CDbl(r.Cells("Mnozstvi").Value)))
            Assert.Equal(485.0, Radky.Sum(Function(r) CDbl(r.Cells("Cena_Celkem_PoSleve").Value)))
        End Using
        ' The card in warehouse 1 holds the 5 pieces received, counted in MJ_FIFO.
        Assert.Equal(5.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID_Sklad=1 AND ID_Produkt=@ID", IDProdukt)))
    End Sub

    ''' <summary>
    ''' The list's tool CompareOrders on a received invoice (frmVyhodnoceniDodavek, for a user who sees
    ''' only the session's centre) lists the supplier's documents, the invoice ticked.
    ''' </summary>
    <Fact>
    Public Sub PRIJATE_DOKL_SEZNAM_CompareOrdersListsTheSuppliersDocuments()
        ' The supplier is new for this test, so this invoice is the only document the comparison
        ' can list.
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, IDDodavatel, IDDodavatel, 1, "FP-009-CMP", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(85) Then Return
        Using F As New FrmPrijateDoklady
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Seznam_Doklady)(F, "Seznam_Doklady1")
            Radek(Find(Of UltraGrid)(Seznam, "Grd"), ID)
            Dim Doklady As List(Of String) = Nothing
            Using Hlidac As New Timer With {.Interval = 100}
                AddHandler Hlidac.Tick, Sub()
                                            ' The first tick after the comparison window opens
                                            ' reads its list once; the Doklady check stops later
                                            ' ticks from reading it again after it closes.
                                            Dim Okno = Application.OpenForms.OfType(Of frmVyhodnoceniDodavek).FirstOrDefault
                                            If Okno Is Nothing OrElse Doklady IsNot Nothing Then Return
                                            Doklady = Find(Of Infragistics.Win.UltraWinListView.UltraListView)(Okno, "lstDoklady").Items.Cast(Of Infragistics.Win.UltraWinListView.UltraListViewItem).Select(Function(i) CStr(i.Value) & " " & i.CheckState.ToString).ToList
                                            Okno.Close()
                                        End Sub
                Hlidac.Start()
                ' The tool shows its window and returns; Cekej then waits until the timer has read
                ' the list and closed the window.
                Nastroj(Seznam, "CompareOrders")
                Cekej(Function() Doklady IsNot Nothing)
            End Using
            ' A single entry: the invoice's number followed by the list item's check state.
            Assert.Equal({"FP-009-CMP Checked"}, Doklady)
        End Using
    End Sub

    ''' <summary>
    ''' Tries to create an invoice whose DUZP is tomorrow and expects the add dialog to refuse it
    ''' with a message and create nothing.
    ''' </summary>
    <Fact>
    Public Sub PRIJATE_DOKL_SEZNAM_DuzpAfterTheIssueDateIsRefused()
        ' Starts at 0 rather than -1, so the check that ID is -1 proves Add returned -1 after the
        ' cancel.
        Dim ID As Integer = 0
        Dim Texty = Dialogy(Sub() ID = Core.NETCore.Doklady.Prijate.Doklad.GetNew.Add(Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.Fakura, IDDodavatel),
                            Sub(Dlg)
                                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "CboDruhDokladu").Value = 1
                                Find(Of Ixleza.Controls.ITextEditor)(Dlg, "TxtCisloDokladu").Text = "FA-009-2"
                                ' One day after the issue date the dialog sets, which breaks the
                                ' rule that DUZP may not be later than the issue date.
                                Find(Of Infragistics.Win.UltraWinEditors.UltraDateTimeEditor)(Dlg, "DT_DUZP").Value = Now.AddDays(1)
                                DirectCast(Dlg, Ixleza.Controls.NForm).ConfirmDialog()
                                ' The refused confirm leaves the dialog open, so it is cancelled
                                ' here; Odpoved answers the message box that the refusal shows.
                                Dlg.DialogResult = DialogResult.Cancel
                            End Sub,
                            Odpoved(DialogResult.OK))
        Assert.Contains("Datum DUZP musí být menší nebo rovno datu vystavení.", String.Join(" ", Texty))
        Assert.Equal(-1, ID)
        ' No document of any kind exists for the supplier, so the refusal happened before any
        ' insert.
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY WHERE ID_Kontakt=@ID", IDDodavatel)))
    End Sub

    ''' <summary>
    ''' A liability outside the system (Je_MimoIS) opens in ZavazekMimoIS (inside the main window, the
    ''' user's setting): OK with the accounting year cleared fails the save, and the window stays open
    ''' with the edits; with the year filled in again OK saves them and closes it.
    ''' </summary>
    <Fact>
    Public Sub ZavazekMimoIS_AFailedSaveKeepsTheWindowOpen()
        ' Inserted directly with Je_MimoIS = 1 and the home currency as both currencies, so Open
        ' chooses the ZavazekMimoIS window for it.
        Dim ID = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum, Datum_Splatnost, Datum_ZdanPlneni, ID_Kontakt, ID_TypDokladu, ID_DruhDokladu, Je_MimoIS, ID_Mena, ID_Mena_Cizi, ID_Stredisko, UCT_Mesic, UCT_Rok) VALUES ('ZMI-009', getdate(), getdate(), getdate(), @ID, 1, 1, 1, " & Core.NETCore.WorldRegions.Currency.Currency.ID & ", " & Core.NETCore.WorldRegions.Currency.Currency.ID & ", 1, 1, 2026); SELECT SCOPE_IDENTITY()", IDDodavatel))
        Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(1)
        ' Restored to '0' in Finally so later tests open their windows as before.
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='1' WHERE SET_ID=30000010 AND SET_IDUser=1")
        Try
            Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(ID)
            ' Open returns without waiting here, since the window is shown inside the main window;
            ' Last takes the most recently opened one of that type.
            Using Editor = Application.OpenForms.OfType(Of ZavazekMimoIS).Last
                Find(Of Ixleza.Controls.ITextEditor)(Editor, "TxtCisloDokladu").Text = "ZMI-009-B"
                Dim Rok = Find(Of Ixleza.Controls.INumericEditor)(Editor, "nm_Rok")
                ' An empty text leaves the year without a value, which makes the save fail.
                Rok.Text = ""
                Klik(Find(Of Control)(Editor, "BtnOK"))
                Assert.False(Editor.IsDisposed)
                ' The number typed is still not in the database, so the failed OK saved nothing.
                Assert.Equal("ZMI-009", Value("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@ID", ID).ToString)
                Rok.Value = 2026
                Klik(Find(Of Control)(Editor, "BtnOK"))
                ' The second OK succeeds and closes the window, which disposes it before the Using
                ' block ends.
                Assert.True(Editor.IsDisposed)
            End Using
            Assert.Equal("ZMI-009-B", Value("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@ID", ID).ToString)
        Finally
            Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='0' WHERE SET_ID=30000010 AND SET_IDUser=1")
        End Try
    End Sub

    ''' <summary>
    ''' The new-document wizard (AddDokladWizard) confirmed for a delivery note whose VAT date was
    ''' left empty: the note is made with the issue date as its VAT date and opens.
    ''' </summary>
    <Fact>
    Public Sub AddDokladWizard_DeliveryNoteWithAnEmptyVatDateIsMade()
        ' The wizard runs modally inside the action; the two answers handle, in order, the window
        ' it expects to confirm with OK and the next one it cancels.
        Dim Texty = Dialogy(Sub()
                                Using W As New AddDokladWizard(Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.DODACI_LIST)
                                    W.ctlDodavatel.IDKontakt = IDDodavatel
                                    W.TxtCisloDokladu.Text = "DL-009-W"
                                    W.DT_DPH.Value = Nothing
                                    W.ShowDialog()
                                End Using
                            End Sub,
                            Odpoved(DialogResult.OK),
                            Odpoved(DialogResult.Cancel))
        ' Only the date part is compared, so the time the row was made does not matter.
        Assert.Equal(Now.Date, CDate(Value("SELECT Datum_Prijeti FROM DOKLADY WHERE ID_Kontakt=@ID AND Cislo_Dokladu=N'DL-009-W'", IDDodavatel)).Date)
    End Sub

    ''' <summary>
    ''' Edits the note of a delivery note from its list, then deletes it with the list's Delete
    ''' tool.
    ''' </summary>
    <Fact>
    Public Sub PRIJ_DOD_LIST_DeliveryNoteEditedAndDeleted()
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, IDDodavatel, IDDodavatel, 1, "DL-009-1", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
        ' Without right 102 the list window is not opened and the test ends here as passed.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(102) Then Return
        Using F As New Seznam_PrijateDodaciListy
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Seznam_Doklady_DodaciListy)(F, "Seznam_Doklady_DodaciListy1")
            Dim Grd = Find(Of UltraGrid)(Seznam, "Grd")
            Radek(Grd, ID)
            Dim Texty = Dialogy(Sub() Nastroj(Seznam, "Edit"),
                                Sub(Editor)
                                    Find(Of Ixleza.Controls.ITextEditor)(Editor, "TxtPoznamka").Text = "Dodáno ráno"
                                    Klik(Find(Of Control)(Editor, "BtnOK"))
                                End Sub)
            Assert.Equal("Dodáno ráno", Value("SELECT Poznamka FROM DOKLADY WHERE ID=@ID", ID).ToString)
            ' Selected again before deleting, because the edit may reload the grid and drop the
            ' earlier selection, and Delete must act on this note.
            Radek(Grd, ID)
            ' Odpoved answers Yes to the delete confirmation; without it the delete would not go
            ' ahead.
            Dialogy(Sub() Nastroj(Seznam, "Delete"), Odpoved(DialogResult.Yes))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY WHERE ID=@ID", ID)))
        End Using
    End Sub

    ''' <summary>
    ''' The delivery note's item check (Overeni: frmValidacePolozek) lists an item without a purchase
    ''' price, and a double-click on it opens its group's card.
    ''' </summary>
    <Fact>
    Public Sub PRIJ_DOD_LIST_ItemCheckOpensTheItemsGroup()
        ' The group carries ID_Typ 1 and the product below it belongs to the supplier, so both are
        ' removed in Dispose.
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Typ, Kod_Zbozi) VALUES (1, 1, N'VAL-009') SELECT SCOPE_IDENTITY()"))
        Dim IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, ID_Dodavatel) VALUES (2, " & IDSkupina & ", N'VAL-009', @ID) SELECT SCOPE_IDENTITY()", IDDodavatel))
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, IDDodavatel, IDDodavatel, 1, "DL-009-VAL", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
        ' The item hangs on the delivery note through ID_DodaciList and has a unit price of 0,
        ' which is what the check reports as a missing purchase price.
        Value("INSERT INTO DOKLADY_Polozky (ID_DodaciList, ID_Typ, ID_Skupina, ID_Produkt, Mnozstvi_Prijem, Cena_MJ_PoSleve) VALUES (@ID, 1, " & IDSkupina & ", " & IDProdukt & ", 2, 0)", ID)
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(102) Then Return
        Dim Informace As String = Nothing, Kod As String = Nothing
        Using F As New Seznam_PrijateDodaciListy
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Seznam_Doklady_DodaciListy)(F, "Seznam_Doklady_DodaciListy1")
            Radek(Find(Of UltraGrid)(Seznam, "Grd"), ID)
            Dialogy(Sub() Nastroj(Seznam, "Edit"),
                    Sub(Editor)
                        Dim Nav = Find(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)(Editor, "UltraExplorerBar1")
                        Dim Item = Nav.Groups.Cast(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup).SelectMany(Function(g) g.Items.Cast(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem)).First(Function(i) i.Key = "Overeni")
                        ' Raises the navigation click on the Overeni item through the protected
                        ' handler, since the test cannot click the bar itself.
                        GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Nav, {New TreeNodeMouseClickEventArgs(Item, MouseButtons.Left, 1, 0, 0)})
                        ' Closes the editor once the check window opened by the click has
                        ' returned.
                        Editor.DialogResult = DialogResult.Cancel
                    End Sub,
                    Sub(Kontrola)
                        ' The list loads in Load and pumps messages meanwhile: the item is taken once
                        ' the loading has ended.
                        Dim Polozky = Find(Of Infragistics.Win.UltraWinListView.UltraListView)(Kontrola, "lstValidace")
                        Dim Nacteno As New Timer With {.Interval = 100}
                        AddHandler Nacteno.Tick, Sub()
                                                     ' Waits until the list has items and the pg1
                                                     ' progress control is hidden, so the item is read
                                                     ' only after loading has ended.
                                                     If Polozky.Items.Count = 0 OrElse Find(Of Control)(Kontrola, "pg1").Visible Then Return
                                                     ' Disposed on the first useful tick, so the
                                                     ' double-click below runs only once.
                                                     Nacteno.Dispose()
                                                     ' Single also fails the test if the check lists
                                                     ' anything besides the item without a price.
                                                     Dim Polozka = Polozky.Items.Cast(Of Infragistics.Win.UltraWinListView.UltraListViewItem).Single()
                                                     Informace = CStr(Polozka.SubItems("Informace").Value)
                                                     Polozka.Selected = True
                                                     Try
                                                         GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Polozky, {EventArgs.Empty})
                                                     Finally
                                                         ' The check window is cancelled even when the
                                                         ' double-click throws, so the test does not hang on
                                                         ' an open modal window.
                                                         Kontrola.DialogResult = DialogResult.Cancel
                                                     End Try
                                                 End Sub
                        Nacteno.Start()
                    End Sub,
                    Sub(Karta)
                        ' The code read from the card proves the double-click opened the card of
                        ' the item's group.
                        Kod = Find(Of Control)(Karta, "TxtKodZbozi").Text
                        Karta.DialogResult = DialogResult.Cancel
                    End Sub)
        End Using
        Assert.StartsWith("Není uvedena nákupní/skladová cena", Informace)
        Assert.Equal("VAL-009", Kod)
    End Sub

    ''' <summary>
    ''' The received invoice's transport details (Doklad_Preprava, as the editors' BtnDoprava_Click
    ''' open it) show without an error box, and the gross weight typed is saved with OK.
    ''' </summary>
    <Fact>
    Public Sub Doklad_Preprava_OpensAndSavesTheWeight()
        ' The transport window is built directly from the document ID, as the editors' button
        ' does.
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, IDDodavatel, IDDodavatel, 1, "FP-009-PREP", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
        ' Restored in Finally so later tests start with the flag off.
        Core.[Shared].ErrorHandler.IsUiEnabled = True
        Try
            Dialogy(Sub()
                        Using F As New Doklad_Preprava(ID)
                            F.ShowDialog()
                        End Using
                    End Sub,
                    Sub(F)
                        Find(Of Ixleza.Controls.INumericEditor)(F, "nm_VahaCelkova").Value = 12.5
                        Klik(Find(Of Control)(F, "BtnOK"))
                    End Sub)
        Finally
            Core.[Shared].ErrorHandler.IsUiEnabled = False
        End Try
        ' The 12.5 typed into the total-weight field is stored as the gross weight.
        Assert.Equal(12.5, CDbl(Value("SELECT Hmotnost_Brutto FROM DOKLADY WHERE ID=@ID", ID)))
    End Sub

    ' Doklad.Udalosti.vb (right 242 on level 5), FS_Prejimka_CarKod.vb (OK before a scan).

    ''' <summary>
    ''' A user without right 242 who signs the received invoice's level 5 (Příjem na sklad) is told so,
    ''' and nothing is taken into stock.
    ''' </summary>
    <Fact>
    Public Sub PRIJEMKY_LevelFiveWithoutRight242TakesNothingIntoStock()
        ' The same setup as the stock-receipt test with one line of 3 x 95 = 285, so a booking
        ' would create a receipt for the supplier.
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'LOZ-6205') SELECT SCOPE_IDENTITY()"))
        Dim IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, ID_Dodavatel) VALUES (2, " & IDSkupina & ", N'LOZ-6205', @ID) SELECT SCOPE_IDENTITY()", IDDodavatel))
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, IDDodavatel, IDDodavatel, 1, "FP-009-242", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
        Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_Produkt, ID_Skupina, PrijmoutNaSklad, Mnozstvi_Prijem, Cena_MJ_Nakupni, Cena_Celkem_PoSleve) VALUES (@ID, 1, " & IDProdukt & ", " & IDSkupina & ", 1, 3, 95, 285)", ID)
        Dim Texty = Dialogy(Sub() Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(ID),
                            Sub(Editor)
                                Dim Podpisy = Find(Of Core.ctlLevelLock2)(Editor, "CtlLevelLock21")
                                ' Built like the constructor's user except that the sixth argument
                                ' is False, so the level-5 click runs without that flag.
                                Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", False, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
                                Try
                                    Klik(Podpisy.Controls(0).Controls.OfType(Of Button).Single(Function(b) CInt(b.Tag) = 5))
                                Finally
                                    ' Restores the constructor's user even when the click throws,
                                    ' so the Storno and later tests run as before.
                                    Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
                                End Try
                                Klik(Find(Of Control)(Editor, "BtnStorno"))
                            End Sub,
                            Odpoved(DialogResult.OK))
        ' Texty(1) is the second text collected, the message shown when signing level 5 without
        ' the right.
        Assert.Contains("(242)", Texty(1))
        ' No receipt exists for the supplier, so nothing was taken into stock.
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", IDDodavatel)))
    End Sub

    ''' <summary>
    ''' The barcode check-in (FS_Prejimka_CarKod) with OK pressed before any scan books nothing, not
    ''' even onto a protocol line whose item has no supplier code.
    ''' </summary>
    <Fact>
    Public Sub PrejimkaCarKod_OKBeforeAScanBooksNothing()
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, IDDodavatel, IDDodavatel, 1, "FP-009-CK", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'LOZ-6206') SELECT SCOPE_IDENTITY()"))
        ' The item's Cizi_Kod is empty, so it has no supplier code a scan could match; it points
        ' at the group row through ID_Produkt.
        Dim IDPolozka = CInt(Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_Produkt, Cizi_Kod, Mnozstvi_Prijem) VALUES (@ID, 1, " & IDSkupina & ", N'', 4) SELECT SCOPE_IDENTITY()", ID))
        ' A protocol line for 4 invoiced pieces with 0 delivered; that 0 is what the last
        ' assertion checks.
        Value("INSERT INTO DOKLADY_Prejimka (ID_Doklad, ID_Polozka, MJ_Fakturace, MJ_Dodano) VALUES (@ID, " & IDPolozka & ", 4, 0)", ID)
        Using F As New FS_Prejimka_CarKod(ID, IDDodavatel, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Prejimka)
            F.Show()
            Application.DoEvents()
            ' A quantity is typed, but no code is scanned before OK.
            Find(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(F, "nmMnozstviAdd").Value = 3
            Klik(Find(Of Control)(F, "BtnOK"))
        End Using
        ' Still 0 delivered: neither the 3 typed nor any other quantity was booked onto the line
        ' without a code.
        Assert.Equal(0.0, CDbl(Value("SELECT MJ_Dodano FROM DOKLADY_Prejimka WHERE ID_Doklad=@ID", ID)))
    End Sub

    ' Tisk_Prijemka.vb (e-mail of an invoice's receipts), ValidacePrijmu.vb (an item without a card),
    ' frmPriceInfo.vb (a delivery note's VAT).

    ''' <summary>
    ''' The receipts print of a received invoice (Tisk_Prijemka, as the editor's btnTiskPrijemky opens
    ''' it), sent by e-mail only: the attachments are the invoice's two receipts.
    ''' </summary>
    <Fact>
    Public Sub PRIJEMKY_AnInvoicesReceiptsAreEmailed()
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, IDDodavatel, IDDodavatel, 1, "FP-009-MAIL", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
        ' Each receipt is linked to the invoice through one item line whose ID_Prijemka points at
        ' it.
        For Each Cislo In {"PR-009-M1", "PR-009-M2"}
            Dim IDPrijemka = CInt(Value("INSERT INTO DOKLADY_Prijemky (ID_Dodavatel, Cislo, Datum) VALUES (@ID, N'" & Cislo & "', getdate()) SELECT SCOPE_IDENTITY()", IDDodavatel))
            Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Prijemka, Mnozstvi_Prijem) VALUES (@ID, " & IDPrijemka & ", 1)", ID)
        Next
        Dim IDReport As Integer
        Using cn = Core.NETCore.Database.Connection
            ' A minimal report in the print group Tisk_Prijemka uses, so the window has a receipt
            ' report to render.
            Dim cm As New SqlClient.SqlCommand("INSERT INTO PRINT_Report (ID_Skupina, Nazev, Report) VALUES (@S, N'Příjemka', @R); SELECT SCOPE_IDENTITY()", cn)
            cm.Parameters.AddWithValue("@S", Tisk_Prijemka.PrintGroup)
            cm.Parameters.AddWithValue("@R", Text.Encoding.UTF8.GetBytes("<Report Title=""Příjemka""><Table Name=""DOKLADY_Prijemky"" /></Report>"))
            IDReport = CInt(cm.ExecuteScalar())
        End Using
        ' SmtpListener collects the messages sent to its port; the settings below point outgoing
        ' mail at it on the loopback address.
        Using Server As New EmailTests.SmtpListener
            Core.Shared.Setting.SettingForIxlezaWeb.SMTPServer = "127.0.0.1"
            Core.Shared.Setting.SettingForIxlezaWeb.SMTPServerPort = Server.Port
            Core.Shared.Setting.SettingForIxlezaWeb.SMTPServerMailFrom = "sklad@firma.cz"
            Try
                Using F As New Tisk_Prijemka(Tisk_Prijemka.TypID.Faktura, ID)
                    F.Nacist()
                    F.Show()
                    ' ChkNetiskDoklad and chkSendByEmail are both ticked, so BtnTisk sends the
                    ' receipts by e-mail only.
                    Find(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(F, "ChkNetiskDoklad").Checked = True
                    Find(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(F, "chkSendByEmail").Checked = True
                    Find(Of Ixleza.Controls.ITextEditor)(F, "txtEmailAdress").Text = "dodavatel@example.cz"
                    Klik(Find(Of Control)(F, "BtnTisk"))
                End Using
            Finally
                ' Removes the report and the global setting rows the run leaves, even when the
                ' print fails.
                Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID IN (20000019, 20000020, 20000024); DELETE FROM PRINT_Report WHERE ID=@ID", IDReport)
            End Try
            ' The attachment's name, as the message encodes it.
            Dim Nazvy = Text.RegularExpressions.Regex.Matches(Assert.Single(Server.Messages).Value, "filename=""=\?utf-8\?B\?([^?]+)\?=""").Cast(Of Text.RegularExpressions.Match).Select(Function(m) Text.Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups(1).Value)))
            ' One attachment per receipt, in the order the receipts were made, each named with the
            ' report title and the receipt number.
            Assert.Equal({"Příjemka PR-009-M1 .pdf", "Příjemka PR-009-M2 .pdf"}, Nazvy)
        End Using
    End Sub

    ''' <summary>
    ''' The receipt check (ValidacePrijmu) of an invoice whose stock item has neither a card nor a
    ''' price lists both, and OK stays off.
    ''' </summary>
    <Fact>
    Public Sub PRIJEMKY_ReceiptCheckListsAnItemWithoutCardAndPrice()
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, IDDodavatel, IDDodavatel, 1, "FP-009-VAL", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
        ' The line has no ID_Produkt, so it has no card link, and its unit price is 0, so it has
        ' no purchase price either.
        Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, Cizi_Kod, PrijmoutNaSklad, Mnozstvi_Prijem, Cena_MJ_PoSleve) VALUES (@ID, 1, N'X-009', 1, 2, 0)", ID)
        Using F As New ValidacePrijmu(ID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.KeDnesnimuPrijmu)
            F.Show()
            ' Read straight after Show, so the check must have filled its list by the time the
            ' window is shown.
            Dim Texty = Find(Of ListView)(F, "LstInfo").Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList
            Assert.Contains("Položka X-009 nemá vazbu na kartu v systému", Texty)
            Assert.Contains(Texty, Function(t) t.EndsWith("nemá nastavenu nákupní cenu"))
            ' With these problems listed, OK stays disabled and the receipt cannot be confirmed.
            Assert.False(Find(Of Control)(F, "BtnOK").Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' A delivery note's price detail (frmPriceInfo, as its editor's btnPriceDetail opens it) breaks
    ''' its items down by VAT rate, in the home currency and in the foreign one.
    ''' </summary>
    <Fact>
    Public Sub PRIJ_DOD_LIST_PriceDetailBreaksTheItemsDownByVAT()
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, IDDodavatel, IDDodavatel, 1, "DL-009-DPH", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 2, 2)
        ' One 21 % line: 2 pieces, base 300 and VAT 63 in the home currency, base 150 and VAT 31.5
        ' in the foreign one.
        Value("INSERT INTO DOKLADY_Polozky (ID_DodaciList, ID_Typ, DPHSazba, Mnozstvi_Prijem, Cena_Celkem_PoSleve, Cena_Celkem_DPH, Cena_Celkem_PoSleve_Cizi, Cena_Celkem_DPH_Cizi) VALUES (@ID, 1, 21, 2, 300, 63, 150, 31.5)", ID)
        Using F As New frmPriceInfo(ID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijmuto)
            F.Show()
            Application.DoEvents()
            ' Dph1 is read before Dph2 and SelectMany keeps that order, so the home-currency row
            ' must come first.
            Dim Sazby = {"Dph1", "Dph2"}.SelectMany(Function(n) Find(Of UltraGrid)(Find(Of Control)(F, n), "Grd").Rows.Cast(Of UltraGridRow).Select(Function(r) r.Cells("Sazba").Value.ToString & " " & CDbl(r.Cells("Zaklad").Value)))
            ' Each grid shows the rate text and its base: 300 in the home currency and 150 in the
            ' foreign one.
            Assert.Equal({"Sazba 21 % 300", "Sazba 21 % 150"}, Sazby)
        End Using
    End Sub
End Class
