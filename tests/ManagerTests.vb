Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 016 Manager on the SQL Server stand-in: the contact centre's basket (AX_Manager_Kosik, as
''' frmContactCenter hosts it) and its list (ctlKosik); the contact centre itself (MANAGER_1) with the
''' partner's credit and turnover panels, and its catalogue search opening the product list.
''' </summary>
<Collection("Start")>
Public Class ManagerTests
    Implements IDisposable

    ' The program runs in Czech: the list writes its dates as the Czech culture does.
    Private ReadOnly Kultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    Private Const Ours = " IN (SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 016%')"

    Public Sub New(Fixture As StartFixture)
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = Kultura
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt" & Ours & ")")
        Value("DELETE FROM DOKLADY_DPH WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt" & Ours & ")")
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt" & Ours)
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID_Dodavatel" & Ours)
        Value("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka IN (SELECT ID FROM OBJEDNAVKY WHERE ID_Kontakt" & Ours & ")")
        Value("DELETE FROM OBJEDNAVKY WHERE ID_Kontakt" & Ours)
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE N'TEST016%')")
        Value("DELETE FROM SKLAD_Kosik WHERE ID_Zakaznik" & Ours)
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE N'TEST016%')")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE N'TEST016%'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 016%'")
    End Sub

    Private Shared Function Insert(Sql As String) As Integer
        Return CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>
    ''' The basket adds nothing until the contact centre has initialised it; then it puts the
    ''' product in the current customer's basket, and its list shows that customer's items of
    ''' today only: not another customer's, not yesterday's.
    ''' </summary>
    <Fact>
    Public Sub BasketListsTheCustomersItemsOfToday()
        Dim Skupina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'TEST016G')")
        Dim Produkt = Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & Skupina & ", N'TEST016P')")
        Dim Zakaznik = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel) VALUES (N'Test 016 A', 0, 1)")
        Dim Jiny = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel) VALUES (N'Test 016 B', 0, 1)")
        Using F As New Form
            Dim K As New IxleZa.Manager.AX_Manager_Kosik With {.IDPartner = Zakaznik}
            F.Controls.Add(K)
            F.Show()
            Assert.Equal(-1, K.Add(Produkt, 0, 0, 0, False, 0, 0, 0))
            K.IsInitialized = True
            Dim Vcera = K.Add(Produkt, 0, 0, 0, False, 0, 0, 0)
            Value("UPDATE SKLAD_Kosik SET Datum=dateadd(day, -1, Datum) WHERE ID=@ID", Vcera)
            Dim Dnes = K.Add(Produkt, 2, 0, 0, False, 0, 0, 0)
            K.IDPartner = Jiny
            K.Add(Produkt, 0, 0, 0, False, 0, 0, 0)
            K.IDPartner = Zakaznik
            K.Nacist(0, "", False)
            Application.DoEvents()
            Dim Rows = Find(Of UltraGrid)(K, "IxleZaGrid1").Rows.Cast(Of UltraGridRow).ToList
            Assert.Equal({Dnes}, Rows.Select(Function(r) CInt(r.Cells("ID").Value)).ToArray)
            Assert.Equal("TEST016P", Rows(0).Cells("Kod_Produktu").Value & "")
            Assert.Equal(2.0, CDbl(Rows(0).Cells("Mnozstvi_Pozadavek").Value))
        End Using
    End Sub

    ''' <summary>
    ''' MANAGER_1 as the program opens it (the holder set as the application framework sets it):
    ''' the contact centre shows, and choosing a customer fills its credit panel with the unpaid
    ''' invoice past its due date and its turnover panel with this month's invoiced amount; a
    ''' customer with no credit set shows a zero credit and the panel's bars.
    ''' </summary>
    <Fact>
    Public Sub ContactCentreShowsThePartnersCreditAndTurnover()
        Dim Zakaznik = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel, ID_Mena, KreditPredSplatnosti, KreditPoSplatnosti) VALUES (N'Test 016 C', 0, 1, " &
                              Core.NETCore.WorldRegions.Currency.Currency.ID & ", 10000, 2000)")
        Dim Faktura = Insert("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, ID_Kontakt, Datum, Splatnost, Uhrazeno) VALUES (2, 1, " & Zakaznik & ", getdate(), dateadd(day, -3, getdate()), 500)")
        Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, Cena_Celkem_PoSleve) VALUES (@ID, 3500)", Faktura)
        Core.NETCore.Manager.Manager.SetNew(IxleZa.Manager.PCL.GetNew)
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(2))
        Core.NETCore.Manager.Manager.GetInterface.ShowDefaultInterface()
        Dim F = IxleZa.Manager.Manager.DefaultManagerInterface
        Try
            Assert.True(F.Visible)
            Core.NETCore.Manager.Manager.GetInterface.ShowDefaultInterface(Zakaznik, 0)
            Dim Kredit = Find(Of IxleZa.Manager.ctlPartnerCreditInfo)(F, "CtlPartnerCreditInfo1")
            Dim Obrat = Find(Of IxleZa.Manager.ctlPartnerSellInfo)(F, "CtlPartnerSellInfo1")
            Dim Konec = Now.AddSeconds(20)
            Do While (Find(Of Control)(Kredit, "lblPoSplatnosti").Text <> Format(3000.0, "# ### ##0") OrElse
                      Find(Of Control)(Obrat, "lblAktual").Text <> Format(3500.0, "# ### ##0")) AndAlso Now < Konec
                Application.DoEvents()
            Loop
            Assert.Equal(Format(3000.0, "# ### ##0"), Find(Of Control)(Kredit, "lblPoSplatnosti").Text)
            Assert.Equal(Format(10000.0, "# ### ##0"), Find(Of Control)(Kredit, "lblCelkem").Text)
            Assert.True(Find(Of Control)(Kredit, "picWarning").Visible)
            Assert.Equal(Format(3500.0, "# ### ##0"), Find(Of Control)(Obrat, "lblAktual").Text)

            ' A customer with no credit set: the panel shows a zero credit and its bars.
            Dim BezKreditu = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel, ID_Mena) VALUES (N'Test 016 C0', 0, 1, " &
                                    Core.NETCore.WorldRegions.Currency.Currency.ID & ")")
            Core.NETCore.Manager.Manager.GetInterface.ShowDefaultInterface(BezKreditu, 0)
            Konec = Now.AddSeconds(20)
            Do While Find(Of Control)(Kredit, "lblCelkem").Text <> Format(0.0, "# ### ##0") AndAlso Now < Konec
                Application.DoEvents()
            Loop
            Application.DoEvents()
            Assert.Equal(Format(0.0, "# ### ##0"), Find(Of Control)(Kredit, "lblCelkem").Text)
            Assert.True(Find(Of Control)(Kredit, "pgBefore").Visible)
        Finally
            F.Close()
        End Try
    End Sub

    ''' <summary>
    ''' MANAGER_1 through the main window: the customer found by name, a group's code searched in the
    ''' catalogue (Katalog); the product list (frmListProducts) opens with the group's products and no
    ''' error box on the way, and its stock card tool follows the row activated.
    ''' </summary>
    <Fact>
    Public Sub CatalogueSearchOpensTheProductListWithoutErrors()
        Dim Skupina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'TEST016KG')")
        Dim Produkty = {Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, Priorita) VALUES (2, " & Skupina & ", N'TEST016KP1', 1)"),
                        Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, Priorita) VALUES (2, " & Skupina & ", N'TEST016KP2', 5)")}
        Value("INSERT INTO SKLAD_Karty (ID_Produkt, ID_Sklad, MJ_FIFO, FIFO_Cena) VALUES (@ID, " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ", 4, 100)", Produkty(0))
        Dim Zakaznik = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel, ID_Mena) VALUES (N'Test 016 Katalog', 0, 1, " & Core.NETCore.WorldRegions.Currency.Currency.ID & ")")
        Core.NETCore.Manager.Manager.SetNew(IxleZa.Manager.PCL.GetNew)
        MainWindow.RunModule("MANAGER_1")
        Dim F = IxleZa.Manager.Manager.DefaultManagerInterface
        Dim Zpravy As New List(Of String), Radky As Integer() = Nothing, Karty As New List(Of Boolean)
        Try
            Dim Hledat = Find(Of Control)(Find(Of Ixleza.Partneri.ctlPartner)(F, "AX_Zakaznik1"), "TxtHledatFirmu")
            Hledat.Text = "Test 016 Katalog"
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Hledat, {New KeyEventArgs(Keys.Enter)})
            Assert.Equal(Zakaznik, Find(Of Ixleza.Partneri.ctlPartner)(F, "AX_Zakaznik1").IDKontakt)
            Find(Of Ixleza.Tecdoc.ctlCarSearch)(F, "txtHledat").Text = "TEST016KG"
            Core.[Shared].ErrorHandler.IsUiEnabled = True
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          For Each m As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList()
                                              If m.GetType.Name = "MessageBoxForm" Then
                                                  Zpravy.Add(CStr(m.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(m)))
                                                  m.Close()
                                              ElseIf TypeOf m Is IxleZa.Manager.frmListProducts AndAlso Radky Is Nothing Then
                                                  Dim Grd = Find(Of UltraGrid)(m, "Grd")
                                                  Radky = Grd.Rows.Cast(Of UltraGridRow).Select(Function(r) CInt(r.Cells("IDPodprodukt").Value)).ToArray
                                                  ' The stock card tool follows the row activated (as by a click): only the first product has a card.
                                                  Dim Karta = CType(m.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m), Ixleza.Controls.IToolbar).Tools("mn_SKP").SharedProps
                                                  m.BeginInvoke(New MethodInvoker(Sub()
                                                                                      For Each Produkt In Produkty.Reverse
                                                                                          Grd.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("IDPodprodukt").Value) = Produkt).Activate()
                                                                                          Application.DoEvents()
                                                                                          Karty.Add(Karta.Enabled)
                                                                                      Next
                                                                                      m.Close()
                                                                                  End Sub))
                                              End If
                                          Next
                                      End Sub
                Tick.Start()
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Find(Of Control)(F, "btnKatalog"), {EventArgs.Empty})
                Tick.Stop()
            End Using
        Finally
            Core.[Shared].ErrorHandler.IsUiEnabled = False
            F.Close()
        End Try
        Assert.Empty(Zpravy)
        Assert.Equal(Produkty, Radky.OrderBy(Function(x) x))
        Assert.Equal({False, True}, Karty)
    End Sub

    ''' <summary>
    ''' A counter sale in MANAGER_1 opened from the main window: the customer chosen (no recipient of
    ''' its own), a product from stock put in the basket at its price, the basket closed in
    ''' frmFinishBasket with Faktura: a numbered issued invoice for the customer holds that item and
    ''' the basket row is closed (state 2), with no error box; the next row closed with Paragon makes
    ''' a receipt the same way. Each document's item carries the 21 % VAT of the product's group, its
    ''' amount includes it and it has the customer's payment method.
    ''' </summary>
    <Fact>
    Public Sub ContactCentreSellsTheBasketOnAnInvoiceAndAReceipt()
        Dim Skupina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, ID_SazbaDPH) VALUES (1, N'TEST016S', (SELECT min(ID) FROM GLOBAL_DPH_Sazby WHERE Hodnota=21))")
        Dim Produkt = Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & Skupina & ", N'TEST016T')")
        Value("INSERT INTO SKLAD_Karty (ID_Produkt, ID_Sklad, MJ_FIFO, FIFO_Cena) VALUES (@ID, " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ", 10, 50)", Produkt)
        Dim Zakaznik = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel, ID_Mena, VychoziFormaUhrady) VALUES (N'Test 016 D', 0, 1, " & Core.NETCore.WorldRegions.Currency.Currency.ID & ", 2)")
        MainWindow.RunModule("MANAGER_1")
        Core.NETCore.Manager.Manager.GetInterface.ShowDefaultInterface(Zakaznik, 0)
        Dim F = IxleZa.Manager.Manager.DefaultManagerInterface
        Try
            Dim K = Find(Of IxleZa.Manager.AX_Manager_Kosik)(F, "AX_Manager_Kosik1")
            Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(F, "tbbBottmWorkplace").Tabs("Kosik").Selected = True
            For Each Doklad In {"btnFaktura", "btnParagon"}
                Dim Radek = K.Add(Produkt, 1, 0, 0, True, 121, 100, 0)
                Dim Zpravy As String
                Core.[Shared].ErrorHandler.IsUiEnabled = True
                Try
                    Zpravy = ManagerKosikTests.Zavrit(K, Sub(d) Find(Of Button)(d, Doklad).PerformClick())
                Finally
                    Core.[Shared].ErrorHandler.IsUiEnabled = False
                End Try
                Assert.Equal("", Zpravy)
                Assert.Equal(2, CInt(Value("SELECT ID_Stav FROM SKLAD_Kosik WHERE ID=@ID", Radek)))
                Dim ID = CInt(Value("SELECT max(ID_Doklad) FROM DOKLADY_Polozky WHERE ID_Produkt=@ID AND Mnozstvi_Vydej=1 AND Cena_Celkem_PoSleve=100", Produkt))
                Assert.Equal(Zakaznik, CInt(Value("SELECT ID_Kontakt FROM DOKLADY WHERE ID=@ID AND ID_TypDokladu=2", ID)))
                Assert.Equal(If(Doklad = "btnFaktura", 1, 6), CInt(Value("SELECT ID_DruhDokladu FROM DOKLADY WHERE ID=@ID", ID)))
                Assert.NotEqual("", Value("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@ID", ID) & "")
                Assert.Equal(21.0, CDbl(Value("SELECT DPHSazba FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND Cena_Celkem_PoSleve=100", ID)))
                Assert.Equal(121.0, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID", ID)))
                Assert.Equal(2, CInt(Value("SELECT ID_FormaUhrady FROM DOKLADY WHERE ID=@ID", ID)))
            Next
        Finally
            F.Close()
        End Try
    End Sub

    ''' <summary>
    ''' An order from another warehouse (frmObjednatZeSkladu, which the stock-in-warehouses panel
    ''' opens) takes only multiples of the product's minimum order size: 3 of a minimum of 2 is
    ''' refused with a message and the window stays open; 4 closes it with OK.
    ''' </summary>
    <Fact>
    Public Sub OrderFromAnotherWarehouseTakesMultiplesOfTheMinimum()
        Dim Skupina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'TEST016M')")
        Dim Produkt = Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi, MinOrderMJ) VALUES (2, " & Skupina & ", N'TEST016N', 2)")
        Using F As New IxleZa.Manager.frmObjednatZeSkladu(Produkt, 1)
            F.Show()
            Dim Pozadavek = Find(Of Ixleza.Controls.INumericEditor)(F, "nmPozadavek")
            Dim OK = Find(Of Button)(F, "BtnOK")
            Pozadavek.Value = 3
            Dim Zprava As Boolean = False
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          For Each m As Form In Application.OpenForms.Cast(Of Form).ToList()
                                              If m.GetType().Name.Contains("MessageBox") AndAlso m.Visible Then Zprava = True : m.Close()
                                          Next
                                      End Sub
                Tick.Start()
                OK.PerformClick()
                Tick.Stop()
            End Using
            Assert.True(Zprava)
            Assert.True(F.Visible)
            Pozadavek.Value = 4
            OK.PerformClick()
            Assert.Equal(DialogResult.OK, F.DialogResult)
            Assert.False(F.Visible)
        End Using
    End Sub
End Class
