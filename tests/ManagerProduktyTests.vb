' Each test has the contact centre's basket control add a product group for a customer, as its
' search does, and then checks what lands in SKLAD_Kosik. PridatSkupinu puts the basket on a shown
' form and calls its Add, which does not return while the product window it opened stays open.
' Meanwhile a 100 ms timer on the UI thread finds that window, runs the test's step on it, closes
' any message box and enforces a time limit. Test rows carry the TEST016E code or Test 016E name
' prefix, and Dispose deletes them by those prefixes.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 016 Manager's product list (frmListProducts) as the contact centre's basket opens it: a group
''' found in the search goes to the basket through the list of its suppliers' products.
''' </summary>
<Collection("Start")>
Public Class ManagerProduktyTests
    Implements IDisposable

    ''' <summary>
    ''' Appended to a column name, this subquery limits a delete to the contacts these tests made,
    ''' whose names all start with Test 016E.
    ''' </summary>
    Private Const Ours = " IN (SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 016E%')"
    ''' <summary>
    ''' Captured when the instance is built, before the constructor switches to Czech, so Dispose
    ''' can put back the language the run had.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' Basket rows and stock cards are deleted before the products and contacts they refer to.
        ' Each statement matches only the test prefixes, so rows made outside these tests stay.
        Value("DELETE FROM SKLAD_Kosik WHERE ID_Zakaznik" & Ours)
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE N'TEST016E%')")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE N'TEST016E%'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 016E%'")
    End Sub

    ''' <summary>
    ''' The batch ends with SELECT SCOPE_IDENTITY(), so the scalar returned is the ID the INSERT
    ''' just made. CInt turns it into the Integer that the tests use as parent IDs and customer IDs.
    ''' </summary>
    Private Shared Function Insert(Sql As String) As Integer
        Return CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>
    ''' Adds group Skupina for customer Zakaznik as the contact centre does (search result to the
    ''' basket) and hands the product list that opens to Krok; returns what Add returned. A message
    ''' box on the way fails the test.
    ''' </summary>
    Private Shared Function PridatSkupinu(Of T As Form)(Skupina As Integer, Zakaznik As Integer, Rozhrani As Core.Settings.User.ConatactCenter.EProductListInterface, Krok As Action(Of T)) As Integer
        ' These locals are captured by the timer's lambda and by the step it posts: Seznam is the
        ' first product window found, Zprava the text of a message box (or "timeout"), Chyba an
        ' exception thrown by Krok.
        Dim Vysledek As Integer
        Dim Seznam As T = Nothing
        Dim Zprava As String = Nothing
        Dim Chyba As Exception = Nothing
        ' The 30 second deadline is checked by the timer only while a product window is visible;
        ' after it, the window is closed so that Add returns.
        Dim Konec = Now.AddSeconds(30)
        Using F As New Form
            ' IsInitialized and the partner ID are set directly, since there is no contact centre
            ' around the control; ProductListInterface chooses whether Add opens the compact list
            ' or the classic card.
            Dim K As New IxleZa.Manager.AX_Manager_Kosik With {.IDPartner = Zakaznik, .IsInitialized = True, .ProductListInterface = Rozhrani}
            F.Controls.Add(K)
            F.Show()
            ' The Tick handler runs on the UI thread from inside the modal loop that K.Add enters,
            ' which is what lets the test reach the window while Add is still blocked.
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          ' The open forms are copied to a list first, because
                                          ' closing a message box inside the loop changes
                                          ' Application.OpenForms.
                                          For Each m As Form In Application.OpenForms.Cast(Of Form).ToList()
                                              ' Message boxes are recognised by their type name.
                                              ' Each one is closed so that Add can go on, and its
                                              ' text is kept so that Assert.Null(Zprava) fails the
                                              ' test afterwards.
                                              If m.GetType().Name.Contains("MessageBox") AndAlso m.Visible Then Zprava = m.Text : m.Close()
                                              ' Only the first visible window of type T is taken;
                                              ' once Seznam is set, later ticks no longer run the
                                              ' step again.
                                              If Seznam Is Nothing AndAlso TypeOf m Is T AndAlso m.Visible Then
                                                  Seznam = DirectCast(m, T)
                                                  ' The step is posted with BeginInvoke rather than
                                                  ' run inside the Tick handler, so it runs as a
                                                  ' normal message on the window and can itself pump
                                                  ' messages and open further windows.
                                                  m.BeginInvoke(New MethodInvoker(Sub()
                                                                                      Try
                                                                                          Krok(Seznam)
                                                                                      Catch ex As Exception
                                                                                          Chyba = ex
                                                                                          Seznam.Close()
                                                                                      End Try
                                                                                  End Sub))
                                              End If
                                              ' The time limit only closes a window that is still
                                              ' shown. The "timeout" text makes
                                              ' Assert.Null(Zprava) fail afterwards.
                                              If Seznam IsNot Nothing AndAlso Seznam.Visible AndAlso Now > Konec Then Zprava = "timeout" : Seznam.Close()
                                          Next
                                      End Sub
                Tick.Start()
                ' Add returns only after the product window is closed. The tests show what it
                ' returns: the new basket row's ID, or -1 when the window closed with no choice.
                ' The zeros and False are passed unchanged in every test.
                Vysledek = K.Add(Skupina, 0, 0, 0, False, 0, 0, 0)
                Tick.Stop()
            End Using
        End Using
        If Chyba IsNot Nothing Then Throw New Exception("Krok", Chyba)
        Assert.Null(Zprava)
        Assert.NotNull(Seznam)
        ' By the time Add returns, the window the step worked on must be disposed, not just
        ' hidden.
        Assert.True(Seznam.IsDisposed)
        Return Vysledek
    End Function

    ''' <summary>
    ''' The list shows the group's products only, the one of higher priority first; Enter on the
    ''' chosen row puts that product (not the group) in the customer's basket.
    ''' </summary>
    <Fact>
    Public Sub BasketTakesTheProductChosenInTheList()
        ' The group is a level-1 product, and its products are level-2 rows whose ID_Parent is the
        ' group. Priorita is 1 for Prvni and 5 for Druhy, so display order can be checked.
        Dim Skupina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'TEST016EG')")
        Dim Prvni = Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, Priorita) VALUES (2, " & Skupina & ", N'TEST016EP1', 1)")
        Dim Druhy = Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, Priorita) VALUES (2, " & Skupina & ", N'TEST016EP2', 5)")
        ' A second group with its own child: it must not show up in the first group's list.
        Dim Jina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'TEST016EH')")
        Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & Jina & ", N'TEST016EP3')")
        Dim Zakaznik = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel) VALUES (N'Test 016E A', 0, 1)")
        Dim Radky As Integer() = Nothing
        Dim Id = PridatSkupinu(Of IxleZa.Manager.frmListProducts)(Skupina, Zakaznik, Core.Settings.User.ConatactCenter.EProductListInterface.Compact,
                               Sub(Seznam)
                                   Dim Grd = Find(Of UltraGrid)(Seznam, "Grd")
                                   Radky = Grd.Rows.Cast(Of UltraGridRow).Select(Function(r) CInt(r.Cells("IDPodprodukt").Value)).ToArray
                                   ' Prvni is chosen on purpose: it is not the first row, so a
                                   ' basket holding it shows that the selected row was taken
                                   ' rather than the top one.
                                   Dim Vybrany = Grd.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("IDPodprodukt").Value) = Prvni)
                                   Grd.Selected.Rows.Clear()
                                   Vybrany.Selected = True
                                   ' OnKeyDown is protected, so it is called by reflection with
                                   ' Enter, as a key press in the grid would raise it.
                                   GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Grd, {New KeyEventArgs(Keys.Enter)})
                               End Sub)
        ' The Priorita 5 product (Druhy) comes before the Priorita 1 product (Prvni). The other
        ' group's TEST016EP3 does not appear, and the group row itself is not listed.
        Assert.Equal({Druhy, Prvni}, Radky)
        Assert.True(Id > 0)
        ' The basket row whose ID Add returned must hold the chosen product, not the group ID that
        ' was passed to Add.
        Assert.Equal(Prvni, CInt(Value("SELECT ID_Produkt FROM SKLAD_Kosik WHERE ID=@ID", Id)))
    End Sub

    ''' <summary>
    ''' Closing the list without choosing a product adds nothing to the basket. Before that, the
    ''' replacements load again for the one chosen there (Enter), the grid's table left to the window's
    ''' thread, and the position button with no product row chosen does nothing.
    ''' </summary>
    <Fact>
    Public Sub ClosingTheListAddsNothing()
        Dim Skupina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'TEST016EK')")
        Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & Skupina & ", N'TEST016EP4')")
        Dim Zakaznik = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel) VALUES (N'Test 016E B', 0, 1)")
        ' The test thread's ID; Cizi becomes True if the replacements' table raises a change event
        ' on any other thread.
        Dim Vlakno = Threading.Thread.CurrentThread.ManagedThreadId, Cizi As Boolean
        Assert.Equal(-1, PridatSkupinu(Of IxleZa.Manager.frmListProducts)(Skupina, Zakaznik, Core.Settings.User.ConatactCenter.EProductListInterface.Compact,
                               Sub(Seznam)
                                   Dim Nahrady = Find(Of Control)(Seznam, "CtlReplacing2")
                                   Dim NGrd = Find(Of UltraGrid)(Nahrady, "Grd")
                                   ' The replacements count as loaded once their grid has a data
                                   ' source and the progress panel is hidden again.
                                   Dim Nacteno As Func(Of Boolean) = Function() NGrd.DataSource IsNot Nothing AndAlso Not Find(Of Control)(Nahrady, "pnProgress").Visible
                                   Dim Konec = Now.AddSeconds(20)
                                   ' Messages are pumped while waiting, because the load finishes
                                   ' through the window's message loop; after 20 seconds the test
                                   ' goes on and fails later.
                                   While Not Nacteno() AndAlso Now < Konec : Application.DoEvents() : End While
                                   Dim Tabulka = CType(NGrd.DataSource, DataTable)
                                   ' Both handlers OR into Cizi, so a single event raised on
                                   ' another thread is enough to fail Assert.False(Cizi) at the
                                   ' end.
                                   AddHandler Tabulka.TableCleared, Sub() Cizi = Cizi OrElse Threading.Thread.CurrentThread.ManagedThreadId <> Vlakno
                                   AddHandler Tabulka.RowChanged, Sub() Cizi = Cizi OrElse Threading.Thread.CurrentThread.ManagedThreadId <> Vlakno
                                   NGrd.Rows(0).Selected = True
                                   ' Enter on a replacement row makes the control load
                                   ' replacements again for that row; the second wait below covers
                                   ' that reload.
                                   GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(NGrd, {New KeyEventArgs(Keys.Enter)})
                                   Konec = Now.AddSeconds(20)
                                   While Not Nacteno() AndAlso Now < Konec : Application.DoEvents() : End While
                                   ' With no product row selected, the position button must do
                                   ' nothing, and the window must close normally after it.
                                   Find(Of UltraGrid)(Seznam, "Grd").Selected.Rows.Clear()
                                   InventuraTests.Klik(Find(Of Control)(Seznam, "btnEditPosition"))
                                   ' Closing without Enter on a product is the case under test:
                                   ' Add must return -1, and the customer's basket must stay
                                   ' empty.
                                   Seznam.Close()
                               End Sub))
        Assert.False(Cizi)
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM SKLAD_Kosik WHERE ID_Zakaznik=@ID", Zakaznik)))
    End Sub

    ''' <summary>
    ''' With the classic interface the basket opens the product card choice (GetPodProdukt) instead;
    ''' OK takes the chosen product.
    ''' </summary>
    <Fact>
    Public Sub ClassicInterfaceTakesTheProductChosenOnTheCard()
        Dim Skupina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'TEST016EC')")
        Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, Priorita) VALUES (2, " & Skupina & ", N'TEST016EP5', 5)")
        ' Zvoleny has the lower Priorita, so it is not the first row. Taking it shows that OK uses
        ' the row that was selected, not the top one.
        Dim Zvoleny = Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, Priorita) VALUES (2, " & Skupina & ", N'TEST016EP6', 1)")
        Dim Zakaznik = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel) VALUES (N'Test 016E C', 0, 1)")
        Dim Id = PridatSkupinu(Of IxleZa.Manager.GetPodProdukt)(Skupina, Zakaznik, Core.Settings.User.ConatactCenter.EProductListInterface.Classic,
                               Sub(Seznam)
                                   Dim Grd = Find(Of UltraGrid)(Seznam, "Grd")
                                   Grd.Selected.Rows.Clear()
                                   Grd.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("IDPodprodukt").Value) = Zvoleny).Selected = True
                                   Find(Of Button)(Seznam, "BtnOK").PerformClick()
                               End Sub)
        Assert.Equal(Zvoleny, CInt(Value("SELECT ID_Produkt FROM SKLAD_Kosik WHERE ID=@ID", Id)))
    End Sub

    ''' <summary>The card offers the group's reservations when they come to half a unit ("0,5").</summary>
    <Fact>
    Public Sub ClassicCardOffersAReservationBelowOneUnit()
        Dim Skupina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'TEST016ER')")
        Dim Produkt = Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & Skupina & ", N'TEST016EP7')")
        ' A stock card in the session's warehouse whose reserved quantity is 0.5, so the group's
        ' reservations add up to less than one unit.
        Value("INSERT INTO SKLAD_Karty (ID_Produkt, ID_Sklad, MJ_Rezervace) VALUES (@ID, " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ", 0.5)", Produkt)
        Dim Zakaznik = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel) VALUES (N'Test 016E D', 0, 1)")
        Dim Nabizi As Boolean
        PridatSkupinu(Of IxleZa.Manager.GetPodProdukt)(Skupina, Zakaznik, Core.Settings.User.ConatactCenter.EProductListInterface.Classic,
                               Sub(Seznam)
                                   ' Read before the window is closed, because a closed card can
                                   ' no longer be asked about its button.
                                   Nabizi = Find(Of Control)(Seznam, "btnRezervace").Enabled
                                   Seznam.Close()
                               End Sub)
        Assert.True(Nabizi)
    End Sub
End Class
