' Each test instance switches captions to Czech, resets the shared session with an admin user and
' registers PCLInventura. It then builds a supplier, a product group (level 1) with one product
' (level 2, code Kod & "-D") and a warehouse 1 card of 10 pieces at 25. Dispose closes inventory
' windows and deletes what the tests made, children before parents. Tests open the list with Open,
' create inventories with Nova or Sectena, and press toolbar tools with Tool. Modal windows go
' through Dialogs, with steps built by Answer, Click, Zapis, ZapisSkupiny, PoSkupinach and Heslo,
' and results are read from the tables through Value.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Inventura

''' <summary>
''' Menu key INVENTURA (FrmList_Inventury) through 061's own screens on the SQL Server stand-in:
''' a new inventory of a warehouse with a product in stock, a counted entry, the differences and
''' the inventory closed by posting them as a stock issue.
''' </summary>
<Collection("Start")>
Public Class InventuraTests
    Implements IDisposable

    ''' <summary>
    ''' Group code. The first product is Kod &amp; "-D", some tests add Kod &amp; "-E", and
    ''' ZapisSkupiny looks the group up by this code.
    ''' </summary>
    Private Const Kod As String = "INVT-1"
    ''' <summary>
    ''' Read before the constructor body sets Czech, so that Dispose can restore it.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    Private ReadOnly IDDodavatel, IDSkupina, IDProdukt, IDKarta As Integer

    Public Sub New(Fixture As StartFixture)
        ' Tool finds toolbar items by caption and the tests compare Czech message texts, so the
        ' language must be fixed before any form opens.
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' As MapClasses does.
        Core.NETCore.InventuraSkladu.Inventura.SetNew(PCLInventura.GetNew)
        ' Stock entered: 10 pieces at 25 of a supplier's product in the warehouse.
        IDDodavatel = CInt(Value("INSERT INTO SYSTEM_KONTAKTY (NazevFirmy, JeDodavatel_Zkratka) VALUES (N'Inventura dodavatel', N'INV') SELECT SCOPE_IDENTITY()"))
        ' The level 1 row is the group; the product below points to it through ID_Parent.
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'" & Kod & "') SELECT SCOPE_IDENTITY()"))
        IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, ID_Dodavatel) VALUES (2, @ID, N'" & Kod & "-D', " & IDDodavatel & ") SELECT SCOPE_IDENTITY()", IDSkupina))
        ' Worked: 10 × 25 = 250 of book value. This is the base for every difference asserted
        ' below: a shortage of 3 is -75 and a surplus of 2 is 50.
        IDKarta = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, 10, 25) SELECT SCOPE_IDENTITY()", IDProdukt))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the forms first, because disposing changes OpenForms during the loop;
        ' windows a failing test left open are closed here.
        For Each F In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf F Is IxleZa.Inventura.Inventura OrElse TypeOf F Is FrmList_Inventury Then F.Dispose()
        Next
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID", IDKarta)
        ' Receipts and issues made on closing are reached through INVENTURA_PrijemVydej, so this
        ' has to run before the loop below deletes that link table.
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID IN (SELECT ID_Prijemka FROM INVENTURA_PrijemVydej WHERE ID_Inventura IN (SELECT ID FROM INVENTURA WHERE ID_Sklad=1))")
        ' Child tables are cleared before INVENTURA itself, because they are found through its
        ' warehouse 1 or warehouseless rows.
        For Each T In {"INVENTURA_PrijemVydej", "INVENTURA_Sklad", "INVENTURA_SkladAC", "INVENTURA_Zapis", "INVENTURA_MP"}
            Value("DELETE FROM " & T & " WHERE ID_Inventura IN (SELECT ID FROM INVENTURA WHERE ID_Sklad=1 OR ID_Sklad IS NULL)")
        Next
        Value("DELETE FROM INVENTURA WHERE ID_Sklad=1 OR ID_Sklad IS NULL")
        Value("DELETE FROM SKLAD_Karty WHERE ID=@ID", IDKarta)
        ' Removes the group and every product under it, including a second product a test added;
        ' those tests delete their second cards themselves.
        Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID OR ID_Parent=@ID", IDSkupina)
        Value("DELETE FROM SYSTEM_KONTAKTY WHERE ID=@ID", IDDodavatel)
        Ixleza.Controls.TSaver.ActiveLanguage = Language
    End Sub

#Region "Helpers"
    ''' <summary>Opens the list as MainForm's RunModuleInternal does for INVENTURA.</summary>
    Private Shared Function Open() As FrmList_Inventury
        ' Without right 28 nothing opens and Nothing is returned.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(28) Then Return Nothing
        Dim F As New FrmList_Inventury
        F.Show()
        Nacteno(F)
        Return F
    End Function

    ''' <summary>Waits until the list's asynchronous load has ended (the caption is enabled again).</summary>
    Private Shared Sub Nacteno(F As Form)
        ' Polls every 20 ms, pumping messages, until the caption is enabled again and the grid is
        ' bound, or 20 seconds pass. After a timeout it returns quietly, so later assertions fail
        ' instead.
        Dim Caption = Find(Of Control)(F, "IxlezaCaption1")
        Dim Konec = Now.AddSeconds(20)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until (Caption.Enabled AndAlso Find(Of UltraGrid)(F, "Grd").DataSource IsNot Nothing) OrElse Now > Konec
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks the tool Key of the toolbar of Owner (a list or a tab of the inventory).</summary>
    Private Shared Sub Tool(Owner As Control, Key As String)
        ' The manager is read from the owner's non-public property only to get the tool's caption.
        ' The click goes to the first ToolStrip item under the owner, drop-down items included,
        ' whose text equals that caption; First throws when none does.
        Dim Nastroje = CType(Owner.GetType().GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Owner), Ixleza.Controls.IToolbar)
        Dim Caption = Nastroje.Tools(Key).SharedProps.Caption
        Descendants(Owner).OfType(Of ToolStrip).SelectMany(Function(s) All(s.Items)).First(Function(i) i.Text = Caption).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        ' Depth-first, with each control listed before its children.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    Private Shared Function All(Items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        ' Drop-down items add their sub-items recursively; other items add nothing.
        Return Items.Cast(Of ToolStripItem).SelectMany(Function(i) {i}.Concat(If(TypeOf i Is ToolStripDropDownItem, All(CType(i, ToolStripDropDownItem).DropDownItems), {})))
    End Function

    ''' <summary>
    ''' Runs Action and acts on each modal window it shows, in turn, with the next of Steps; returns
    ''' the texts of the windows acted on (a message box keeps its text in a field of its own).
    ''' </summary>
    Private Shared Function Dialogs(Action As Action, ParamArray Steps() As Action(Of Form)) As List(Of String)
        ' Windows already handled, so a dialog that is still closing is not given a second step.
        Dim Done As New List(Of Form)
        Dim Texts As New List(Of String)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' Once every step is used, any further window is left alone.
                                      If Done.Count >= Steps.Length Then Return
                                      ' The last visible modal form not yet handled is the one
                                      ' that Action is now blocked on.
                                      Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not Done.Contains(x))
                                      If Dlg Is Nothing Then Return
                                      Done.Add(Dlg)
                                      ' A message box keeps its message in a private string field.
                                      ' Every private string field of the window's own type is
                                      ' therefore joined after its caption.
                                      Dim Fields = Dlg.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String))
                                      Texts.Add(Dlg.Text & " " & String.Join(" ", Fields.Select(Function(x) CStr(x.GetValue(Dlg)))))
                                      ' The Nth window handled gets the Nth step.
                                      Dim S = Steps(Done.Count - 1)
                                      ' BeginInvoke runs the step from the message loop after this
                                      ' tick returns. A step that opens the next window then
                                      ' blocks there, not inside the timer handler.
                                      Dlg.BeginInvoke(New MethodInvoker(Sub() S(Dlg)))
                                  End Sub
            Tick.Start()
            Action()
            ' Lets a step queued by the last tick run before the timer is stopped.
            Application.DoEvents()
            Tick.Stop()
        End Using
        ' Texts are in the order the windows appeared; tests index into this list.
        Return Texts
    End Function

    Private Shared Function Answer(Result As DialogResult) As Action(Of Form)
        ' Setting DialogResult on a modal form closes it with that result.
        Return Sub(Dlg) Dlg.DialogResult = Result
    End Function

    Private Shared Function Click(Name As String) As Action(Of Form)
        Return Sub(Dlg) Klik(Find(Of Control)(Dlg, Name))
    End Function

    ''' <summary>Clicks a button, or a control that acts as one (NButton), as the mouse does.</summary>
    Friend Shared Sub Klik(c As Control)
        ' Invokes the protected Control.OnClick, so the Click event fires for any control, not
        ' only those that offer PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Types the product's code (Enter finds it) and the counted quantity, then OK.</summary>
    Private Shared Function Zapis(KodProduktu As String, Mnozstvi As String) As Action(Of Form)
        Return Sub(Dlg)
                   Dim Txt = Find(Of Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt)(Dlg, "Polozka_Produkt1").txt_KodZbozi
                   Txt.Text = KodProduktu
                   ' Raises KeyDown with Enter on the code box, which makes the control look the
                   ' product up before the quantity is typed.
                   GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Txt, {New KeyEventArgs(Keys.Enter)})
                   ' The quantity is typed as text; the first test's "3+4" is stored as 7.
                   Find(Of TextBox)(Dlg, "Nm_mnozstvi_Zapis").Text = Mnozstvi
                   Find(Of Button)(Dlg, "BtnOK").PerformClick()
               End Sub
    End Function

    ''' <summary>Finds the group by its number (Kod) and types the counted quantity and, when given, the stock price, then OK.</summary>
    Private Shared Function ZapisSkupiny(Mnozstvi As String, Optional Cena As String = Nothing) As Action(Of Form)
        Return Sub(Dlg)
                   Dim Skupina = Find(Of Core.ctlProductGroup)(Dlg, "CtlProductGroup1")
                   Skupina.GroupCode = Kod
                   ' Hledat looks the group up by the code just set, before the quantity is typed.
                   Skupina.Hledat()
                   Find(Of Control)(Dlg, "Nm_mnozstvi_Zapis").Text = Mnozstvi
                   ' Without Cena, the price field keeps whatever the lookup put there.
                   If Cena IsNot Nothing Then Find(Of Control)(Dlg, "txtSkladovaCena").Text = Cena
                   Klik(Find(Of Control)(Dlg, "BtnOK"))
               End Sub
    End Function

    ''' <summary>Chooses the proposal by groups (optPoSkupinach) and accepts it.</summary>
    Private Shared Function PoSkupinach() As Action(Of Form)
        Return Sub(Dlg)
                   CType(Find(Of Control)(Dlg, "optPoSkupinach"), RadioButton).Checked = True
                   Klik(Find(Of Control)(Dlg, "btnAccept"))
               End Sub
    End Function

    ''' <summary>Types the user's password into the confirmation and presses OK.</summary>
    Private Shared Function Heslo(Text As String) As Action(Of Form)
        Return Sub(Dlg)
                   ' Uses the first TextBox and the button whose DialogResult is OK among the
                   ' dialog's top-level controls. Tests pass "admin", the same string given to
                   ' ActiveUser.
                   Dlg.Controls.OfType(Of TextBox).First().Text = Text
                   Dlg.Controls.OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
               End Sub
    End Function

    ''' <summary>Makes a new inventory through the list's Add tool and its proposal dialog; returns the inventory's window.</summary>
    Private Shared Function Nova(F As FrmList_Inventury, Krok As Action(Of Form)) As IxleZa.Inventura.Inventura
        ' Krok answers the proposal dialog that Add shows; LastOrDefault gives Nothing when no
        ' inventory window opened.
        Dialogs(Sub() Tool(Find(Of Synaptic_Inventury)(F, "Synaptic_Inventury1"), "Add"), Krok)
        Return Application.OpenForms.OfType(Of IxleZa.Inventura.Inventura).LastOrDefault()
    End Function
