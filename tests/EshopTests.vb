' Drives the web shop's administration screens end to end. Each test seeds rows with Insert or
' Value, opens a form, works its grids, trees and toolbar items, then checks both the screen and
' the database. Rows a test makes are recorded in Made as DELETE statements, and Dispose runs them
' in list order. Modal boxes and dialogs are answered by Answering, which polls the open forms on
' a timer while the triggering action blocks. The constructor sets a fixed language, a logged-in
' user and a main window before any form is created, and Dispose restores the language.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' The web shop's administration (024 IxleZa.Eshop, menu keys ESHOP_*) through its own screens on
''' the SQL Server stand-in: visits, requests, pages, links, downloads and the brands the shop
''' shows per catalogue group (db/71_eshop.sql; groups and brands of db/65_tecdoc.sql).
''' </summary>
<Collection("Start")>
Public Class EshopTests
    Implements IDisposable

    ''' <summary>
    ''' Cleanup statements, run by Dispose in list order. Insert and some tests put statements at
    ''' index 0, so rows created later are deleted first: for example, a visit inserted after its
    ''' partner is deleted before that partner. Statements added with Add run after every statement
    ''' put at the front.
    ''' </summary>
    Private ReadOnly Made As New List(Of String)
    ''' <summary>
    ''' Captured when the field is initialised, before the constructor body overwrites
    ''' ActiveLanguage, so that Dispose can put the previous language back.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this constructor and Dispose bracket every
    ''' test. Tests in the same collection do not run in parallel with each other.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        ' The start takes the language from the connect dialog; a Czech user here.
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' Installs a current user with name-and-password login and the standard interface, for the
        ' forms that read the logged-in user when they load.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        ' Registers the main window before any of the tests' forms are created.
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
    End Sub

    ''' <summary>
    ''' The language is restored first. Each cleanup statement then runs through Value in the order
    ''' Made holds.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        For Each Stmt In Made
            Value(Stmt)
        Next
    End Sub

    ''' <summary>Inserts a row and notes its removal; returns its ID.</summary>
    Private Function Insert(Table As String, Sql As String) As Integer
        ' SCOPE_IDENTITY is appended to the same batch, so it returns the identity produced by
        ' this insert's scope. CInt converts the numeric value SQL Server returns. For example, an
        ' insert that produces ID 42 in SYSTEM_KONTAKTY records "DELETE FROM SYSTEM_KONTAKTY WHERE
        ' ID=42" at the front of Made.
        Dim ID = CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
        Made.Insert(0, "DELETE FROM " & Table & " WHERE ID=" & ID)
        Return ID
    End Function

    ''' <summary>
    ''' Walks the tree depth-first: each child comes first, followed by all of its own descendants.
    ''' The starting control itself is not included.
    ''' </summary>
    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ''' <summary>Clicks the toolbar item that shows the tool's caption.</summary>
    Private Shared Sub Tool(Holder As Control, Key As String)
        ' Holder must have a non-public instance property named UltraToolbarsManager1 that holds
        ' the toolbars manager. If it does not, GetProperty returns Nothing and the GetValue call
        ' throws.
        Dim Nastroje = CType(Holder.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Holder), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        ' Only the caption is taken from the manager. The click itself goes to the ToolStrip item
        ' showing that text, so a key is matched through what the user sees.
        Dim Caption = Nastroje.Tools(Key).SharedProps.Caption
        Dim Items = Descendants(Holder).OfType(Of ToolStrip).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem))
        ' The first item under Holder whose text equals the caption exactly is clicked; First
        ' throws if there is none. PerformClick raises the click synchronously, and DoEvents then
        ' lets the messages it queued run.
        Items.First(Function(i) i.Text = Caption).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Runs Action, answering every message box or dialog it shows (after Fill) with Answer; returns their count.</summary>
    Private Shared Function Answering(Action As Action, Answer As DialogResult, Optional Fill As Action(Of Form) = Nothing) As Integer
        ' Each form that has been handled is remembered, so a dialog is answered only once even
        ' while it is still closing.
        Dim Answered As New List(Of Form)
        ' This is a Windows Forms timer, so Tick runs on the UI thread and only while messages are
        ' being pumped. A modal ShowDialog inside Action pumps them, which lets the handler reach
        ' the dialog while Action is blocked.
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' Picks the last visible modal form in Application.OpenForms
                                      ' that has not yet been answered. If there is none, the tick
                                      ' does nothing and polling carries on every 100 ms.
                                      Dim Box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Answered.Contains(f))
                                      If Box Is Nothing Then Return
                                      Answered.Add(Box)
                                      ' Fill runs while the dialog is still shown. It can
                                      ' therefore type into the dialog's controls, read them back,
                                      ' or press its buttons.
                                      If Fill IsNot Nothing Then Fill(Box)
                                      ' The assignment is posted with BeginInvoke, so it runs
                                      ' after the current tick finishes. Setting DialogResult on a
                                      ' modal form closes it and makes ShowDialog return Answer.
                                      Box.BeginInvoke(New MethodInvoker(Sub() Box.DialogResult = Answer))
                                  End Sub
            ' The timer is started before Action because Action does not return until its dialogs
            ' close. The returned count is the number of modal forms seen: a single confirmation
            ' box gives 1.
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Return Answered.Count
    End Function

    Private Shared Sub SelectRow(Grd As UltraGrid, Column As String, Value As Object)
        ' Equals on the boxed values compares by value, so the Integer IDs the tests pass match
        ' cells holding Integer values. First throws if no row matches.
        Dim Row = Grd.Rows.Cast(Of UltraGridRow).First(Function(r) Equals(r.Cells(Column).Value, Value))
        ' Clears the previous selection, then sets both the active row and the selection. An
        ' action that reads either one therefore finds only this row.
        Grd.Selected.Rows.Clear()
        Row.Activate()
        Row.Selected = True
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub ESHOP_NAVSTEVY_ListsVisitsAndBlocksTheirAddress()
        ' The partner's ID also fills ID_Provozovna of the visit below, and the partner's name and
        ' town are what the visits grid shows in its columns.
        Dim Partner = Insert("SYSTEM_KONTAKTY", "INSERT INTO SYSTEM_KONTAKTY (NazevFirmy, Mesto) VALUES (N'Eshop Zákazník', N'Brno')")
        Dim Visit = Insert("SHOP_Visits", "INSERT INTO SHOP_Visits (ID_Kontakt, ID_Provozovna, SessionType, Datum_LogIn, Datum_LogOut, Queries, IP) VALUES (" & Partner & ", " & Partner & ", 0, getdate(), getdate(), 7, N'10.9.8.7')")
        ' The blacklist row is created by the screen rather than by Insert, so its delete is
        ' recorded here by address. Placed at the front now, it runs after the deletes of rows
        ' inserted later and before those of this visit and the partner.
        Made.Insert(0, "DELETE FROM SHOP_BlackList WHERE IPAdresa=N'10.9.8.7'")
        ' A second visit from the same address, forty days back. It is what makes the address list
        ' below count 2 visits for 10.9.8.7.
        Insert("SHOP_Visits", "INSERT INTO SHOP_Visits (ID_Kontakt, SessionType, Datum_LogIn, IP) VALUES (" & Partner & ", 0, dateadd(day, -40, getdate()), N'10.9.8.7')")
        Insert("SHOP_SearchHistory", "INSERT INTO SHOP_SearchHistory (ID_Partner, Search_Description, Date) VALUES (" & Partner & ", N'Olejový filtr NF 101', getdate())")
        ' As MainForm's RunModuleInternal opens ESHOP_NAVSTEVY.
        Using F As New IxleZa.Eshop.FrmPrehledNavstev
            F.Show()
            Application.DoEvents()
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            ' Single fails if the seeded visit is missing from the grid or appears twice.
            Dim Row = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("id").Value) = Visit)
            Assert.Equal("Eshop Zákazník", Row.Cells("Odberatel").Value)
            Assert.Equal("Partner", Row.Cells("TypZaznamu").Value)
            Assert.Equal("Brno", Row.Cells("ADR_Mesto").Value)
            ' The blocked state is shown as the texts Ne and Ano rather than as a boolean value.
            Assert.Equal("Ne", Row.Cells("Blokovano").Value)
            ' Selecting the visit fills the detail lists below with that partner's searches and
            ' addresses.
            SelectRow(Grd, "id", Visit)
            ' The partner's searches and the addresses the partner came from.
            Dim Hledani = Find(Of UltraGrid)(Find(Of Control)(F, "Historylist1"), "Grd")
            Assert.Equal("Olejový filtr NF 101", Hledani.Rows.Cast(Of UltraGridRow).Single.Cells("Search_Description").Value)
            Dim Adresy = Find(Of UltraGrid)(Find(Of Control)(F, "Ipslist1"), "Grd").Rows.Cast(Of UltraGridRow).Single
            Assert.Equal("10.9.8.7", Adresy.Cells("IP").Value)
            Assert.Equal(2, CInt(Adresy.Cells("Pocet").Value))
            ' Exactly one confirmation box appears and is answered Yes. The block is then checked
            ' in the table and in the grid.
            Assert.Equal(1, Answering(Sub() Tool(F, "AddToBlackList"), DialogResult.Yes))
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM SHOP_BlackList WHERE IPAdresa=N'10.9.8.7'")))
            ' The row is fetched again instead of reusing Row, so the check reads whatever row the
            ' grid now holds for this visit.
            Row = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("id").Value) = Visit)
            Assert.Equal("Ano", Row.Cells("Blokovano").Value)
            ' Blocking it again keeps one row; unblocking frees the address.
            SelectRow(Grd, "id", Visit)
            ' A second block of the same address is confirmed as well, yet the table still has
            ' only one row for it.
            Answering(Sub() Tool(F, "AddToBlackList"), DialogResult.Yes)
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM SHOP_BlackList WHERE IPAdresa=N'10.9.8.7'")))
            SelectRow(Grd, "id", Visit)
            ' Unblocking also asks exactly once. Afterwards the address is gone from the table and
            ' the grid shows Ne again.
            Assert.Equal(1, Answering(Sub() Tool(F, "RemoveFromBlackList"), DialogResult.Yes))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM SHOP_BlackList WHERE IPAdresa=N'10.9.8.7'")))
            Assert.Equal("Ne", Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("id").Value) = Visit).Cells("Blokovano").Value)
        End Using
    End Sub

    ''' <summary>The shop's figures for the last month: visits, customers, orders and turnover.</summary>
    Private Shared Function Info() As String()
        ' As MainForm's RunModuleInternal opens ESHOP_INFO.
        Using F As New IxleZa.Eshop.WebshopInfo
            ' Each call opens a fresh form, so figures read by a later call include rows inserted
            ' after an earlier one.
            F.Show()
            Application.DoEvents()
            ' The four label texts are read while the form is still open, in the order visits,
            ' customers, orders, turnover.
            Return {"LblPocetNavstev", "LblPocetZakazniku", "LblPocetObjednavek", "LblObrat"}.Select(Function(n) Find(Of Control)(F, n).Text).ToArray
        End Using
    End Function

    <Fact>
    Public Sub ESHOP_INFO_CountsTheMonthsVisitsCustomersAndShopOrders()
        ' Figures are read before seeding, so the assertions compare differences rather than
        ' totals that other data also affects.
        Dim Pred = Info()
        Dim A = Insert("SYSTEM_KONTAKTY", "INSERT INTO SYSTEM_KONTAKTY (NazevFirmy) VALUES (N'Eshop A')")
        Dim B = Insert("SYSTEM_KONTAKTY", "INSERT INTO SYSTEM_KONTAKTY (NazevFirmy) VALUES (N'Eshop B')")
        ' Three visits in range: A twice and B once. Visits therefore rise by 3, while customers
        ' rise by 2 because A is counted once.
        For Each K In {A, A, B}
            Insert("SHOP_Visits", "INSERT INTO SHOP_Visits (ID_Kontakt, Datum_LogIn) VALUES (" & K & ", getdate())")
        Next
        ' A visit before the range is not counted.
        Insert("SHOP_Visits", "INSERT INTO SHOP_Visits (ID_Kontakt, Datum_LogIn) VALUES (" & B & ", dateadd(month, -3, getdate()))")
        ' An order from the shop (user -55) with two items, and one made in the program.
        Dim Shop = Insert("OBJEDNAVKY", "INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Uzivatel, ID_Kontakt) VALUES (1, getdate(), -55, " & A & ")")
        ' The two items add up to 1000 + 234.5 = 1234.5, which the turnover label shows as "1
        ' 234,50,- " with space grouping and a decimal comma.
        Insert("OBJEDNAVKY_Polozky", "INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, Cena_Celkem_PoSleve) VALUES (" & Shop & ", 1000)")
        Insert("OBJEDNAVKY_Polozky", "INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, Cena_Celkem_PoSleve) VALUES (" & Shop & ", 234.5)")
        ' This order is counted neither in the orders figure nor in the turnover.
        Insert("OBJEDNAVKY", "INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Uzivatel, ID_Kontakt) VALUES (1, getdate(), 1, " & A & ")")
        Dim Po = Info()
        Assert.Equal(CInt(Pred(0)) + 3, CInt(Po(0)))
        Assert.Equal(CInt(Pred(1)) + 2, CInt(Po(1)))
        ' Orders rise by 1 even though two orders were inserted, because only the order with user
        ' -55 counts.
        Assert.Equal(CInt(Pred(2)) + 1, CInt(Po(2)))
        ' Only the shop's orders make the turnover (no test leaves any).
        Assert.StartsWith("1 234,50,- ", Po(3).Trim)
    End Sub

    <Fact>
    Public Sub ESHOP_PageEdit_EditsAndSavesAPage()
        ' A page with language 0, which the grid shows as čeština.
        Dim Page = Insert("SHOP_Pages", "INSERT INTO SHOP_Pages (Title, Seo, Lang, PageCategoryID, HtmlDoc) VALUES (N'O firmě', N'O-firme-cz', 0, 2, N'<p>Původní text</p>')")
        ' As MainForm's RunModuleInternal opens ESHOP_PageEdit.
        Using F As New IxleZa.Eshop.frmPages
            F.Show()
            Application.DoEvents()
            Dim Grd = Find(Of UltraGrid)(F, "IxleZaGrid1")
            Dim Row = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = Page)
            Assert.Equal("čeština", Row.Cells("LangName").Value)
            SelectRow(Grd, "ID", Page)
            Dim Editor = Find(Of Ixleza.HTML.Editor.HTMLEditor)(F, "HtmlEditor1")
            ' The editor shows the stored HtmlDoc exactly as it was inserted.
            Assert.Equal("<p>Původní text</p>", Editor.DocumentHTML)
            Dim Ulozit = Find(Of Control)(F, "btnSave")
            ' Saving stays disabled until the editor's content changes.
            Assert.False(Ulozit.Enabled)
            ' Writes a whole HTML document into the editor's first child control, which enables
            ' saving. Only the body content is stored: "<p>Nový text</p>", as the check after
            ' saving shows.
            Editor.Controls(0).Text = "<html><body><p>Nový text</p></body></html>"
            Assert.True(Ulozit.Enabled)
            ' btnSave is only known as a Control, so its protected OnClick is invoked by
            ' reflection to raise Click.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ulozit, {EventArgs.Empty})
            Application.DoEvents()
            Assert.Equal("<p>Nový text</p>", Value("SELECT HtmlDoc FROM SHOP_Pages WHERE ID=@ID", Page))
            ' A successful save disables the button again until the next change.
            Assert.False(Ulozit.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ESHOP_POPTAVKY_ListsRequestsFromTheShop()
        Dim Partner = Insert("SYSTEM_KONTAKTY", "INSERT INTO SYSTEM_KONTAKTY (NazevFirmy) VALUES (N'Poptávající s.r.o.')")
        Dim Product = Insert("SKLAD_Produkty", "INSERT INTO SKLAD_Produkty (Kod_Zbozi, Nazev_Polozky) VALUES (N'PT-01', N'Těsnění')")
        ' The request links the product and the partner. The grid shows both of them through the
        ' request's ID.
        Dim Request = Insert("eshop_prehledpoptavky", "INSERT INTO eshop_prehledpoptavky (ID_Produkt, ID_Kontakt, Datum, Mnozstvi) VALUES (" & Product & ", " & Partner & ", getdate(), 3)")
        ' As MainForm's RunModuleInternal opens ESHOP_POPTAVKY.
        Using F As New IxleZa.Eshop.FrmPrehledPoptavek
            F.Show()
            Application.DoEvents()
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            Dim Row = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = Request)
            Assert.Equal("Poptávající s.r.o.", Row.Cells("Nazev_Firmy").Value)
            Assert.Equal("PT-01", Row.Cells("Kod_Zbozi").Value)
            ' The quantity is compared as a Double whatever numeric type the cell holds.
            Assert.Equal(3.0, CDbl(Row.Cells("Mnozstvi").Value))
        End Using
    End Sub

    <Fact>
    Public Sub ESHOP_CUSTOMLINKS_ListsAndDeletesLinks()
        ' NewWindow 1 and RegisteredOnly 0 are the stored options that the grid shows as Ano and
        ' Ne.
        Dim Link = Insert("SHOP_CustomLinks", "INSERT INTO SHOP_CustomLinks (Name, [Desc], Link, NewWindow, RegisteredOnly, IsCatalog) VALUES (N'Katalog', N'Online katalog', N'http://katalog.example', 1, 0, 1)")
        ' As MainForm's RunModuleInternal opens ESHOP_CUSTOMLINKS.
        Using F As New IxleZa.Eshop.frmCustomLinks
            F.Show()
            Application.DoEvents()
            ' The list and its toolbar sit in a user control inside the form, so that control is
            ' both the search root and the toolbar holder.
            Dim Seznam = Find(Of Control)(F, "CtlCustomLinks1")
            Dim Grd = Find(Of UltraGrid)(Seznam, "IxleZaGrid1")
            Dim Row = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = Link)
            Assert.Equal("Ano", Row.Cells("NewWindow").Value)
            Assert.Equal("Ne", Row.Cells("RegisteredOnly").Value)
            SelectRow(Grd, "ID", Link)
            ' One confirmation box is answered Yes. The row must then be gone from both the table
            ' and the grid.
            Assert.Equal(1, Answering(Sub() Tool(Seznam, "Delete"), DialogResult.Yes))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM SHOP_CustomLinks WHERE ID=@ID", Link)))
            Assert.DoesNotContain(Grd.Rows.Cast(Of UltraGridRow), Function(r) CInt(r.Cells("ID").Value) = Link)
        End Using
    End Sub

    <Fact>
    Public Sub ESHOP_DOWNLOADS_ListsAndDeletesFiles()
        Dim File = Insert("SHOP_DOWNLOADS", "INSERT INTO SHOP_DOWNLOADS (FileTitle, FileGroup, FileDescription, FileName) VALUES (N'Ceník 2027', N'Ceníky', N'Platný ceník', N'cenik2027.pdf')")
        ' As MainForm's RunModuleInternal opens ESHOP_DOWNLOADS.
        Using F As New IxleZa.Eshop.frmDownloads
            F.Show()
            Application.DoEvents()
            Dim Grd = Find(Of UltraGrid)(F, "IxleZaGrid1")
            Dim Row = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = File)
            Assert.Equal("cenik2027.pdf", Row.Cells("FileName").Value)
            SelectRow(Grd, "ID", File)
            ' Deleting asks once. The Insert cleanup statement then finds no row left to delete.
            Assert.Equal(1, Answering(Sub() Tool(F, "Delete"), DialogResult.Yes))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM SHOP_DOWNLOADS WHERE ID=@ID", File)))
        End Using
    End Sub

    <Fact>
    Public Sub ESHOP_NASTAVENI_StoresABrandsPreferenceForAGroup()
        ' The configuration rows are written by the screen, so their delete is recorded by group.
        ' With Add it runs after every statement put at the front.
        Made.Add("DELETE FROM SHOP_BrandsConfiguration WHERE ID_ConstGroup IN (100001, 100002)")
        ' As MainForm's RunModuleInternal opens ESHOP_NASTAVENI.
        Using F As New IxleZa.Eshop.frmMarkSelection
            F.Show()
            Application.DoEvents()
            Dim Tree = Find(Of UltraTree)(F, "treeStructure")
            ' Only top-level nodes are searched, and Single needs exactly one node with this exact
            ' text.
            Dim Filtry = Tree.Nodes.Cast(Of UltraTreeNode).Single(Function(n) n.Text = "Filtry")
            ' Selecting the group loads its brands into the grid.
            Filtry.Selected = True
            Application.DoEvents()
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            SelectRow(Grd, "BrandName", "NORDFILTR")
            ' Setting a preference shows no dialog, so the tool is clicked directly.
            Tool(F, "SetPreffered")
            ' The click stores status 1 for the selected group and brand. The group's node then
            ' reports 1 in its Prefered cell.
            Assert.Equal(1, CInt(Value("SELECT ID_Status FROM SHOP_BrandsConfiguration WHERE ID_Partner=-1 AND ID_ConstGroup=100001 AND ID_Level=0 AND ID_Brand=9001")))
            Assert.Equal(1, CInt(Filtry.Cells("Prefered").Value))
        End Using
    End Sub

    ''' <summary>
    ''' A new page's address is made from its title without accents, with the language's suffix;
    ''' an address that a page already has gets the next number.
    ''' </summary>
    <Fact>
    Public Sub ESHOP_PageEdit_NewPageGetsAFreeAddress()
        ' Takes the address that the new page's title would produce. For "Nový článek", dropping
        ' accents and joining the words with hyphens gives Novy-clanek, the language suffix makes
        ' Novy-clanek-cz, and since that is taken the new page gets Novy-clanek-cz2.
        Insert("SHOP_Pages", "INSERT INTO SHOP_Pages (Title, Seo, Lang, PageCategoryID) VALUES (N'Nový článek', N'Novy-clanek-cz', 0, 99)")
        ' The page is created by the dialog, so its delete is recorded by the expected address.
        Made.Add("DELETE FROM SHOP_Pages WHERE Seo=N'Novy-clanek-cz2'")
        Using F As New IxleZa.Eshop.frmPages
            F.Show()
            Application.DoEvents()
            Dim Seo As String = Nothing
            ' The dialog is answered OK after Fill types the title and reads back the address
            ' field. The address must therefore already be filled in by the time the Text
            ' assignment returns.
            Answering(Sub() Tool(Find(Of Control)(F, "CtlPages1"), "Add"), DialogResult.OK,
                      Sub(Dlg)
                          Find(Of Control)(Dlg, "txtTitulek").Text = "Nový článek"
                          Seo = Find(Of Control)(Dlg, "txtTitulekSEO").Text
                      End Sub)
            Assert.Equal("Novy-clanek-cz2", Seo)
            Assert.Equal("Nový článek", Value("SELECT Title FROM SHOP_Pages WHERE Seo=N'Novy-clanek-cz2'"))
            Dim Grd = Find(Of UltraGrid)(F, "IxleZaGrid1")
            Assert.Contains(Grd.Rows.Cast(Of UltraGridRow), Function(r) r.Cells("Seo").Value = "Novy-clanek-cz2")
        End Using
    End Sub

    ''' <summary>
    ''' A page's local images are kept in the database when it is saved, come back from there when
    ''' the file is gone, and leave the database when the page no longer shows them.
    ''' </summary>
    <Fact>
    Public Sub ESHOP_PageEdit_KeepsThePagesImagesInTheDatabase()
        ' A unique name, so repeated runs do not reuse one file.
        Dim Obrazek = IO.Path.Combine(IO.Path.GetTempPath(), "eshop-logo-" & Guid.NewGuid.ToString("N") & ".png")
        ' Five known bytes, so both the stored length and the restored content can be checked
        ' exactly.
        IO.File.WriteAllBytes(Obrazek, {1, 2, 3, 4, 5})
        ' The image is referenced by its file URI in the page's img tag.
        Dim Src = New Uri(Obrazek).AbsoluteUri
        Dim Page = Insert("SHOP_Pages", "INSERT INTO SHOP_Pages (Title, Lang, HtmlDoc) VALUES (N'Galerie', 0, N'')")
        ' Placed at the front, so the page's image rows are deleted before the page itself.
        Made.Insert(0, "DELETE FROM SHOP_Pages_Images WHERE PageID=" & Page)
        ' Each call opens a fresh form and selects the page. Given HTML, it saves that HTML. Given
        ' Nothing, it only records the single image source the editor shows after loading.
        Dim Edit = Sub(Html As String)
                       Using F As New IxleZa.Eshop.frmPages
                           F.Show()
                           Application.DoEvents()
                           SelectRow(Find(Of UltraGrid)(F, "IxleZaGrid1"), "ID", Page)
                           If Html Is Nothing Then
                               ' Single requires exactly one image in the loaded page.
                               Src = Find(Of Ixleza.HTML.Editor.HTMLEditor)(F, "HtmlEditor1").GetImageSrcs.Single
                               Return
                           End If
                           Find(Of Ixleza.HTML.Editor.HTMLEditor)(F, "HtmlEditor1").Controls(0).Text = Html
                           GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of Control)(F, "btnSave"), {EventArgs.Empty})
                       End Using
                   End Sub
        Edit("<p>Logo</p><img src=""" & Src & """>")
        ' The stored length equals the five bytes written.
        Assert.Equal(5L, CLng(Value("SELECT FileLenght FROM SHOP_Pages_Images WHERE PageID=@ID", Page)))
        ' With the original file gone, the next load can only get the image from the database.
        IO.File.Delete(Obrazek)
        Edit(Nothing)
        ' The copy is written to a folder of its own, and the page shows it.
        Assert.NotEqual(New Uri(Obrazek).AbsoluteUri, Src)
        Assert.Equal({CByte(1), CByte(2), CByte(3), CByte(4), CByte(5)}, IO.File.ReadAllBytes(Src.Substring("file:///".Length)))
        ' Saving a page that shows no image removes its stored image rows.
        Edit("<p>Bez loga</p>")
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM SHOP_Pages_Images WHERE PageID=@ID", Page)))
    End Sub

    ''' <summary>A group without its own setting for a brand takes its parent group's.</summary>
    <Fact>
    Public Sub ESHOP_NASTAVENI_SubgroupInheritsTheParentsSetting()
        Made.Add("DELETE FROM SHOP_BrandsConfiguration WHERE ID_ConstGroup IN (100001, 100002)")
        ' A status-2 row for NORDFILTR on the parent group only.
        Value("INSERT INTO SHOP_BrandsConfiguration (ID_Partner, ID_ConstGroup, ID_Level, ID_Brand, ID_Status) VALUES (-1, 100001, 0, 9001, 2)")
        Using F As New IxleZa.Eshop.frmMarkSelection
            F.Show()
            Application.DoEvents()
            Dim Filtry = Find(Of UltraTree)(F, "treeStructure").Nodes.Cast(Of UltraTreeNode).Single(Function(n) n.Text = "Filtry")
            ' The parent group's node reports 1 in its Hidden cell for this setting.
            Assert.Equal(1, CInt(Filtry.Cells("Hidden").Value))
            ' The subgroup is reached by expanding Filtry and selecting its child node.
            Filtry.Expanded = True
            Application.DoEvents()
            Dim Olejovy = Filtry.Nodes.Cast(Of UltraTreeNode).Single(Function(n) n.Text = "Olejový filtr")
            Olejovy.Selected = True
            Application.DoEvents()
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            Dim Nordfiltr = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells("BrandName").Value = "NORDFILTR")
            ' The subgroup has no row of its own, yet shows status 2 and names the parent branch
            ' as its source. AUTODIL-CZ has no row anywhere and shows 0.
            Assert.Equal(2, CInt(Nordfiltr.Cells("State").Value))
            Assert.Equal("Podle nadřízené větve", Nordfiltr.Cells("ParentState").Value)
            Assert.Equal(0, CInt(Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells("BrandName").Value = "AUTODIL-CZ").Cells("State").Value))
            ' Confirms that the inherited value was not written as a row for the subgroup.
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM SHOP_BrandsConfiguration WHERE ID_ConstGroup=100002")))
        End Using
    End Sub

    ''' <summary>
    ''' A partner's brand selection (opened for other parts through EshopInterface, as the program
    ''' hands it on at start) starts from the setting for all partners and stores its own.
    ''' </summary>
    <Fact>
    Public Sub ESHOP_BrandConfiguration_StoresThePartnersOwnSetting()
        Dim Partner = Insert("SYSTEM_KONTAKTY", "INSERT INTO SYSTEM_KONTAKTY (NazevFirmy) VALUES (N'Eshop Partner')")
        Made.Add("DELETE FROM SHOP_BrandsConfiguration WHERE ID_ConstGroup IN (100001, 100002)")
        Value("INSERT INTO SHOP_BrandsConfiguration (ID_Partner, ID_ConstGroup, ID_Level, ID_Brand, ID_Status) VALUES (-1, 100001, 0, 9001, 2)")
        ' Registers the shop module's implementation, so GetInterface returns it as the program's
        ' start would.
        Core.NETCore.Eshop.EshopInterface.SetNew(IxleZa.Eshop.PCL.GetInterface)
        Dim Zdedeno As Integer = -1
        ' BrandConfiguration shows a modal dialog. Fill selects the group, reads NORDFILTR's state
        ' and sets it as preferred, and the dialog is then closed with Cancel.
        Answering(Sub() Core.NETCore.Eshop.EshopInterface.GetInterface.BrandConfiguration(Partner), DialogResult.Cancel,
                  Sub(Dlg)
                      Find(Of UltraTree)(Dlg, "treeStructure").Nodes.Cast(Of UltraTreeNode).Single(Function(n) n.Text = "Filtry").Selected = True
                      Dim Grd = Find(Of UltraGrid)(Dlg, "Grd")
                      Zdedeno = CInt(Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells("BrandName").Value = "NORDFILTR").Cells("State").Value)
                      SelectRow(Grd, "BrandName", "NORDFILTR")
                      Tool(Dlg, "SetPreffered")
                  End Sub)
        ' The partner's dialog first shows the all-partners status of 2.
        Assert.Equal(2, Zdedeno)
        ' The partner's own row holds 1 even though the dialog was cancelled, so it was stored
        ' when the tool was clicked.
        Assert.Equal(1, CInt(Value("SELECT ID_Status FROM SHOP_BrandsConfiguration WHERE ID_Partner=@ID AND ID_ConstGroup=100001 AND ID_Brand=9001", Partner)))
        ' The all-partners row keeps its 2.
        Assert.Equal(2, CInt(Value("SELECT ID_Status FROM SHOP_BrandsConfiguration WHERE ID_Partner=-1 AND ID_ConstGroup=100001 AND ID_Brand=9001")))
    End Sub

    ''' <summary>
    ''' A file to download is added with its group; a new one that is cancelled leaves no row
    ''' behind (its ID is taken when the dialog opens).
    ''' </summary>
    <Fact>
    Public Sub ESHOP_DOWNLOADS_AddsAFileAndACancelledOneLeavesNoRow()
        ' The row is created by the dialog, so its delete is recorded by title.
        Made.Add("DELETE FROM SHOP_DOWNLOADS WHERE FileTitle=N'Katalog 2027'")
        ' With 10 rows here, the added file makes 11, and the count must still be 11 after the
        ' cancelled add.
        Dim Pocet = CInt(Value("SELECT count(*) FROM SHOP_DOWNLOADS"))
        Using F As New IxleZa.Eshop.frmDownloads
            F.Show()
            Application.DoEvents()
            Answering(Sub() Tool(F, "Add"), DialogResult.OK,
                      Sub(Dlg)
                          Find(Of Control)(Dlg, "txtNazev").Text = "Katalog 2027"
                          Find(Of Control)(Dlg, "cmbGroup").Text = "Katalogy"
                          ' OK is pressed inside Fill, while the dialog is still shown.
                          Find(Of Button)(Dlg, "BtnOK").PerformClick()
                      End Sub)
            Assert.Equal("Katalogy", Value("SELECT FileGroup FROM SHOP_DOWNLOADS WHERE FileTitle=N'Katalog 2027'"))
            Assert.Contains(Find(Of UltraGrid)(F, "IxleZaGrid1").Rows.Cast(Of UltraGridRow), Function(r) r.Cells("FileTitle").Value = "Katalog 2027")
            ' Storno closes the second new-file dialog. The count check then shows it left no row.
            Answering(Sub() Tool(F, "Add"), DialogResult.Cancel, Sub(Dlg) Find(Of Button)(Dlg, "BtnStorno").PerformClick())
            Assert.Equal(Pocet + 1, CInt(Value("SELECT count(*) FROM SHOP_DOWNLOADS")))
        End Using
    End Sub

    ''' <summary>The page editor's menus: a new item under the main menu, named and linked to a page, then deleted.</summary>
    <Fact>
    Public Sub ESHOP_PageEdit_AddsNamesAndDeletesAMenuItem()
        ' Category 3 and the title Kontakty are what the menu item's content list offers as
        ' Kontakty.
        Dim Page = Insert("SHOP_Pages", "INSERT INTO SHOP_Pages (Title, Seo, Lang, PageCategoryID) VALUES (N'Kontakty', N'Kontakty-cz', 0, 3)")
        Made.Add("DELETE FROM SHOP_Menu WHERE Title IN (N'Nové menu', N'Kontakt')")
        Using F As New IxleZa.Eshop.frmPages
            F.Show()
            Application.DoEvents()
            Dim Taby = Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(F, "ITab1")
            ' Switches to the Menu tab before its controls are used.
            Taby.SelectedTab = Taby.Tabs("Menu")
            Application.DoEvents()
            Dim Strom = Find(Of Control)(F, "CtlMenuTree1")
            ' Add writes the item at once with the title Nové menu, under parent -1 in language 0
            ' and menu category 1. max(ID) picks the newest of any such rows.
            Tool(Strom, "Add")
            Dim ID = CInt(Value("SELECT max(ID) FROM SHOP_Menu WHERE Title=N'Nové menu' AND IDParent=-1 AND Lang=0 AND IDMenuCategory=1"))
            Dim Nastaveni = Find(Of Control)(F, "CtlMenuSet2")
            ' A new name and linked page make saving possible.
            Find(Of Control)(Nastaveni, "txtNazev").Text = "Kontakt"
            Dim Obsah = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Nastaveni, "cboObsah")
            Obsah.SelectedItem = Obsah.Items.Cast(Of Infragistics.Win.ValueListItem).Single(Function(i) i.DisplayText = "Kontakty")
            Dim Ulozit = Find(Of Control)(Nastaveni, "btnSave")
            Assert.True(Ulozit.Enabled)
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ulozit, {EventArgs.Empty})
            ' The saved item carries the new title and the page's ID.
            Assert.Equal(Page, CInt(Value("SELECT IDPage FROM SHOP_Menu WHERE ID=@ID AND Title=N'Kontakt'", ID)))
            ' GetNodeByKey takes a string key, so the Integer ID is converted. The node must show
            ' the new title.
            Dim Uzel = Find(Of UltraTree)(Strom, "UltraTree1").GetNodeByKey(ID)
            Assert.Equal("Kontakt", Uzel.Text)
            ' Deleting shows no dialog, and the row is removed at once.
            Tool(Strom, "Delete")
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM SHOP_Menu WHERE ID=@ID", ID)))
        End Using
    End Sub

    ''' <summary>A link is added and edited through its dialog, which shows its stored options again.</summary>
    <Fact>
    Public Sub ESHOP_CUSTOMLINKS_AddsAndEditsALink()
        Made.Add("DELETE FROM SHOP_CustomLinks WHERE Link=N'http://servis.example'")
        Using F As New IxleZa.Eshop.frmCustomLinks
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Control)(F, "CtlCustomLinks1")
            Answering(Sub() Tool(Seznam, "Add"), DialogResult.OK,
                      Sub(Dlg)
                          Find(Of Control)(Dlg, "txtNazev").Text = "Servis"
                          Find(Of Control)(Dlg, "txtOdkaz").Text = "http://servis.example"
                          Find(Of CheckBox)(Dlg, "chbNoveOkno").Checked = True
                          Find(Of CheckBox)(Dlg, "chkIsCatalog").Checked = True
                          Find(Of Button)(Dlg, "BtnOK").PerformClick()
                      End Sub)
            ' The link is found by address, because the dialog gives the test no ID.
            Dim ID = CInt(Value("SELECT ID FROM SHOP_CustomLinks WHERE Link=N'http://servis.example'"))
            Dim Grd = Find(Of UltraGrid)(Seznam, "IxleZaGrid1")
            SelectRow(Grd, "ID", ID)
            Dim Volby As Boolean() = Nothing
            Answering(Sub() Tool(Seznam, "Edit"), DialogResult.OK,
                      Sub(Dlg)
                          ' Reads the new-window, registered-only and catalog boxes before
                          ' editing. The expected values, True, False and True, match what was set
                          ' when the link was added.
                          Volby = {"chbNoveOkno", "chbPouzeRegistrovani", "chkIsCatalog"}.Select(Function(n) Find(Of CheckBox)(Dlg, n).Checked).ToArray
                          Find(Of Control)(Dlg, "txtNazev").Text = "Servisní portál"
                          Find(Of Button)(Dlg, "BtnOK").PerformClick()
                      End Sub)
            Assert.Equal({True, False, True}, Volby)
            Assert.Equal("Servisní portál", Value("SELECT Name FROM SHOP_CustomLinks WHERE ID=@ID", ID))
            ' Both the table and the grid show the new name after the edit.
            Assert.Equal("Servisní portál", Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = ID).Cells("Name").Value)
        End Using
    End Sub

    ''' <summary>The visit trend: visits per month since the chosen year, months without visits at 0.</summary>
    <Fact>
    Public Sub ESHOP_NAVSTEVY_TrendCountsVisitsPerMonth()
        Dim Partner = Insert("SYSTEM_KONTAKTY", "INSERT INTO SYSTEM_KONTAKTY (NazevFirmy) VALUES (N'Eshop Trend')")
        Dim Pred As New List(Of Integer)
        ' Two months back, so the chart covers the month whatever the start year defaults to.
        ' Obdobi is the year, a dot and the month in two digits: month 3 gives the suffix .03.
        Dim Mesic = Date.Today.AddMonths(-2)
        Dim Obdobi = Mesic.Year & "." & Mesic.Month.ToString("00")
        Using F As New IxleZa.Eshop.FrmPrehledNavstev
            F.Show()
            Application.DoEvents()
            Dim Trend = Function() As DataRow
                            ' Raises the button's protected OnMouseClick by reflection, which
                            ' rebuilds the chart. Its data is read back as a DataTable.
                            GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of Control)(F, "IFormButton1"), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                            Dim Tbl = CType(Find(Of Infragistics.Win.UltraWinChart.UltraChart)(F, "UC1").DataSource, DataTable)
                            ' Single needs exactly one chart row for the period.
                            Return Tbl.Rows.Cast(Of DataRow).Single(Function(r) CStr(r("Obdobi")) = Obdobi)
                        End Function
            Dim Predtim = CInt(Trend()("Pocet"))
            For Each Den In {1, 2, 3}
                ' Three visits, on days 1 to 3 of that month at 10:00, written as an ISO date-time
                ' literal so the server reads the date the same way whatever its language.
                Insert("SHOP_Visits", "INSERT INTO SHOP_Visits (ID_Kontakt, Datum_LogIn) VALUES (" & Partner & ", '" & New Date(Mesic.Year, Mesic.Month, Den).ToString("yyyy-MM-dd") & "T10:00:00')")
            Next
            ' The month's count rises by exactly the three visits added.
            Assert.Equal(Predtim + 3, CInt(Trend()("Pocet")))
        End Using
    End Sub
End Class
