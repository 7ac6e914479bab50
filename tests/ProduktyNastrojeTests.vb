' Each test hosts one Produkty tool form or control directly, seeds its rows through Value with
' codes or names that start with T022N, drives the controls it finds by name, and then checks the
' database or the form's result properties. The constructor sets an admin user, the main window,
' the session and the connection, and starts a timer. The timer answers any message box while the
' tests run, and the Shown list records each box's caption so a test can assert that none
' appeared. Dispose stops the timer and then deletes every T022N row, deleting link tables before
' the cards they point to.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 022 Produkty's tools that no screen of the first commit opens, hosted as their callers would
''' host them: merging two group cards (frmMerge) and the duplicate cards (frmMergeGroup), the
''' product and group filters, the common name of products (dr_Nazev), the linked-products list,
''' the price-label template choice (TiskCenovky), the e-shop folders of groups and a product's
''' price levels (Synaptic_Podpora_Ceny).
''' </summary>
<Collection("Start")>
Public Class ProduktyNastrojeTests
    Implements IDisposable

    ''' <summary>
    ''' Being a Windows Forms timer, it ticks only while the message loop runs, which means during
    ''' Show, modal dialogs and DoEvents, so it can reach boxes opened inside a button click.
    ''' </summary>
    Private ReadOnly Watch As New Timer With {.Interval = 100}
    ''' <summary>
    ''' Holds the caption of each box the timer handled, in order; xUnit builds a new instance for
    ''' every test, so each test starts with an empty list.
    ''' </summary>
    Private ReadOnly Shown As New List(Of String)

    Public Sub New(Fixture As StartFixture)
        ' Every test runs as this admin user; the session info is assigned before
        ' InitCurrnetConnection is called.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        ' A question is answered Yes, a message noted and closed.
        AddHandler Watch.Tick, Sub()
                                   ' Matches boxes by type name rather than type, and ToList takes
                                   ' a snapshot because clicking or closing a box changes
                                   ' OpenForms during the loop.
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.Contains("MessageBox") AndAlso x.Visible).ToList
                                       Shown.Add(f.Text)
                                       ' A Yes button is found by its DialogResult or by its
                                       ' caption with the & accelerator removed, in English or
                                       ' Czech; a box without one, such as a plain message, is
                                       ' closed instead.
                                       Dim Yes = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse {"Yes", "Ano"}.Contains(b.Text.Replace("&", "")))
                                       If Yes IsNot Nothing Then Yes.PerformClick() Else f.Close()
                                   Next
                               End Sub
        Watch.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is disposed first so it cannot act on boxes while cleanup runs.
        Watch.Dispose()
        ' Linked-product rows are removed before the cards they reference, and the e-shop
        ' connections are removed before their folders and cards.
        Value("DELETE FROM SKLAD_Produkty_VazaneProdukty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022N%')")
        Value("DELETE FROM SKLAD_Produkty_EshopStructure_Connection WHERE ID_Skupina IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022N%')")
        Value("DELETE FROM SKLAD_Produkty_EshopStructure WHERE Nazev LIKE 'T022N%'")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022N%'")
        Value("DELETE FROM SKLAD_CIS_Nazvy WHERE Nazev LIKE 'T022N%'")
        Value("DELETE FROM PRINT_Report WHERE Nazev LIKE 'T022N%'")
    End Sub

    ''' <summary>
    ''' Inserts a card and returns its new ID from SCOPE_IDENTITY; a card with a parent gets level
    ''' 2, otherwise level 1, so Karta("T022N2-P", 5) stores ID_Level 2 and ID_Parent 5, and
    ''' arguments are pasted into the SQL text between quotes.
    ''' </summary>
    Private Shared Function Karta(Kod As String, Optional Parent As Integer = 0, Optional Znacka As String = "", Optional Vytvoreno As String = "2026-01-01") As Integer
        Return CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Parent, TecDoc_BrandName, Datum_Vytvoreni) VALUES ('" & Kod & "', " & If(Parent > 0, 2, 1) & ", " & Parent & ", '" & Znacka & "', '" & Vytvoreno & "'); SELECT SCOPE_IDENTITY()"))
    End Function

    Private Shared Sub Nastroj(F As Control, Key As String)
        ' Reads the toolbar manager by the property name UltraToolbarsManager1, public or not,
        ' then invokes its non-public OnToolClick with the tool keyed Key, so the form's tool
        ' handler runs as if the button were clicked.
        Dim Lista = DirectCast(F.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(F), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Lista, {Lista.Tools(Key)})
    End Sub

    Private Shared Sub Zapnout(F As Form, Jmeno As String, Hodnota As Boolean)
        ' Sets Checked by late binding, so the helper works for any control found by name that has
        ' a Checked property, check box or option alike.
        CallByName(Find(Of Control)(F, Jmeno), "Checked", CallType.Let, Hodnota)
    End Sub

    <Fact>
    Public Sub Merge_RemovedGroupsProductsMoveToTheKeptGroup()
        Dim Ponechat = Karta("T022N1")
        Dim Sloucit = Karta("T022N2")
        Dim Produkt = Karta("T022N2-P", Sloucit)
        Using F As New IxleZa.Produkty.frmMerge(Sloucit)
            F.Show()
            ' A group is not merged into itself.
            Find(Of Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt)(F, "Polozka_Produkt1").IDSkupina = Sloucit
            ' The first click picks the same group that is being merged, and the assert below
            ' shows the product still sits under it.
            Find(Of Button)(F, "BtnPrint").PerformClick()
            Assert.Equal(Sloucit, CInt(Value("SELECT ID_Parent FROM SKLAD_Produkty WHERE ID=@ID", Produkt)))
            Find(Of Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt)(F, "Polozka_Produkt1").IDSkupina = Ponechat
            ' The second click targets the kept group, and the form then closes with OK.
            Find(Of Button)(F, "BtnPrint").PerformClick()
            Assert.Equal(DialogResult.OK, F.DialogResult)
        End Using
        ' The move is checked after disposal: the product now has the kept group as parent, and
        ' the merged group has Archivace 1.
        Assert.Equal(Ponechat, CInt(Value("SELECT ID_Parent FROM SKLAD_Produkty WHERE ID=@ID", Produkt)))
        Assert.Equal(1, CInt(Value("SELECT Archivace FROM SKLAD_Produkty WHERE ID=@ID", Sloucit)))
    End Sub

    <Fact>
    Public Sub MergeGroup_DuplicateCardsMergedIntoTheOldest()
        ' Both cards share the code and brand, so they form one duplicate set; the older one has
        ' the earlier creation date, and the other gets Karta's default date.
        Dim Starsi = Karta("T022N3", Znacka:="T022NB", Vytvoreno:="2025-01-01")
        Dim Novejsi = Karta("T022N3", Znacka:="T022NB")
        Dim Produkt = Karta("T022N3-P", Novejsi)
        ' A product card with the group's number and brand is not a duplicate group card.
        Dim Stejny = Karta("T022N3", Novejsi, "T022NB")
        Using F As New IxleZa.Produkty.frmMergeGroup
            F.Show()
            Dim Seznam = Find(Of Infragistics.Win.UltraWinListView.UltraListView)(F, "lstKarty")
            For Each Item As Infragistics.Win.UltraWinListView.UltraListViewItem In Seznam.Items
                ' Unticks every list item with another code so only this set is checked; the
                ' single item left ticked must be the older card, which is the one kept.
                If CStr(Item.Value) <> "T022N3" Then Item.CheckState = CheckState.Unchecked
            Next
            Assert.Equal(CStr(Starsi), Seznam.CheckedItems.Cast(Of Infragistics.Win.UltraWinListView.UltraListViewItem).Single.Key)
            Find(Of Button)(F, "BtnOK").PerformClick()
        End Using
        Assert.Equal(Starsi, CInt(Value("SELECT ID_Parent FROM SKLAD_Produkty WHERE ID=@ID", Produkt)))
        ' The newer duplicate card is deleted, and both its product and the same-code level-2 card
        ' move under the older card.
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM SKLAD_Produkty WHERE ID=@ID", Novejsi)))
        Assert.Equal(Starsi, CInt(Value("SELECT ID_Parent FROM SKLAD_Produkty WHERE ID=@ID", Stejny)))
    End Sub

    <Fact>
    Public Sub FiltrProduktu_OkWritesTheCriteriaAndStornoKeepsThem()
        ' The filter object is passed to the form, and the OK button writes the ticked criteria
        ' into that same instance.
        Dim Filtr As New Core.NETCore.Produkty.Produkt.Filtr
        Using F As New IxleZa.Produkty.frmFiltrProduktu(Filtr)
            F.Show()
            Zapnout(F, "chkFilterEnabled", True)
            Zapnout(F, "chkArchived", True)
            ' Choosing to hide archived cards appears in the filter as FilterBoolean.B.
            Zapnout(F, "optArchivedHide", True)
            Zapnout(F, "chkZnacka", True)
            Find(Of Control)(F, "txtZnacka").Text = "T022NB"
            Find(Of Button)(F, "BtnOK").PerformClick()
        End Using
        Assert.True(Filtr.Enabled)
        Assert.Equal(Core.NETCore.Produkty.Produkt.FilterBoolean.B, Filtr.ViewArchived)
        Assert.True(Filtr.Filter_Brand)
        Assert.Equal("T022NB", Filtr.Filter_Brand_Name)
        ' A second form opens on the already-filled filter; unticking Enabled and pressing Storno
        ' must leave it True.
        Using F As New IxleZa.Produkty.frmFiltrProduktu(Filtr)
            F.Show()
            Zapnout(F, "chkFilterEnabled", False)
            Find(Of Button)(F, "BtnStorno").PerformClick()
        End Using
        Assert.True(Filtr.Enabled)
    End Sub

    <Fact>
    Public Sub FiltrSkupin_OkWritesTheCriteria()
        Dim Filtr As New Core.NETCore.Produkty.Skupina.Filtr
        Using F As New IxleZa.Produkty.frmFiltrSkupin(Filtr)
            F.Show()
            Zapnout(F, "chkFilterEnabled", True)
            Zapnout(F, "chkIndivSorting", True)
            ' Hiding individually sorted groups maps to FilterBoolean.Ne, while the archived
            ' option, left untouched, stays All.
            Zapnout(F, "optIndivSortHide", True)
            Find(Of Button)(F, "BtnOK").PerformClick()
        End Using
        Assert.True(Filtr.Enabled)
        Assert.Equal(Core.NETCore.Produkty.Skupina.FilterBoolean.Ne, Filtr.ViewIndividualPriority)
        Assert.Equal(Core.NETCore.Produkty.Skupina.FilterBoolean.All, Filtr.ViewArchived)
    End Sub

    <Fact>
    Public Sub Nazev_ProductsTakeTheChosenNameAndSecondName()
        Dim Nazev = CInt(Value("INSERT INTO SKLAD_CIS_Nazvy (Nazev) VALUES ('T022N Brzdy'); SELECT SCOPE_IDENTITY()"))
        Dim P1 = Karta("T022N4")
        Dim P2 = Karta("T022N5")
        Using F As New IxleZa.Produkty.dr_Nazev
            ' Nacist receives both product IDs before Show, so OK applies the chosen name to each
            ' of them.
            F.Nacist(New List(Of Integer) From {P1, P2})
            F.Show()
            Dim Grid = Find(Of Core.AX_DF_Nazvy)(F, "AX_DF_Nazvy1").Grd
            ' Selects the grid row whose first cell holds the ID of the name just inserted.
            Grid.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells(0).Value) = Nazev).Selected = True
            Zapnout(F, "ChkDruhyNazev", True)
            Find(Of Control)(F, "TxtDruhyNazev").Text = "predni"
            Find(Of Button)(F, "BtnOK").PerformClick()
        End Using
        For Each P In {P1, P2}
            Assert.Equal(Nazev, CInt(Value("SELECT ID_Nazev FROM SKLAD_Produkty WHERE ID=@ID", P)))
            Assert.Equal("predni", CStr(Value("SELECT Nazev_2 FROM SKLAD_Produkty WHERE ID=@ID", P)))
        Next
    End Sub

    <Fact>
    Public Sub VazaneProdukty_LinkListedAndDeleted()
        Dim Skupina = Karta("T022N6")
        Dim Vazany = Karta("T022N7")
        ' The link uses type 1 and price 25; the overview grid should join in both cards' codes.
        Dim Vazba = CInt(Value("INSERT INTO SKLAD_Produkty_VazaneProdukty (ID_Produkt, ID_Produkt_Vazany, ID_Typ, Cena) VALUES (" & Skupina & ", " & Vazany & ", 1, 25); SELECT SCOPE_IDENTITY()"))
        Using F As New IxleZa.Produkty.frmVazaneProduktyPrehled
            F.Show()
            Dim Grid = Find(Of Core.IxleZaGrid)(F, "Grd")
            Dim Radek = Grid.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = Vazba)
            Assert.Equal("T022N6", CStr(Radek.Cells("KodSkupiny").Value))
            Assert.Equal("T022N7", CStr(Radek.Cells("Kod").Value))
            Assert.Equal(25.0, CDbl(Radek.Cells("Cena").Value))
            ' Setting both Selected and ActiveRow makes the row both selected and active when
            ' Delete runs; any confirmation is answered Yes by the timer.
            Radek.Selected = True
            Grid.ActiveRow = Radek
            Nastroj(F, "Delete")
        End Using
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM SKLAD_Produkty_VazaneProdukty WHERE ID=@ID", Vazba)))
    End Sub

    ''' <summary>
    ''' A product's price levels (Synaptic_Podpora_Ceny): Delete with no level selected asks nothing
    ''' and raises no error.
    ''' </summary>
    <Fact>
    Public Sub PodporaCeny_DeleteWithNoLevelSelectedDoesNothing()
        ' The price-level control is hosted in a bare Form and given the ID of a new card before
        ' it is shown.
        Using F As New Form, C As New IxleZa.Produkty.Synaptic_Podpora_Ceny With {.p_PodproduktID = Karta("T022N10")}
            F.Controls.Add(C)
            F.Show()
            C.Nacist_Skupiny()
            ' With the level selection cleared, Delete must neither ask a question nor report an
            ' error, so Shown stays empty.
            Find(Of UltraGrid)(C, "Grd").Selected.Rows.Clear()
            Nastroj(C, "Delete")
        End Using
        Assert.Empty(Shown)
    End Sub

    <Fact>
    Public Sub TiskCenovky_TemplateOfTheGroupWithItsCopiesChosen()
        ' The template is stored in group 82 with 3 copies, and TiskCenovky is opened for that
        ' same group.
        Dim Tiskopis = CInt(Value("INSERT INTO PRINT_Report (ID_Skupina, Nazev, Copies) VALUES (82, 'T022N Cenovka', 3); SELECT SCOPE_IDENTITY()"))
        Using F As New IxleZa.Produkty.TiskCenovky(82)
            F.Show()
            Dim Dokument = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "CboDokument")
            ' Single picks the combo index whose DataValue is the new template's ID and fails if
            ' that template is missing or listed twice.
            Dokument.SelectedIndex = Enumerable.Range(0, Dokument.Items.Count).Single(Function(i) CInt(Dokument.Items(i).DataValue) = Tiskopis)
            Find(Of Button)(F, "BtnTisk").PerformClick()
            Assert.Equal(Tiskopis, F.ReportID)
            ' Copies is returned as text, so the template's 3 copies compare as "3".
            Assert.Equal("3", F.Copies)
        End Using
    End Sub

    <Fact>
    Public Sub EshopStructureConnection_GroupsPutInTheTickedFolder()
        ' The folder is stored with ID_Parent -1, and the tree keys its nodes by folder ID, as the
        ' GetNodeByKey call below relies on.
        Dim Slozka = CInt(Value("INSERT INTO SKLAD_Produkty_EshopStructure (ID_Parent, Nazev) VALUES (-1, 'T022N Slozka'); SELECT SCOPE_IDENTITY()"))
        Dim S1 = Karta("T022N8")
        Dim S2 = Karta("T022N9")
        Using F As New IxleZa.Produkty.frmSetEshopStructureConnection(New List(Of Integer) From {S1, S2})
            F.Show()
            Dim Strom = Find(Of Infragistics.Win.UltraWinTree.UltraTree)(F, "UltraTree1")
            Strom.GetNodeByKey(CStr(Slozka)).CheckedState = CheckState.Checked
            Find(Of Button)(F, "BtnOK").PerformClick()
        End Using
        ' One connection row per group is expected, which is two for the two cards passed in.
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM SKLAD_Produkty_EshopStructure_Connection WHERE ID_Slozka=@ID", Slozka)))
    End Sub

End Class
