' Checks price-list behaviour through the price manager, through the report of stock costs against
' list prices, and through direct calls to the price engine. The constructor seeds a supplier, a
' level-1 group row with a brand, a level-2 product under it bought at 100, a stock card of 2
' units at FIFO 120, and a level-0 selling price of 150. Dispose removes these along with any
' supplier discount or margin rows the tests leave. Tests open screens through Open, which first
' asserts right 227. They pick the supplier with Vybrat or Spravce, write tree cells with Edit,
' and press tools with Tool or Click. Dialogs answers the modal windows a tool opens, one step per
' window in order, and fails if any step got no window.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' Price lists (043 IxleZaCeny) on the SQL Server stand-in: PriceMgm (frmPriceManager) sets a
''' discount of a price level, cenpreh (frmStat_Rozdily_NC_SC) lists the stock cards whose FIFO cost is
''' above the list purchase price and proposes their counter price from the supplier's margin.
''' </summary>
<Collection("Start")>
Public Class CenyTests
    Implements IDisposable

    ''' <summary>
    ''' IDs of the seeded rows. They are set once in the constructor and used by the tests and by
    ''' Dispose.
    ''' </summary>
    Private ReadOnly Dodavatel As Integer
    Private ReadOnly Skupina As Integer
    Private ReadOnly Produkt As Integer

    Public Sub New(Fixture As StartFixture)
        ' The seeded admin (a supervisor) is logged in; 020's MainForm is the main window.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 2, 1, "Admin", "", True, "admin", 0, 0, Core.Login.Enums.LoginTypes.NamePassword, Core.Login.Enums.InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' The supplier contact. The price manager's supplier list is searched for its ID, and its
        ' discount and margin rows are keyed by it.
        Dodavatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel_Zkratka, JeDodavatel_Zbozi) VALUES (N'Ceny Test s.r.o.', N'CT', 1); SELECT SCOPE_IDENTITY()"))
        ' The level-1 row acts as the group. Its code CT-100 and brand CTBRAND are what the CSV
        ' imports match, and action items and locks are set on it.
        Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, TecDoc_BrandName) VALUES (1, N'CT-100', N'CTBRAND'); SELECT SCOPE_IDENTITY()"))
        ' The product sits under the group through ID_Parent, with the same code, purchase price
        ' 100 and the supplier. The group ID goes through @ID and the supplier ID is concatenated.
        Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, Cena_Nakupni, ID_Dodavatel) VALUES (2, @ID, N'CT-100', 100, " & Dodavatel & "); SELECT SCOPE_IDENTITY()", Skupina))
        ' 2 units at FIFO 120 in the lowest-numbered warehouse. That is 20 above the purchase
        ' price, which is what the report lists.
        Value("INSERT INTO SKLAD_Karty (ID_Produkt, ID_Sklad, MJ_FIFO, FIFO_Cena) VALUES (@ID, (SELECT min(ID) FROM PROVOZOVNY_CIS_Sklady), 2, 120)", Produkt)
        ' The level-0 selling (counter) price of 150 is the starting point for the margin checks
        ' and the customer-price tests.
        Value("INSERT INTO SKLAD_Produkty_Ceny (ID_Produkt, ID_Hladina, Cena_Prodejni) VALUES (@ID, 0, 150)", Produkt)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Cards and prices go before the products. The next delete removes both the group and
        ' anything still parented to it.
        Value("DELETE SKLAD_Karty WHERE ID_Produkt=@ID; DELETE SKLAD_Produkty_Ceny WHERE ID_Produkt=@ID", Produkt)
        Value("DELETE SKLAD_Produkty WHERE ID=@ID OR ID_Parent=@ID", Skupina)
        ' The supplier's discount and margin rows are removed together with the contact, so tests
        ' that write them need no cleanup of their own.
        Value("DELETE SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=@ID; DELETE SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=@ID; DELETE SYSTEM_Kontakty WHERE ID=@ID", Dodavatel)
    End Sub

    Private Shared Sub Edit(Cell As UltraTreeNodeCell, Text As String)
        ' Leaving edit mode commits the typed text, and the tests then find it saved; an empty
        ' string clears the cell. DoEvents lets the queued work finish before the database is
        ' read.
        Cell.EnterEditMode()
        Cell.Editor.Text = Text
        Cell.ExitEditMode()
        Application.DoEvents()
    End Sub

    Private Shared Function Hladina(Slevy As UltraTree, Nazev As String) As UltraTreeNode
        ' Only top-level nodes are searched, and Nothing comes back when no level has that name.
        ' Concatenating with "" makes a Nothing value compare as empty.
        For Each n As UltraTreeNode In Slevy.Nodes
            If n.Cells("Nazev").Value & "" = Nazev Then Return n
        Next
        Return Nothing
    End Function

    ' Opens the screen as MainForm's RunModuleInternal does for PriceMgm and cenpreh: both check right 227.
    Private Shared Function Open(Of T As Form)(Make As Func(Of T)) As T
        ' The assertion fails the test before the form is built if the logged-in user lacks right
        ' 227.
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(227))
        Dim F = Make()
        F.Show()
        ' DoEvents after Show lets the form finish loading its lists before the test looks for
        ' rows.
        Application.DoEvents()
        Return F
    End Function

    ' Picks the supplier in the price manager's list of suppliers (the only row selected).
    Private Shared Sub Vybrat(Struktura As Control, ID As Integer)
        Dim Rows = Find(Of UltraGrid)(Struktura, "Grd").Rows.Cast(Of UltraGridRow).ToList
        ' Every other row is deselected first, so after the Single below the supplier is the only
        ' selection. Single also fails if the supplier is not listed.
        For Each r In Rows.Where(Function(x) CInt(x.Cells("ID").Value) <> ID)
            r.Selected = False
        Next
        Rows.Single(Function(r) CInt(r.Cells("ID").Value) = ID).Selected = True
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub PriceMgm_DiscountOfAPriceLevelIsSavedAndEmptiedAgain()
        Using F = Open(Function() New IxleZa.Ceny.frmPriceManager)
            Dim Struktura = Find(Of IxleZa.Ceny.ctlStructure)(F, "CtlStructure1")
            ' The supplier is picked in the suppliers' list.
            Vybrat(Struktura, Dodavatel)
            Dim Slevy = Find(Of UltraTree)(Find(Of IxleZa.Ceny.ctlSlevy)(Struktura, "CtlSlevy1"), "treeStructure")
            ' The structure tree and the discounts tree are both named treeStructure. Searching
            ' all descendants and skipping the discounts tree leaves the structure tree.
            Dim Tree = Struktura.Controls.Find("treeStructure", True).OfType(Of UltraTree).First(Function(c) c IsNot Slevy)
            ' The supplier's whole structure (node -1) opens its discounts per price level.
            Tree.SelectedNode = Tree.Nodes(0)
            Application.DoEvents()
            Dim Velko = Hladina(Slevy, "Velkoobchod")
            ' 10 is the level's own discount, shown while the supplier has no row of its own for
            ' that level.
            Assert.Equal(10.0, CDbl(Velko.Cells("RabatOrig").Value))
            Edit(Velko.Cells("Rabat"), "15")
            ' The level node's key holds the level ID, and Val reads its leading number.
            Dim IDHladina = CInt(Val(Velko.Key))
            ' An edit on the whole structure is saved with ID_Skupina and ID_Skupina_Typ both -1
            ' for that level.
            Assert.Equal(15.0, CDbl(Value("SELECT Rabat_Procenta FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=" & Dodavatel & " AND ID_Skupina=-1 AND ID_Skupina_Typ=-1 AND ID_Hladina=@ID", IDHladina)))
            ' 038's price engine gives the supplier's product this discount at that level.
            Assert.Equal(15.0, Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.GetBaseDiscount(Produkt, Dodavatel, IDHladina, -1, -1).DiscountPercent)
            ' Emptying both values removes the level's row.
            Edit(Hladina(Slevy, "Velkoobchod").Cells("Rabat"), "")
            ' The count covers the whole supplier and level, so no group-specific row remains
            ' either.
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=" & Dodavatel & " AND ID_Hladina=@ID", IDHladina)))
            ' Without it the level's own discount applies again.
            Assert.Equal(10.0, Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.GetBaseDiscount(Produkt, Dodavatel, IDHladina, -1, -1).DiscountPercent)
        End Using
    End Sub

    <Fact>
    Public Sub PriceMgm_GroupMarginsFollowThePriceArea()
        ' A group under the root (ID_Parent -1) and a price area, both removed in Finally. Their
        ' margin rows go with the supplier in Dispose.
        Dim Skup = CInt(Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev) VALUES (1, -1, N'Filtry CT'); SELECT SCOPE_IDENTITY()"))
        Dim Oblast = CInt(Value("INSERT INTO GLOBAL_PriceAreas (Nazev) VALUES (N'Slovensko CT'); SELECT SCOPE_IDENTITY()"))
        Try
            ' Two margins for the same group, type 1: 25 with no area, and 40 for the new area.
            Value("INSERT INTO SYSTEM_Kontakty_Ceny_Marze (ID_Kontakt, ID_Skupina, ID_Skupina_Typ, Marze_Procenta) VALUES (" & Dodavatel & ", @ID, 1, 25)", Skup)
            Value("INSERT INTO SYSTEM_Kontakty_Ceny_Marze (ID_Kontakt, ID_Skupina, ID_Skupina_Typ, Marze_Procenta, ID_Area) VALUES (" & Dodavatel & ", @ID, 1, 40, " & Oblast & ")", Skup)
            Using F = Open(Function() New IxleZa.Ceny.frmPriceManager)
                Dim Struktura = Find(Of IxleZa.Ceny.ctlStructure)(F, "CtlStructure1")
                Vybrat(Struktura, Dodavatel)
                Dim Slevy = Find(Of UltraTree)(Find(Of IxleZa.Ceny.ctlSlevy)(Struktura, "CtlSlevy1"), "treeStructure")
                Dim Tree = Struktura.Controls.Find("treeStructure", True).OfType(Of UltraTree).First(Function(c) c IsNot Slevy)
                ' The base price list (no area) holds 25 %, the area's own list 40 %.
                Assert.Equal(25.0, CDbl(Tree.GetNodeByKey(CStr(Skup)).Cells("Marze").Value))
                ' Choosing the area in the price-list combo reloads the tree, so the same node now
                ' shows the area's 40.
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Struktura, "cboRegionlaniCenik").Value = Oblast
                Application.DoEvents()
                Assert.Equal(40.0, CDbl(Tree.GetNodeByKey(CStr(Skup)).Cells("Marze").Value))
            End Using
        Finally
            Value("DELETE SKLAD_CIS_ProduktoveSkupiny WHERE ID=@ID", Skup)
            Value("DELETE GLOBAL_PriceAreas WHERE ID=@ID", Oblast)
        End Try
    End Sub

    <Fact>
    Public Sub PriceMgm_APriceAreaAddedInItsEditorIsOfferedAsPriceList()
        Try
            Using F = Open(Function() New IxleZa.Ceny.frmPriceManager)
                Dim Struktura = Find(Of IxleZa.Ceny.ctlStructure)(F, "CtlStructure1")
                ' OnClick is protected, so it is invoked by reflection to raise the button's
                ' Click. The first window is the areas' list. Nový opens the editor modally over
                ' it, and the second step answers that editor, so Close runs only after the editor
                ' has been saved.
                Dialogs(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of Control)(Struktura, "btnPriceAreas"), {EventArgs.Empty}),
                        Sub(Dlg)
                            ' The areas' list: Nový opens the editor, then the list is closed.
                            CType(Find(Of ToolStrip)(Dlg, "Nastroje").Items("BtnNovy"), ToolStripButton).PerformClick()
                            Dlg.Close()
                        End Sub,
                        Sub(Dlg)
                            Find(Of TextBox)(Dlg, "Nazev").Text = "Rakousko CT"
                            Find(Of Button)(Dlg, "BtnOK").PerformClick()
                        End Sub)
                ' After the dialogs close, the combo offers the new area but its selection stays
                ' on -1.
                Dim Ceniky = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Struktura, "cboRegionlaniCenik")
                Assert.Contains("Rakousko CT", Ceniky.Items.Cast(Of Infragistics.Win.ValueListItem).Select(Function(i) i.DisplayText))
                ' The list price stays the one chosen before (the base price list).
                Assert.Equal(-1, CInt(Ceniky.SelectedItem.DataValue))
            End Using
        Finally
            ' The area is deleted by name because its ID is never read.
            Value("DELETE GLOBAL_PriceAreas WHERE Nazev=N'Rakousko CT'")
        End Try
    End Sub

    ''' <summary>A level saved in the price levels' editor gives its customer its discount: 150 less 10 %.</summary>
    <Fact>
    Public Sub PriceMgm_ACustomersPriceTakesTheDiscountOfALevelSavedInItsEditor()
        Dim Zakaznik = 0
        Try
            Using F = Open(Function() New IxleZa.Ceny.frmPriceManager)
                ' Same pattern as the areas. The levels' list opens the editor through Nový, the
                ' editor's step sets the name and a 10 % discount and confirms, and only then is
                ' the list closed.
                Dialogs(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of Control)(F, "btnPriceLevels"), {EventArgs.Empty}),
                        Sub(Dlg)
                            CType(Find(Of ToolStrip)(Dlg, "Nastroje").Items("BtnNovy"), ToolStripButton).PerformClick()
                            Dlg.Close()
                        End Sub,
                        Sub(Dlg)
                            Find(Of TextBox)(Dlg, "Nazev").Text = "VIP CT"
                            Find(Of TextBox)(Dlg, "Rabat_Procenta").Text = "10"
                            Find(Of Button)(Dlg, "BtnOK").PerformClick()
                        End Sub)
            End Using
            ' INSERT … SELECT takes the new level's ID by its name, so the customer belongs to the
            ' level just saved.
            Zakaznik = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, CenovaSkupina) SELECT N'VIP zákazník CT', ID FROM GLOBAL_CenoveHladiny WHERE Nazev=N'VIP CT'; SELECT SCOPE_IDENTITY()"))
            ' 150 × (1 − 0.10) = 135, compared to two decimals.
            Assert.Equal(135.0, Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(Zakaznik, -1, Produkt, False).CenaProdejni, 2)
        Finally
            Value("DELETE SYSTEM_Kontakty WHERE ID=@ID; DELETE GLOBAL_CenoveHladiny WHERE Nazev=N'VIP CT'", Zakaznik)
        End Try
    End Sub

    ''' <summary>An action price to be used always (120) stays the customer's price beside a lower individual price (100).</summary>
    <Fact>
    Public Sub ACustomersPriceIsTheActionPriceToBeUsedAlways()
        Dim Zakaznik = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy) VALUES (N'Akční zákazník CT'); SELECT SCOPE_IDENTITY()"))
        ' The action runs from yesterday to tomorrow, so it is current whenever the test runs. It
        ' has ActionPriceOnly=1 and Potvrdit_Odberatele=0.
        Dim Akce = CInt(Value("INSERT INTO SKLAD_Produkty_Akce (Nazev, Datum_Od, Datum_Do, Potvrdit_Odberatele, ActionPriceOnly) VALUES (N'Akce CT', dateadd(day, -1, getdate()), dateadd(day, 1, getdate()), 0, 1); SELECT SCOPE_IDENTITY()"))
        Try
            ' The item is on the group row and the individual price is on the product. The
            ' expected 120 is the action price, not the lower 100.
            Value("INSERT INTO SKLAD_Produkty_Akce_Polozky (ID_Akce, ID_Produkt, Cena) VALUES (@ID, " & Skupina & ", 120)", Akce)
            Value("INSERT INTO SYSTEM_Kontakty_Indivceny (ID_Kontakt, ID_Podprodukt, Cena) VALUES (@ID, " & Produkt & ", 100)", Zakaznik)
            Assert.Equal(120.0, Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(Zakaznik, -1, Produkt, False).CenaProdejni, 2)
        Finally
            Value("DELETE SKLAD_Produkty_Akce_Polozky WHERE ID_Akce=@ID; DELETE SKLAD_Produkty_Akce WHERE ID=@ID", Akce)
            Value("DELETE SYSTEM_Kontakty_Indivceny WHERE ID_Kontakt=@ID; DELETE SYSTEM_Kontakty WHERE ID=@ID", Zakaznik)
        End Try
    End Sub

    <Fact>
    Public Sub PriceMgm_ReferencePriceRuleIsSavedWithItsSuppliersInOrder()
        Try
            Using F = Open(Function() New IxleZa.Ceny.frmPriceManager)
                Dim Struktura = Find(Of IxleZa.Ceny.ctlStructure)(F, "CtlStructure1")
                Dim Seznam As New List(Of String)
                ' The rules' list opens the editor of a new rule and, once it is saved, lists it.
                Dialogs(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of Control)(Struktura, "btnRCRules"), {EventArgs.Empty}),
                        Sub(Dlg)
                            ' Nové is found by its caption among the list's toolstrip items and
                            ' opens the rule editor modally, which the second step fills. Once
                            ' that returns, the list's items are read, so Seznam shows whether the
                            ' saved rule was listed.
                            Click(Dlg, "Nové")
                            Seznam.AddRange(Find(Of Infragistics.Win.UltraWinListView.UltraListView)(Dlg, "lstDodavatele").Items.Cast(Of Infragistics.Win.UltraWinListView.UltraListViewItem).Select(Function(i) CStr(i.Value)))
                            Dlg.Close()
                        End Sub,
                        Sub(Dlg)
                            Find(Of Ixleza.Controls.ITextEditor)(Dlg, "txtNazev").Text = "Pravidlo CT"
                            Dim Lst = Find(Of Infragistics.Win.UltraWinListView.UltraListView)(Dlg, "lstDodavatele")
                            ' The supplier's item is found by its key, the supplier ID as text,
                            ' and checked. Single fails if it is missing.
                            Lst.Items.Cast(Of Infragistics.Win.UltraWinListView.UltraListViewItem).Single(Function(i) i.Key = CStr(Dodavatel)).CheckState = CheckState.Checked
                            Find(Of Button)(Dlg, "BtnOK").PerformClick()
                        End Sub)
                Assert.Contains("Pravidlo CT", Seznam)
            End Using
            Dim Obsah = CStr(Value("SELECT RuleContent FROM SKLAD_Produkty_Cena_RCRules WHERE RuleName=N'Pravidlo CT'"))
            ' The saved RuleContent is parsed back into a rule. Its single entry must carry the
            ' supplier's ID at position 1.
            Dim Pravidlo As New Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule("Pravidlo CT", Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.Modes.NDP, 0, Obsah)
            Assert.Equal({Dodavatel}, Pravidlo.Rules.Select(Function(r) r.RuleID).ToArray)
            Assert.Equal(1, Pravidlo.Rules(0).RuleIndex)
        Finally
            Value("DELETE SKLAD_Produkty_Cena_RCRules WHERE RuleName=N'Pravidlo CT'")
        End Try
    End Sub

    Private Shared Sub Click(F As Control, Caption As String)
        ' Collects every toolstrip item of the form, including items nested in drop-downs, so a
        ' caption can be clicked wherever it sits.
        Dim Items As New List(Of ToolStripItem)
        ' Walk calls itself for each drop-down's items. The variable is already assigned when the
        ' lambda first runs.
        Dim Walk As Action(Of ToolStripItemCollection) = Sub(col)
                                                              For Each i As ToolStripItem In col
                                                                  Items.Add(i)
                                                                  If TypeOf i Is ToolStripDropDownItem Then Walk(CType(i, ToolStripDropDownItem).DropDownItems)
                                                              Next
                                                          End Sub
        ' The control tree is walked depth-first with an explicit stack, and each ToolStrip found
        ' hands its items to Walk.
        Dim Stack As New Stack(Of Control)({F})
        While Stack.Count > 0
            Dim c = Stack.Pop
            If TypeOf c Is ToolStrip Then Walk(CType(c, ToolStrip).Items)
            For Each ch As Control In c.Controls
                Stack.Push(ch)
            Next
        End While
        ' First throws when no item has exactly this caption. PerformClick raises the item's
        ' Click, and DoEvents lets its work settle.
        Items.First(Function(i) i.Text = Caption).PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Cenpreh_ListsCardsDearerThanTheListPriceWithTheirMargins()
        Using F = Open(Function() New IxleZa.Ceny.frmStat_Rozdily_NC_SC)
            Click(F, "Aktualizovat")
            Dim Grd = Find(Of UltraGrid)(F, "IxleZaGrid1")
            ' The report lists the product because its FIFO 120 is above its purchase price of
            ' 100.
            Dim Row = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("IDProdukt").Value) = Produkt)
            ' 120 − 100 = 20. The list margin is (150 − 100) / 100 = 50 %, and the stock margin is
            ' (150 − 120) / 120 = 25 %.
            Assert.Equal(20.0, CDbl(Row.Cells("Rozdil").Value), 2)
            Assert.Equal(50.0, CDbl(Row.Cells("MarzeCenik").Value), 2)
            Assert.Equal(25.0, CDbl(Row.Cells("MarzeSklad").Value), 2)
        End Using
    End Sub

    Private Shared Sub Dialogs(Action As Action, ParamArray Steps() As Action(Of Form))
        Dim Done As New List(Of Form)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' Once every step has its window, later ticks do nothing.
                                      If Done.Count >= Steps.Length Then Return
                                      ' A window opened from inside a step is picked up on a later
                                      ' tick, because the timer keeps ticking in that window's
                                      ' message loop.
                                      Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Done.Contains(f))
                                      If Dlg Is Nothing Then Return
                                      Done.Add(Dlg)
                                      Dim S = Steps(Done.Count - 1)
                                      ' The step is queued to the dialog and runs after this
                                      ' handler returns.
                                      Dlg.BeginInvoke(New MethodInvoker(Sub() S(Dlg)))
                                  End Sub
            Tick.Start()
            Action()
            ' Lets queued steps and pending messages run before the timer stops.
            Application.DoEvents()
            Tick.Stop()
        End Using
        ' Fails the test if any step never got a window, for example when an expected dialog did
        ' not open.
        Assert.Equal(Steps.Length, Done.Count)
    End Sub

    <Fact>
    Public Sub Cenpreh_RecalculationProposesTheCounterPriceFromTheSuppliersMargin()
        ' A whole-structure margin of 30 % for the supplier, with no area.
        Value("INSERT INTO SYSTEM_Kontakty_Ceny_Marze (ID_Kontakt, ID_Skupina, ID_Skupina_Typ, Marze_Procenta) VALUES (@ID, -1, -1, 30)", Dodavatel)
        Using F = Open(Function() New IxleZa.Ceny.frmStat_Rozdily_NC_SC)
            Click(F, "Aktualizovat")
            Dim Grd = Find(Of UltraGrid)(F, "IxleZaGrid1")
            ' The recalculation works on the selected row.
            Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("IDProdukt").Value) = Produkt).Selected = True
            Application.DoEvents()
            ' The generator asks what to do (counter prices), then whether to reload the list.
            Dialogs(Sub() Click(F, "Přepočítat ceny"),
                    Sub(Dlg)
                        ' The first window chooses counter prices and the second asks whether to
                        ' reload. Setting DialogResult on a modal form closes it.
                        Find(Of CheckBox)(Dlg, "chkNavrhnoutMOC").Checked = True
                        Find(Of Button)(Dlg, "BtnOK").PerformClick()
                    End Sub,
                    Sub(Dlg) Dlg.DialogResult = DialogResult.Yes)
            Dim Row = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("IDProdukt").Value) = Produkt)
            ' 100 + 30 % = 130, and after the reload the list margin reads 30.
            Assert.Equal(130.0, CDbl(Row.Cells("CenaPult").Value))
            Assert.Equal(30.0, CDbl(Row.Cells("MarzeCenik").Value), 2)
        End Using
    End Sub

    <Fact>
    Public Sub CounterPriceTakesTheMarginOfTheLowestLevelThatHasOne()
        Dim Podskupina = CInt(Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, Nazev) VALUES (2, N'Olejove CT'); SELECT SCOPE_IDENTITY()"))
        Try
            ' The group row gets the new subgroup. Margins of 30 for the whole structure and 20
            ' for the subgroup (type 2) then compete.
            Value("UPDATE SKLAD_Produkty SET ID_Podskupina=" & Podskupina & " WHERE ID=@ID", Skupina)
            Value("INSERT INTO SYSTEM_Kontakty_Ceny_Marze (ID_Kontakt, ID_Skupina, ID_Skupina_Typ, Marze_Procenta) VALUES (@ID, -1, -1, 30)", Dodavatel)
            Value("INSERT INTO SYSTEM_Kontakty_Ceny_Marze (ID_Kontakt, ID_Skupina, ID_Skupina_Typ, Marze_Procenta) VALUES (" & Dodavatel & ", @ID, 2, 20)", Podskupina)
            ' The result is 120 = 100 × 1.20: the subgroup's 20 is used rather than the
            ' structure's 30, which would give 130.
            Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(Produkt, 1, -1)
            Assert.Equal(120.0, CDbl(Value("SELECT Cena_Prodejni FROM SKLAD_Produkty_Ceny WHERE ID_Hladina=0 AND ID_Produkt=@ID", Produkt)))
            ' Another area's price list has no margin: its counter price is not made.
            Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(Produkt, 1, 999)
            ' The product still has one level-0 row, so the area without a margin wrote nothing,
            ' not even a second row.
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM SKLAD_Produkty_Ceny WHERE ID_Hladina=0 AND ID_Produkt=@ID", Produkt)))
        Finally
            Value("DELETE SKLAD_CIS_ProduktoveSkupiny WHERE ID=@ID", Podskupina)
        End Try
    End Sub

    ' The price manager's toolbar (ctlStructure.Toolbars.vb), as its tool click raises it.
    Private Shared Sub Tool(Struktura As IxleZa.Ceny.ctlStructure, Key As String)
        ' tbMainTools is not public, so it is read by reflection. OnToolClick then raises
        ' ToolClick as a click on that tool would.
        Dim Bar = CType(GetType(IxleZa.Ceny.ctlStructure).GetProperty("tbMainTools", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Struktura), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    ' The price manager with the test supplier picked and its whole structure (node 0) selected.
    Private Shared Function Spravce(F As Form, IDDodavatel As Integer) As IxleZa.Ceny.ctlStructure
        Dim Struktura = Find(Of IxleZa.Ceny.ctlStructure)(F, "CtlStructure1")
        Vybrat(Struktura, IDDodavatel)
        Dim Slevy = Find(Of UltraTree)(Find(Of IxleZa.Ceny.ctlSlevy)(Struktura, "CtlSlevy1"), "treeStructure")
        Dim Tree = Struktura.Controls.Find("treeStructure", True).OfType(Of UltraTree).First(Function(c) c IsNot Slevy)
        ' Node 0 is the supplier's whole structure. Selecting it loads the discounts and margins
        ' shown for that node.
        Tree.SelectedNode = Tree.Nodes(0)
        Application.DoEvents()
        Return Struktura
    End Function

    Private Shared Function Strom(Struktura As IxleZa.Ceny.ctlStructure) As UltraTree
        Dim Slevy = Find(Of UltraTree)(Find(Of IxleZa.Ceny.ctlSlevy)(Struktura, "CtlSlevy1"), "treeStructure")
        Return Struktura.Controls.Find("treeStructure", True).OfType(Of UltraTree).First(Function(c) c IsNot Slevy)
    End Function

    Private Function Marze() As Object
        ' AND binds tighter than OR, so this matches the whole-structure margin row whose area is
        ' NULL or -1. Assert.Null after a clear relies on no such row remaining.
        Return Value("SELECT Marze_Procenta FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=@ID AND ID_Skupina=-1 AND ID_Skupina_Typ=-1 AND ID_Area IS NULL OR ID_Kontakt=@ID AND ID_Skupina=-1 AND ID_Skupina_Typ=-1 AND ID_Area=-1", Dodavatel)
    End Function

    <Fact>
    Public Sub PriceMgm_MarginOfTheSuppliersStructureIsSaved()
        Using F = Open(Function() New IxleZa.Ceny.frmPriceManager)
            Dim Struktura = Spravce(F, Dodavatel)
            ' Editing node 0's margin saves it. The counts show that the first save inserts one
            ' row and the second edit updates that same row.
            Edit(Strom(Struktura).Nodes(0).Cells("Marze"), "35")
            Assert.Equal(35.0, CDbl(Marze()))
            ' A new margin is saved into the base price list, once.
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=@ID", Dodavatel)))
            Edit(Strom(Struktura).Nodes(0).Cells("Marze"), "28")
            Assert.Equal(28.0, CDbl(Marze()))
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=@ID", Dodavatel)))
        End Using
    End Sub

    <Fact>
    Public Sub PriceMgm_PriceGeneratorProposesCounterPricesOfTheSuppliersProducts()
        ' A second supplier product under the same group, bought at 40.
        Dim Druhy = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, Cena_Nakupni, ID_Dodavatel) VALUES (2, @ID, N'CT-101', 40, " & Dodavatel & "); SELECT SCOPE_IDENTITY()", Skupina))
        Try
            Value("INSERT INTO SYSTEM_Kontakty_Ceny_Marze (ID_Kontakt, ID_Skupina, ID_Skupina_Typ, Marze_Procenta) VALUES (@ID, -1, -1, 60)", Dodavatel)
            Using F = Open(Function() New IxleZa.Ceny.frmPriceManager)
                Dim Struktura = Spravce(F, Dodavatel)
                Dim Generator As Form = Nothing
                Dialogs(Sub() Tool(Struktura, "Prepocet"),
                        Sub(Dlg)
                            Generator = Dlg
                            ' Only counter prices are proposed, for the selected price list,
                            ' without updating the list itself.
                            Find(Of CheckBox)(Dlg, "chkAktualizovatCenik").Checked = False
                            Find(Of CheckBox)(Dlg, "chkNavrhnoutMOC").Checked = True
                            Find(Of CheckBox)(Dlg, "chkJenVybranyRegionalniCenik").Checked = True
                            Find(Of Button)(Dlg, "BtnOK").PerformClick()
                        End Sub,
                        Sub(Dlg)
                            ' "Výpočet je dokončen."
                            Dlg.DialogResult = DialogResult.OK
                            ' The generator is still open after its run, so its Close is queued to
                            ' run once the message box has returned.
                            Generator.BeginInvoke(New MethodInvoker(Sub() Generator.Close()))
                        End Sub)
            End Using
            ' 100 × 1.60 = 160 and 40 × 1.60 = 64.
            Assert.Equal(160.0, CDbl(Value("SELECT Cena_Prodejni FROM SKLAD_Produkty_Ceny WHERE ID_Hladina=0 AND ID_Produkt=@ID", Produkt)))
            Assert.Equal(64.0, CDbl(Value("SELECT Cena_Prodejni FROM SKLAD_Produkty_Ceny WHERE ID_Hladina=0 AND ID_Produkt=@ID", Druhy)))
        Finally
            Value("DELETE SKLAD_Produkty_Ceny WHERE ID_Produkt=@ID; DELETE SKLAD_Produkty WHERE ID=@ID", Druhy)
        End Try
    End Sub

    <Fact>
    Public Sub PriceMgm_CounterPricesImportedFromAFileByGroupNumber()
        ' The import lists the suppliers (JeDodavatel) with this one picked.
        Value("UPDATE SYSTEM_Kontakty SET JeDodavatel=1 WHERE ID=@ID", Dodavatel)
        ' A second group, CT-200, with no brand and a supplier product under it. The CSV's row for
        ' it has a non-numeric price.
        Dim Skupina2 = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'CT-200'); SELECT SCOPE_IDENTITY()"))
        Dim Druhy = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, ID_Dodavatel) VALUES (2, @ID, N'CT-200', " & Dodavatel & "); SELECT SCOPE_IDENTITY()", Skupina2))
        ' The process ID in the file name keeps the files of different processes apart.
        Dim Soubor = System.IO.Path.Combine(System.IO.Path.GetTempPath, "ceny043-" & Diagnostics.Process.GetCurrentProcess.Id & ".csv")
        ' A text file (the dialog offers Excel, which needs OLE DB). The second line's price is no number:
        ' no price is written for its group.
        System.IO.File.WriteAllText(Soubor, "Skupina;Znacka;MOC" & vbCrLf & "CT-100;CTBRAND;199" & vbCrLf & "CT-200;CTBRAND;neni" & vbCrLf, Text.Encoding.UTF8)
        Try
            Using F = Open(Function() New IxleZa.Ceny.frmPriceManager)
                Dim Struktura = Spravce(F, Dodavatel)
                Dialogs(Sub() Tool(Struktura, "ImportPultCeny"),
                        Sub(Dlg)
                            ' The data source reads the CSV directly. Each combo below maps a
                            ' field to the column whose header equals its display text.
                            Find(Of Core.ctlDataSource)(Dlg, "CtlDataSource1").SelectDataFile(Soubor, "", Core.ctlDataSource.ImportType.CSV)
                            For Each m In {"cboObjednaciKod:Skupina", "cboVyrobce:Znacka", "cboMoc:MOC"}
                                Dim Combo = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, m.Split(":"c)(0))
                                ' FindIndex gives -1 when no header matches.
                                Combo.SelectedIndex = Combo.Items.Cast(Of Infragistics.Win.ValueListItem).ToList.FindIndex(Function(i) i.DisplayText = m.Split(":"c)(1))
                            Next
                            Find(Of CheckBox)(Dlg, "chkExportDiff").Checked = False
                            ' BtnStart runs the import, and this step then closes the dialog.
                            Find(Of Button)(Dlg, "BtnStart").PerformClick()
                            Dlg.Close()
                        End Sub)
            End Using
            ' 199 is written at level 0 for the product under CT-100 with brand CTBRAND.
            Assert.Equal(199.0, CDbl(Value("SELECT Cena_Prodejni FROM SKLAD_Produkty_Ceny WHERE ID_Hladina=0 AND ID_Produkt=@ID", Produkt)))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=@ID", Druhy)))
        Finally
            System.IO.File.Delete(Soubor)
            ' Removes the prices of every supplier product and every supplier product except the
            ' seeded one, so Dispose still finds its own rows.
            Value("DELETE SKLAD_Produkty_Ceny WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE ID_Dodavatel=@ID); DELETE SKLAD_Produkty WHERE ID_Dodavatel=@ID AND ID<>" & Produkt, Dodavatel)
            Value("DELETE SKLAD_Produkty WHERE ID=@ID", Skupina2)
        End Try
    End Sub

    ''' <summary>A supplier's level prices imported with the lock lock the group (whose lock the generators read), not the supplier's product.</summary>
    <Fact>
    Public Sub PriceMgm_LevelPricesImportedForASupplierLockTheirGroup()
        Dim Soubor = System.IO.Path.Combine(System.IO.Path.GetTempPath, "ceny043pc-" & Diagnostics.Process.GetCurrentProcess.Id & ".csv")
        ' One data line: group CT-100, brand CTBRAND, discount 12.
        System.IO.File.WriteAllText(Soubor, "Skupina;Znacka;Rabat" & vbCrLf & "CT-100;CTBRAND;12" & vbCrLf, Text.Encoding.UTF8)
        Try
            Using F = Open(Function() New IxleZa.Ceny.frmPriceManager)
                Dim Struktura = Spravce(F, Dodavatel)
                Dialogs(Sub() Tool(Struktura, "ImportPC"),
                        Sub(Dlg)
                            Find(Of Core.ctlDataSource)(Dlg, "CtlDataSource1").SelectDataFile(Soubor, "", Core.ctlDataSource.ImportType.CSV)
                            ' Index 1 picks a manufacturer. The grid's first row maps its column
                            ' to Rabat, and chkZamknout requests the lock.
                            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "cbo_Vyrobce").SelectedIndex = 1
                            Find(Of UltraGrid)(Dlg, "Grd").Rows(0).Cells("Editor").Value = "Rabat"
                            Find(Of CheckBox)(Dlg, "chkZamknout").Checked = True
                            Find(Of Button)(Dlg, "BtnControl").PerformClick()
                        End Sub,
                        Sub(Dlg) Dlg.DialogResult = DialogResult.OK)
            End Using
            ' isnull reads a missing lock as 0. The group must have 1 and the product must keep 0.
            Assert.Equal(1, CInt(Value("SELECT isnull(ZamekMOC,0) FROM SKLAD_Produkty WHERE ID=@ID", Skupina)))
            Assert.Equal(0, CInt(Value("SELECT isnull(ZamekMOC,0) FROM SKLAD_Produkty WHERE ID=@ID", Produkt)))
        Finally
            System.IO.File.Delete(Soubor)
        End Try
    End Sub

    <Fact>
    Public Sub PriceMgm_MarginsClearedAfterABackupComeBackFromIt()
        Value("INSERT INTO SYSTEM_Kontakty_Ceny_Marze (ID_Kontakt, ID_Skupina, ID_Skupina_Typ, Marze_Procenta) VALUES (@ID, -1, -1, 22)", Dodavatel)
        ' Backups above this ID belong to this test and are removed in Finally.
        Dim Pred = CInt(Value("SELECT isnull(max(ID),0) FROM SYSTEM_Kontakty_Backup"))
        Try
            Using F = Open(Function() New IxleZa.Ceny.frmPriceManager)
                Dim Struktura = Spravce(F, Dodavatel)
                ' Clear asks to confirm, then whether to back up first: Yes.
                Dialogs(Sub() Tool(Struktura, "Clear"), Sub(Dlg) Dlg.DialogResult = DialogResult.OK, Sub(Dlg) Dlg.DialogResult = DialogResult.Yes)
                ' Clearing removed the supplier's whole-structure margin row.
                Assert.Null(Marze())
                ' The automatic backup made before clearing is found by its description among the
                ' new backups.
                Dim Zaloha = CInt(Value("SELECT ID FROM SYSTEM_Kontakty_Backup WHERE ID>@ID AND Description=N'(Automated backup)'", Pred))
                ' The backups' list restores it (after its question).
                Tool(Struktura, "RestoreBackup")
                Using Seznam = Application.OpenForms.OfType(Of IxleZa.Ceny.frmBackupList).Single
                    Dim Grd = Find(Of UltraGrid)(Seznam, "IxleZaGrid1")
                    ' The list loads in the background.
                    Dim Do_ = Now.AddSeconds(10)
                    ' Polls for up to 10 seconds, pumping messages so the background load can fill
                    ' the grid.
                    Do While Now < Do_ AndAlso Not Grd.Rows.Cast(Of UltraGridRow).Any(Function(r) CInt(r.Cells("ID").Value) = Zaloha)
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    Loop
                    For Each r In Grd.Rows.Cast(Of UltraGridRow)
                        ' Only the backup made here is selected.
                        r.Selected = CInt(r.Cells("ID").Value) = Zaloha
                    Next
                    Application.DoEvents()
                    ' The button answers a mouse click.
                    Dialogs(Sub() GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of Control)(Seznam, "btnRestore"), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)}), Sub(Dlg) Dlg.DialogResult = DialogResult.Yes)
                End Using
                ' Restoring brings back the 22 % margin and marks the backup as restored by user
                ' 1.
                Assert.Equal(22.0, CDbl(Marze()))
                Assert.Equal(1, CInt(Value("SELECT count(*) FROM SYSTEM_Kontakty_Backup WHERE ID=@ID AND DateRestored IS NOT NULL AND IDUserRestored=1", Zaloha)))
            End Using
        Finally
            ' The child backup tables are emptied before the backup headers.
            Value("DELETE SYSTEM_Kontakty_BACKUP_Ceny_Marze WHERE IDBackup>@ID; DELETE SYSTEM_Kontakty_BACKUP_Ceny WHERE IDBackup>@ID; DELETE SYSTEM_Kontakty_Backup WHERE ID>@ID", Pred)
        End Try
    End Sub

End Class
