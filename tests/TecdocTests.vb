' Drives the catalogue search screen through its own controls, and calls the search engine's
' shared functions directly, against catalogue rows that hold two articles sharing one OE number.
' xUnit builds a new instance for every test, so the constructor sets the current user, the main
' window and the catalogue interface before each one, and Dispose removes the rows that tests add
' after each one. Open shows the screen and SearchNumber types a number into it and returns the
' result grid. Numbers reduces that grid to sorted article numbers, so the assertions do not
' depend on row order.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' Menu key TACDOC_SEARCH (Ixleza.Tecdoc.TecDoc.ShowDefaultTecDocInterface) through 055's own
''' screens on the SQL Server stand-in, whose TECDOC_* tables hold the stand-in catalogue
''' (db/65_tecdoc.sql, read by stubs/TecDocProxy): NF 101 (NORDFILTR) and AD 7744 (AUTODIL-CZ)
''' share the OE number 03L 115 562.
''' </summary>
<Collection("Start")>
Public Class TecdocTests
    Implements IDisposable

    ''' <summary>
    ''' Runs before every test. The user is made current and the main window is set (MainWindow logs
    ''' in only when no main window stands). The catalogue interface is replaced before any test
    ''' reaches it through GetInterface.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.NETCore.Catalogs.Tecdoc.TecDocInterface.SetNew(Ixleza.Tecdoc.PCL.GetNew)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after every test. Value always binds @ID, here to 1, so only user 1's history goes.
        ' This way Search_IsKeptInTheUsersHistory finds just its own two searches on the next run.
        Value("DELETE FROM TECDOC_SearchHistory WHERE ID_User=@ID", 1)
        ' Removes the picture row that Search_ShowsTheArticlesPictureInItsRow inserts, so the next
        ' run inserts it again rather than adding a second document with the same DocId.
        Value("DELETE FROM TECDOC_ArticleDocuments WHERE DocId=N'90001'")
        ' The cards go first because their subquery finds the products by code; once the products
        ' were deleted, that subquery would match nothing and the cards would stay. The group row
        ' and the product row both carry Kod_Zbozi OF-NF101, so the one condition removes both.
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi=N'OF-NF101'); DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi=N'OF-NF101'")
    End Sub

    ''' <summary>Opens the screen as MainForm's RunModuleInternal does for TACDOC_SEARCH.</summary>
    Private Shared Function Open() As Form
        ' DoEvents lets the messages the screen queued while opening run before the test reads its
        ' controls.
        Dim F = Ixleza.Tecdoc.TecDoc.ShowDefaultTecDocInterface()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>Picks the kind of number, types the number and presses the box's Find button.</summary>
    Private Shared Function SearchNumber(F As Form, Kind As String, Number As String) As UltraGrid
        ' Kind is the name of one of the screen's radio buttons (optAnyNumber, optOENumber,
        ' optArticleNumber). Checking it chooses which numbers the typed text is compared with.
        Find(Of RadioButton)(F, Kind).Checked = True
        Dim Txt = Find(Of UltraTextEditor)(F, "txtOemCislo")
        Txt.Text = Number
        ' Raises the click of the editor's right button named Find, as a user's click on it would.
        ' DoEvents then lets the grid fill before it is returned.
        Txt.OnEditorButtonClick(Txt.ButtonsRight("Find"))
        Application.DoEvents()
        Return Find(Of UltraGrid)(F, "IxleZaGrid1")
    End Function

    Private Shared Function Numbers(Grd As UltraGrid) As String()
        ' CStr turns each Number cell into text, and OrderBy sorts the result. For example, rows
        ' "NF 101" and "AD 7744" give {"AD 7744", "NF 101"}, which is the order the assertions
        ' use.
        Return Grd.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Number").Value)).OrderBy(Function(n) n).ToArray
    End Function

    <Fact>
    Public Sub Search_FindsTheCataloguesArticleByItsNumber()
        Using F = Open()
            ' Single fails the test on zero rows or on more than one. The number is typed as NF101
            ' without a space, yet it finds the article stored as "NF 101".
            Dim Row = SearchNumber(F, "optAnyNumber", "NF101").Rows.Cast(Of UltraGridRow).Single()
            Assert.Equal("NF 101", Row.Cells("Number").Value)
            Assert.Equal("NORDFILTR", Row.Cells("Brand").Value)
            Assert.Equal("Olejový filtr", Row.Cells("Name").Value)
        End Using
    End Sub

    ''' <summary>
    ''' The vehicle is chosen through the interface before the screen opens, so the screen shows
    ''' that vehicle's assembly tree straight away.
    ''' </summary>
    <Fact>
    Public Sub SearchCar_ListsTheVehiclesPartsByAssemblyGroup()
        ' As 016's contact centre does: Core's catalogue interface opens a vehicle.
        Core.NETCore.Catalogs.Tecdoc.TecDocInterface.GetInterface.SearchCar(9101, 9201, 9301)
        Using F = Open()
            Dim Tree = Find(Of UltraTree)(F, "ut_Sortimenty")
            ' The vehicle's groups that have subgroups: Filtry; Brzdy has none.
            Dim Filtry = Tree.Nodes.Cast(Of UltraTreeNode).Single()
            Assert.Equal("Filtry", Filtry.Text)
            ' The subgroup is read after Expand and DoEvents.
            ' SearchCar_AGroupExpandedAgainListsItsSubgroupsOnce checks that a second expansion
            ' does not add it again.
            Filtry.Expand()
            Application.DoEvents()
            Dim Olejovy = Filtry.Nodes.Cast(Of UltraTreeNode).Single()
            Assert.Equal("Olejový filtr", Olejovy.Text)
            ' Selecting the subgroup fills the result grid with the vehicle's articles of that
            ' group; both catalogue articles belong to it.
            Tree.SelectedNode = Olejovy
            Application.DoEvents()
            Assert.Equal({"AD 7744", "NF 101"}, Numbers(Find(Of UltraGrid)(F, "IxleZaGrid1")))
        End Using
    End Sub

    <Fact>
    Public Sub Search_ShowsTheArticlesPictureInItsRow()
        ' NF 101 gets a picture; it has no usage numbers.
        Dim Png As New IO.MemoryStream
        ' A 7×5 PNG is built in memory so the assertion below can recognise the shown picture by
        ' its size alone.
        Using B As New Drawing.Bitmap(7, 5)
            B.Save(Png, Drawing.Imaging.ImageFormat.Png)
        End Using
        Using cn = Core.NETCore.Database.Connection
            ' The image bytes go in as a parameter because DocData is binary; ArticleId ties the
            ' row to its article.
            Dim cm As New SqlClient.SqlCommand("INSERT INTO TECDOC_ArticleDocuments (DocId, ArticleId, DocTypeId, DocFileType, DocData) VALUES (N'90001', 90001, 1, N'image/png', @Data)", cn)
            cm.Parameters.AddWithValue("@Data", Png.ToArray)
            cm.ExecuteNonQuery()
        End Using
        Using F = Open()
            Dim Row = SearchNumber(F, "optAnyNumber", "NF101").Rows.Cast(Of UltraGridRow).Single()
            ' The row's details, the picture among them, arrive after the grid has filled. The
            ' loop pumps messages until IsDetailLoaded reads 1. Appending "" turns a null cell
            ' into text that Val reads as 0. After 30 seconds the loop gives up, so a load that
            ' never finishes fails at the size assertion instead of hanging the run.
            Dim Till = Now.AddSeconds(30)
            Do Until Val(Row.Cells("IsDetailLoaded").Value & "") = 1 OrElse Now > Till
                Application.DoEvents()
            Loop
            Assert.Equal(New Drawing.Size(7, 5), CType(Row.Cells("Image").Value, Drawing.Image).Size)
        End Using
    End Sub

    <Fact>
    Public Sub SearchCar_AGroupExpandedAgainListsItsSubgroupsOnce()
        ' The same vehicle as in SearchCar_ListsTheVehiclesPartsByAssemblyGroup.
        Core.NETCore.Catalogs.Tecdoc.TecDocInterface.GetInterface.SearchCar(9101, 9201, 9301)
        Using F = Open()
            Dim Filtry = Find(Of UltraTree)(F, "ut_Sortimenty").Nodes.Cast(Of UltraTreeNode).Single()
            Filtry.Expand()
            Application.DoEvents()
            ' Collapsing and expanding again repeats the expansion. The assertion checks that its
            ' subgroup is listed once, not twice.
            Filtry.Collapse()
            Filtry.Expand()
            Application.DoEvents()
            Assert.Equal({"Olejový filtr"}, Filtry.Nodes.Cast(Of UltraTreeNode).Select(Function(n) n.Text).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub Search_TheKindOfNumberDecidesWhichNumbersAreSearched()
        Using F = Open()
            ' "03L 115-562" has a hyphen where the stored OE number 03L 115 562 has a space, yet
            ' both articles are found.
            Assert.Equal({"AD 7744", "NF 101"}, Numbers(SearchNumber(F, "optOENumber", "03L 115-562")))
            ' The same digits searched as an article number find nothing, because neither
            ' article's own number is 03L115562.
            Assert.Empty(Numbers(SearchNumber(F, "optArticleNumber", "03L115562")))
        End Using
    End Sub

    <Fact>
    Public Sub SearchByCode_RejectsNoKindAndKeepsOnlyTheExactName()
        ' Kind -1 is rejected: the status is Err and the result set is empty, but not Nothing.
        Dim NoKind = Ixleza.Tecdoc.TecDocSearchEngine.TecDocSearchByCode("NF101", -1, False, "", New List(Of Integer))
        Assert.Equal(Ixleza.Tecdoc.TecDocSearchEngine.ResponseStatus.Err, NoKind.Status)
        Assert.Empty(NoKind.ResultSet.Items)
        ' The name filter ignores case; a name that no hit has leaves an empty result that is still OK.
        Dim Named = Ixleza.Tecdoc.TecDocSearchEngine.TecDocSearchByCode("03L115562", 1, False, "OLEJOVÝ FILTR", New List(Of Integer))
        ' Both articles share the OE number and the name Olejový filtr, so the upper-case filter
        ' keeps both of them.
        Assert.Equal(2, Named.ResultSet.Items.Count)
        Dim Other = Ixleza.Tecdoc.TecDocSearchEngine.TecDocSearchByCode("03L115562", 1, False, "Vzduchový filtr", New List(Of Integer))
        Assert.Equal(Ixleza.Tecdoc.TecDocSearchEngine.ResponseStatus.OK, Other.Status)
        Assert.Empty(Other.ResultSet.Items)
    End Sub

    <Fact>
    Public Sub BrandFilter_LeavesOnlyTheCheckedBrands()
        Using F = Open()
            ' Grd is the same grid object throughout; applying the brand filter changes its rows,
            ' which are read again afterwards.
            Dim Grd = SearchNumber(F, "optOENumber", "03L115562")
            Dim Brands = Find(Of UltraListView)(F, "lstFilterBrands")
            ' The brand item is found by its Value, the brand name. Unchecking it and clicking
            ' Apply leaves only NF 101 in the grid.
            Brands.Items.Cast(Of UltraListViewItem).Single(Function(i) CStr(i.Value) = "AUTODIL-CZ").CheckState = CheckState.Unchecked
            Find(Of Button)(F, "btnApplyFilterBrand").PerformClick()
            Application.DoEvents()
            Assert.Equal({"NF 101"}, Numbers(Grd))
        End Using
    End Sub

    <Fact>
    Public Sub Pairing_TakesTheShopsGroupWithTheSameRawNumberAndBrand()
        ' The level-1 group row carries the pairing data: the raw number NF101 without the space,
        ' plus the brand's ID and name. SCOPE_IDENTITY returns its new ID.
        Dim IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, TecDoc_Kod_Pair, TecDoc_BrandID, TecDoc_BrandName) VALUES (N'OF-NF101', 1, N'NF101', 9001, N'NORDFILTR'); SELECT SCOPE_IDENTITY()"))
        ' The product row hangs under the group through ID_Parent at level 2 and shares its code,
        ' so Dispose deletes both.
        Dim IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level) VALUES (N'OF-NF101', @ID, 2); SELECT SCOPE_IDENTITY()", IDSkupina))
        ' A card in warehouse 1 with MJ_FIFO 6 and MJ_Rezervace 1: the stock offered below is 6 −
        ' 1 = 5.
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, MJ_Rezervace) VALUES (1, @ID, 6, 1)", IDProdukt)
        Dim Found = Ixleza.Tecdoc.TecDocSearchEngine.TecDocSearchByCode("03L115562", 1, False, "", New List(Of Integer))
        ' HlavniSkladID 1 is the card's warehouse, so the card's stock counts as main-warehouse
        ' stock.
        Dim Stock As New InterfaceDefinition.StockViewSetting(True) With {.HlavniSkladID = 1}
        ' Converts the raw search result into catalogue items with stock. Items is keyed, and only
        ' its values are used here.
        Dim Items = Ixleza.Tecdoc.TecDocSearchEngine.TecDocResultToWebCatalogResult(Found.ResultSet, Stock, True, 0, 0, New InterfaceDefinition.UserSettingClass, InterfaceDefinition.RALMETEC.WebCatalogItem.WebCatalogItemSourceType.TecDoc).Items.Values
        ' NF 101 of NORDFILTR is the group's (its number without the space, its brand); the stock
        ' offered is the warehouse's less what is reserved. AD 7744 has no group.
        Dim Paired = Items.Single(Function(i) i.CatalogItem.IDSkupina = IDSkupina)
        Assert.Equal("NF 101", Paired.TecDocItem.ArticleNo)
        Assert.Equal(5.0, CDbl(Paired.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice))
        ' The article with no group is still present in the result, as an item whose catalogue
        ' part is not Valid.
        Assert.False(Items.Single(Function(i) i.TecDocItem.ArticleNo = "AD 7744").CatalogItem.Valid)
    End Sub

    <Fact>
    Public Sub Search_IsKeptInTheUsersHistory()
        Using F = Open()
            ' Two searches run in turn. The history lists the newer one first and keeps each
            ' number as it was typed: NF101 without the space.
            SearchNumber(F, "optAnyNumber", "NF101")
            SearchNumber(F, "optAnyNumber", "AD 7744")
            Dim History = Find(Of UltraListView)(F, "lstHistoryByNumber")
            Assert.Equal({"AD 7744", "NF101"}, History.Items.Cast(Of UltraListViewItem).Select(Function(i) i.Text).ToArray)
        End Using
    End Sub
End Class