#End Region

    <Fact>
    Public Sub INVENTURA_CountedShortageIsShownAndPostedWhenClosing()
        Using F = Open()
            ' Click("btnAccept") accepts the proposal as offered.
            Dim Inv = Nova(F, Click("btnAccept"))
            Assert.NotNull(Inv)
            ' The new inventory is taken to be the one with the highest ID.
            Dim ID = CInt(Value("SELECT max(ID) FROM INVENTURA"))
            ' The book stock was taken from the card.
            Assert.Equal(10.0, CDbl(Value("SELECT sum(Mnozstvi) FROM INVENTURA_Sklad WHERE ID_Inventura=@ID", ID)))

            ' 7 counted.
            Dim Zapisy = Find(Of Synaptic_Inventura_Zapis)(Inv, "Synaptic_Inventura_Zapis1")
            Dialogs(Sub() Tool(Zapisy, "Nový"), Zapis(Kod & "-D", "3+4"))
            Assert.Equal(7.0, CDbl(Value("SELECT Mnozstvi FROM INVENTURA_Zapis WHERE ID_Inventura=@ID", ID)))

            ' The differences: 3 missing, worth 75.
            Dim Rozdily = Find(Of Synaptic_Inventura_Rozdily)(Inv, "Synaptic_Inventura_Rozdily1")
            Tool(Rozdily, "Aktualizovat")
            ' Single requires exactly one difference row.
            Dim Radek = Find(Of UltraGrid)(Rozdily, "Grd").Rows.Cast(Of UltraGridRow).Single()
            ' Worked: 7 counted - 10 on the card = -3, and -3 × 25 = -75.
            Assert.Equal(-3.0, CDbl(Radek.Cells("Rozdil").Value))
            Assert.Equal(-75.0, CDbl(Radek.Cells("RozdilCena").Value))

            ' Closing: the differences loaded and posted after the password.
            Dim Zapis_ = Find(Of Synaptic_Inventura_PrijemVydej)(Inv, "Synaptic_Inventura_PrijemVydej1")
            ' btnNacteni loads the differences into the processing grid. btnZapis then shows a
            ' question, answered Yes, followed by the password confirmation.
            Klik(Find(Of Control)(Zapis_, "btnNacteni"))
            Dialogs(Sub() Klik(Find(Of Control)(Zapis_, "btnZapis")), Answer(DialogResult.Yes), Heslo("admin"))

            Assert.Equal(1, CInt(Value("SELECT Uzavreno FROM INVENTURA WHERE ID=@ID", ID)))
            ' Worked: 10 - 3 issued = 7 left on the card. The posted document has ID_Typ 2,
            ' against 1 for the receipt in the surplus test.
            Assert.Equal(7.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", IDKarta)))
            Assert.Equal(2, CInt(Value("SELECT P.ID_Typ FROM DOKLADY_Prijemky P JOIN INVENTURA_PrijemVydej V ON V.ID_Prijemka=P.ID WHERE V.ID_Inventura=@ID", ID)))
            Assert.Equal(1, CInt(Value("SELECT ID_Stav FROM INVENTURA_MP WHERE ID_Inventura=@ID", ID)))
        End Using
    End Sub
    ''' <summary>A new inventory with Mnozstvi counted of the product; returns its window and its ID.</summary>
    Private Function Sectena(F As FrmList_Inventury, Mnozstvi As String, ByRef ID As Integer) As IxleZa.Inventura.Inventura
        ' Shared by several tests: accepts the proposal as offered, returns the newest ID through
        ' ByRef and counts one entry.
        Dim Inv = Nova(F, Click("btnAccept"))
        ID = CInt(Value("SELECT max(ID) FROM INVENTURA"))
        Dialogs(Sub() Tool(Find(Of Synaptic_Inventura_Zapis)(Inv, "Synaptic_Inventura_Zapis1"), "Nový"), Zapis(Kod & "-D", Mnozstvi))
        Return Inv
    End Function

    <Fact>
    Public Sub INVENTURA_CancelledProposalLeavesNoInventory()
        Using F = Open()
            Dim Pocet = CInt(Value("SELECT count(*) FROM INVENTURA"))
            Dim Okna = Application.OpenForms.OfType(Of IxleZa.Inventura.Inventura).Count()
            ' Only one window, the proposal, is handled, and it is cancelled.
            Assert.Single(Dialogs(Sub() Tool(Find(Of Synaptic_Inventury)(F, "Synaptic_Inventury1"), "Add"), Answer(DialogResult.Cancel)))
            ' The number drawn for the proposal is given back: no row, no window.
            Assert.Equal(Pocet, CInt(Value("SELECT count(*) FROM INVENTURA")))
            Assert.Equal(Okna, Application.OpenForms.OfType(Of IxleZa.Inventura.Inventura).Count())
        End Using
    End Sub

    <Fact>
    Public Sub INVENTURA_SurplusIsReceivedAndTheClosedInventoryTakesNoEntries()
        Using F = Open()
            Dim ID As Integer
            Dim Inv = Sectena(F, "12", ID)
            Dim Zpracovani = Find(Of Synaptic_Inventura_PrijemVydej)(Inv, "Synaptic_Inventura_PrijemVydej1")
            Klik(Find(Of Control)(Zpracovani, "btnNacteni"))
            Dialogs(Sub() Klik(Find(Of Control)(Zpracovani, "btnZapis")), Answer(DialogResult.Yes), Heslo("admin"))
            ' 2 more than on the books: a receipt of 2 at the card's price.
            Assert.Equal(12.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", IDKarta)))
            Assert.Equal(1, CInt(Value("SELECT P.ID_Typ FROM DOKLADY_Prijemky P JOIN INVENTURA_PrijemVydej V ON V.ID_Prijemka=P.ID WHERE V.ID_Inventura=@ID", ID)))
            Assert.Equal(50.0, CDbl(Value("SELECT Cena_Celkem_PoSleve FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID", IDKarta)))
            ' Closed: a new entry is refused with a message.
            Assert.Contains("Inventura je uzavřena", Dialogs(Sub() Tool(Find(Of Synaptic_Inventura_Zapis)(Inv, "Synaptic_Inventura_Zapis1"), "Nový"), Answer(DialogResult.OK)).Single())
            ' Still only the one entry made before closing.
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM INVENTURA_Zapis WHERE ID_Inventura=@ID", ID)))
        End Using
    End Sub

    <Fact>
    Public Sub INVENTURA_ShortageAboveTheStockIsPostedOnlyByASupervisor()
        Using F = Open()
            Dim ID As Integer
            Dim Inv = Sectena(F, "7", ID)
            ' Meanwhile 9 of the 10 were sold: 3 missing, only 1 left to issue.
            Value("UPDATE SKLAD_Karty SET MJ_FIFO=1 WHERE ID=@ID", IDKarta)
            Dim Zpracovani = Find(Of Synaptic_Inventura_PrijemVydej)(Inv, "Synaptic_Inventura_PrijemVydej1")
            Klik(Find(Of Control)(Zpracovani, "btnNacteni"))
            ' The loaded row is marked as not enough stock, because 3 are to be issued from a card
            ' holding 1.
            Assert.Equal("Nedostatečné množství", Find(Of UltraGrid)(Zpracovani, "grdRozdily").Rows(0).Cells("MoznostZpracovani").Value)
            ' The user is replaced by one that differs only in the boolean argument, now set to
            ' False; with this user the closing is refused.
            Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", False, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
            Dim Okna = Dialogs(Sub() Klik(Find(Of Control)(Zpracovani, "btnZapis")), Answer(DialogResult.Yes), Answer(DialogResult.OK))
            ' Okna(1) is the second window, shown after the question was answered Yes.
            Assert.Contains("SUPERVISOR", Okna(1))
            ' isnull lets a never-set Uzavreno count as not closed.
            Assert.NotEqual(1, CInt(Value("SELECT isnull(Uzavreno,0) FROM INVENTURA WHERE ID=@ID", ID)))
            Assert.Equal(1.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", IDKarta)))
        End Using
    End Sub

    <Fact>
    Public Sub INVENTURA_DeleteRemovesTheInventoryWithItsRows()
        Using F = Open()
            Dim ID As Integer
            ' The inventory window is disposed at once, leaving only the list.
            Sectena(F, "7", ID).Dispose()
            Tool(Find(Of Synaptic_Inventury)(F, "Synaptic_Inventury1"), "mn_Refresh")
            Nacteno(F)
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            Dim Radek = Grd.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = ID)
            ' Only this row is selected and made active, so Delete acts on it alone.
            Grd.Selected.Rows.Clear()
            Radek.Selected = True
            Grd.ActiveRow = Radek
            Dialogs(Sub() Tool(Find(Of Synaptic_Inventury)(F, "Synaptic_Inventury1"), "Delete"), Answer(DialogResult.Yes))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM INVENTURA WHERE ID=@ID", ID)))
            ' Both child tables must be empty for the deleted ID.
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM INVENTURA_Sklad WHERE ID_Inventura=@ID", ID)) + CInt(Value("SELECT count(*) FROM INVENTURA_Zapis WHERE ID_Inventura=@ID", ID)))
        End Using
    End Sub
    <Fact>
    Public Sub INVENTURA_CtrlRReloadsTheList()
        Using F = Open()
            ' INVENTURA.ID is assigned here as max + 1, and the same batch returns it.
            Dim ID = CInt(Value("INSERT INTO INVENTURA (ID, ID_Sklad, Datum, Nazev) SELECT isnull(max(ID),0) + 1, 1, GETDATE(), N'Ctrl+R' FROM INVENTURA; SELECT max(ID) FROM INVENTURA"))
            ' Raises the list form's KeyDown with Ctrl+R, as the keyboard would.
            GetType(Form).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(F, {New KeyEventArgs(Keys.Control Or Keys.R)})
            Nacteno(F)
            Assert.Contains(ID, Find(Of UltraGrid)(F, "Grd").Rows.Cast(Of UltraGridRow).Select(Function(r) CInt(r.Cells("ID").Value)))
        End Using
    End Sub
    <Fact>
    Public Sub INVENTURA_ByGroupsTakesTheGroupsStockAtItsAveragePrice()
        ' A second product of the group: 30 more at 5, so the group holds 40 at (250 + 150) / 40 = 10.
        Dim IDProdukt2 = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, ID_Dodavatel) VALUES (2, @ID, N'" & Kod & "-E', -1) SELECT SCOPE_IDENTITY()", IDSkupina))
        Dim IDKarta2 = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, 30, 5) SELECT SCOPE_IDENTITY()", IDProdukt2))
        Try
            Using F = Open()
                Dim Inv = Nova(F, PoSkupinach())
                Dim ID = CInt(Value("SELECT max(ID) FROM INVENTURA"))
                ' Expected: a quantity of 40, a price of 10, and -1 in ID_SkladKarta for the group
                ' line.
                Assert.Equal("40|10|-1", CStr(Value("SELECT CAST(Mnozstvi AS varchar) + '|' + CAST(Cena_MJ_Skladova AS varchar) + '|' + CAST(ID_SkladKarta AS varchar) FROM INVENTURA_Sklad WHERE ID_Inventura=@ID AND ID_Produkt=" & IDSkupina, ID)))
                ' 38 counted by the group's number; 2 missing.
                Dialogs(Sub() Tool(Find(Of Synaptic_Inventura_Zapis)(Inv, "Synaptic_Inventura_Zapis1"), "Nový"), ZapisSkupiny("38"))
                Dim Rozdily = Find(Of Synaptic_Inventura_Rozdily)(Inv, "Synaptic_Inventura_Rozdily1")
                Tool(Rozdily, "Aktualizovat")
                Assert.Equal(-2.0, CDbl(Find(Of UltraGrid)(Rozdily, "Grd").Rows.Cast(Of UltraGridRow).Single().Cells("Rozdil").Value))
            End Using
        Finally
            ' The second product row goes with the group in Dispose.
            Value("DELETE FROM SKLAD_Karty WHERE ID=@ID", IDKarta2)
        End Try
    End Sub
    <Fact>
    Public Sub INVENTURA_ProtocolIsQueuedOnThePrintServer()
        ' A report row that the print dialog is set to and that the spooler row is looked up by.
        Dim IDReport = CInt(Value("INSERT INTO PRINT_Report (ID_Skupina, Nazev, SortIndex, Copies) VALUES (29, N'Inventura test', 0, 1); SELECT SCOPE_IDENTITY()"))
        Try
            Using F = Open()
                Dim Inv = Nova(F, Click("btnAccept"))
                Dim ID = CInt(Value("SELECT max(ID) FROM INVENTURA"))
                Dialogs(Sub() Klik(Find(Of Control)(Inv, "btnTiskProtokol")), Sub(Dlg)
                                                                                 Find(Of UltraComboEditor)(Dlg, "cboTiskopis").Value = IDReport
                                                                                 Find(Of Button)(Dlg, "btnTisk").PerformClick()
                                                                             End Sub)
                ' The queued job carries the inventory's ID as text in ReportQry.
                Assert.Equal(CStr(ID), Value("SELECT ReportQry FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID", IDReport))
            End Using
        Finally
            ' The spooler row is deleted before its report.
            Value("DELETE FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID; DELETE FROM PRINT_Report WHERE ID=@ID", IDReport)
        End Try
    End Sub
    <Fact>
    Public Sub INVENTURA_GroupWhoseStockCancelsOutIsTakenAtPriceZero()
        ' A second product of the group is 10 below zero, so the group holds 10 - 10 = 0.
        Dim IDProdukt2 = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, ID_Dodavatel) VALUES (2, @ID, N'" & Kod & "-E', -1) SELECT SCOPE_IDENTITY()", IDSkupina))
        Dim IDKarta2 = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, -10, 5) SELECT SCOPE_IDENTITY()", IDProdukt2))
        Try
            Using F = Open()
                Nova(F, PoSkupinach())
                Dim ID = CInt(Value("SELECT max(ID) FROM INVENTURA"))
                ' Worked: the value 10 × 25 + (-10) × 5 = 200 sits over a quantity of 0, and the
                ' group line is expected at price 0.
                Assert.Equal("0|0", CStr(Value("SELECT CAST(Mnozstvi AS varchar) + '|' + CAST(Cena_MJ_Skladova AS varchar) FROM INVENTURA_Sklad WHERE ID_Inventura=@ID AND ID_Produkt=" & IDSkupina, ID)))
            End Using
        Finally
            Value("DELETE FROM SKLAD_Karty WHERE ID=@ID", IDKarta2)
        End Try
    End Sub
    <Fact>
    Public Sub INVENTURA_EditedGroupEntryKeepsItsStockPrice()
        Using F = Open()
            Dim Inv = Nova(F, PoSkupinach())
            Dim ID = CInt(Value("SELECT max(ID) FROM INVENTURA"))
            ' 8 counted by the group's number, at 12 a piece.
            Dim Zapisy = Find(Of Synaptic_Inventura_Zapis)(Inv, "Synaptic_Inventura_Zapis1")
            Dialogs(Sub() Tool(Zapisy, "Nový"), ZapisSkupiny("8", "12"))
            ' The typed price of 12 is stored with the entry.
            Assert.Equal(12.0, CDbl(Value("SELECT Cena_MJ_Skladova FROM INVENTURA_Zapis WHERE ID_Inventura=@ID", ID)))
            ' Opened again and confirmed as it is: the price stays.
            Find(Of UltraGrid)(Zapisy, "Grd").Rows(0).Selected = True
            Dialogs(Sub() Tool(Zapisy, "Upravit"), Click("BtnOK"))
            ' The price is unchanged after the entry was opened with Upravit and confirmed with
            ' OK.
            Assert.Equal(12.0, CDbl(Value("SELECT Cena_MJ_Skladova FROM INVENTURA_Zapis WHERE ID_Inventura=@ID", ID)))
        End Using
    End Sub
    <Fact>
    Public Sub INVENTURA_LoadedDifferencesLeaveOtherInventoriesCards()
        ' A closed inventory of warehouse 2 holds a line of the product on that warehouse's card.
        Dim IDKarta2 = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (2, @ID, 0, 25) SELECT SCOPE_IDENTITY()", IDProdukt))
        ' INVENTURA.ID is assigned by hand, one above the current maximum.
        Dim Jina = CInt(Value("SELECT isnull(max(ID),0) + 1 FROM INVENTURA"))
        Value("INSERT INTO INVENTURA (ID, ID_Sklad, Uzavreno) VALUES (@ID, 2, 1)", Jina)
        Value("INSERT INTO INVENTURA_MP (ID_Inventura, ID_Skupina, ID_Produkt, ID_SkladKarta, Mnozstvi, ID_Stav) VALUES (@ID, " & IDSkupina & ", " & IDProdukt & ", " & IDKarta2 & ", -1, 1)", Jina)
        Try
            Using F = Open()
                Dim ID As Integer
                Dim Inv = Sectena(F, "7", ID)
                Klik(Find(Of Control)(Find(Of Synaptic_Inventura_PrijemVydej)(Inv, "Synaptic_Inventura_PrijemVydej1"), "btnNacteni"))
                ' Loading the new inventory's differences sets its line to the warehouse 1 card.
                Assert.Equal(IDKarta, CInt(Value("SELECT ID_SkladKarta FROM INVENTURA_MP WHERE ID_Inventura=@ID", ID)))
                ' The closed inventory's line still keeps its warehouse 2 card.
                Assert.Equal(IDKarta2, CInt(Value("SELECT ID_SkladKarta FROM INVENTURA_MP WHERE ID_Inventura=@ID", Jina)))
            End Using
        Finally
            ' Dispose clears only warehouse 1 and warehouseless inventories, so this one's rows
            ' are removed here.
            Value("DELETE FROM INVENTURA_MP WHERE ID_Inventura=@ID; DELETE FROM INVENTURA WHERE ID=@ID", Jina)
            Value("DELETE FROM SKLAD_Karty WHERE ID=@ID", IDKarta2)
        End Try
    End Sub
End Class
