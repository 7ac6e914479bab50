Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 016 Manager on the SQL Server stand-in: closing the contact centre's basket (AX_Manager_Kosik's
''' close button, BasketFinisher with its dialog frmFinishBasket).
''' </summary>
<Collection("Start")>
Public Class ManagerKosikTests
    Implements IDisposable

    ' The program runs in Czech: the dialog's designer writes its dates as the Czech culture does.
    Private ReadOnly Kultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    Private Const Ours = " IN (SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 016F%')"

    Public Sub New(Fixture As StartFixture)
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = Kultura
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        Value("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka IN (SELECT ID FROM OBJEDNAVKY WHERE ID_Kontakt" & Ours & ")")
        Value("DELETE FROM OBJEDNAVKY WHERE ID_Kontakt" & Ours)
        Value("DELETE FROM SKLAD_Kosik WHERE ID_Zakaznik" & Ours)
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE N'TEST016F%'")
        Value("DELETE FROM PRINT_Report WHERE Nazev=N'Test 016F'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy LIKE N'Test 016F%'")
    End Sub

    Private Shared Function Insert(Sql As String) As Integer
        Return CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>A customer in the home currency with a branch, and the basket the contact centre hosts for them.</summary>
    Private Shared Function Kosik(Form As Form, ByRef Produkt As Integer) As IxleZa.Manager.AX_Manager_Kosik
        Dim Skupina = Insert("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'TEST016FG')")
        Produkt = Insert("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, " & Skupina & ", N'TEST016FP')")
        Dim Zakaznik = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel, ID_Mena) VALUES (N'Test 016F', 0, 1, " & Core.NETCore.WorldRegions.Currency.Currency.ID & ")")
        Dim Pobocka = Insert("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, ID_Centraly) VALUES (N'Test 016F pobočka', 1, " & Zakaznik & ")")
        Value("INSERT INTO PRINT_Report (ID_Skupina, Nazev, SortIndex) VALUES (601, N'Test 016F', 0)")
        Dim K As New IxleZa.Manager.AX_Manager_Kosik With {.IDPartner = Zakaznik, .IDPrijemce = Pobocka, .Dock = DockStyle.Fill}
        Form.Controls.Add(K)
        Form.Show()
        K.IsInitialized = True
        Return K
    End Function

    ''' <summary>
    ''' Clicks the basket's close button; Act gets the close dialog (frmFinishBasket) when it shows.
    ''' Returns the text of any message box shown meanwhile (answered with OK).
    ''' </summary>
    Friend Shared Function Zavrit(K As IxleZa.Manager.AX_Manager_Kosik, Act As Action(Of Form)) As String
        Dim Zpravy As String = "", Chyba As Exception = Nothing, Pokusu As Integer
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList
                                          If f.GetType.Name = "MessageBoxForm" Then
                                              Zpravy &= String.Join(" ", f.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(p) p.FieldType Is GetType(String)).Select(Function(p) p.GetValue(f)))
                                              f.DialogResult = DialogResult.OK
                                          ElseIf f.Modal AndAlso TypeOf f IsNot IxleZa.Manager.frmFinishBasket Then
                                              Zpravy &= f.GetType.Name & ": " & f.Text & " " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                              f.DialogResult = DialogResult.Cancel
                                          ElseIf TypeOf f Is IxleZa.Manager.frmFinishBasket Then
                                              Pokusu += 1
                                              If Pokusu > 1 Then
                                                  ' Act left the dialog open: it is cancelled and the test fails.
                                                  If Chyba Is Nothing Then Chyba = New Exception("frmFinishBasket stayed open")
                                                  f.DialogResult = DialogResult.Cancel
                                                  Continue For
                                              End If
                                              Try
                                                  Act(f)
                                              Catch ex As Exception
                                                  Chyba = ex
                                                  f.DialogResult = DialogResult.Cancel
                                              End Try
                                          End If
                                      Next
                                  End Sub
            Tick.Start()
            Find(Of Button)(K, "btnUzavrit").PerformClick()
            Tick.Stop()
        End Using
        If Chyba IsNot Nothing Then Throw Chyba
        Return Zpravy
    End Function

    ''' <summary>
    ''' The basket closed into an order: the dialog lists the customer's row, "Objednávka" makes a
    ''' customer order for the chosen branch with the row's product and quantity, and the basket row
    ''' is marked ordered (state 2) with that order, so the basket list no longer shows it.
    ''' </summary>
    <Fact>
    Public Sub BasketClosesIntoAnOrder()
        Using F As New Form
            Dim Produkt As Integer
            Dim K = Kosik(F, Produkt)
            ' A row to order for the customer (the order quantity), as the product list puts it in.
            Dim Radek = K.Add(Produkt, 3, 0, 0, True, 120, 100, 0)
            Value("UPDATE SKLAD_Kosik SET Mnozstvi_Objednavka=Mnozstvi_Pozadavek, Mnozstvi_Pozadavek=0 WHERE ID=@ID", Radek)
            Dim Polozek As Integer = -1, Zavreno As Boolean
            AddHandler K.OnCloseBasket, Sub() Zavreno = True
            Dim Zpravy = Zavrit(K, Sub(d)
                                       Polozek = Find(Of Infragistics.Win.UltraWinListView.UltraListView)(d, "lstItems").Items.Count
                                       Find(Of Button)(d, "btnObjednavka").PerformClick()
                                   End Sub)
            Assert.Equal("", Zpravy)
            Assert.Equal(1, Polozek)
            Assert.True(Zavreno)
            Assert.Equal(2, CInt(Value("SELECT ID_Stav FROM SKLAD_Kosik WHERE ID=@ID", Radek)))
            Dim Objednavka = CInt(Value("SELECT ID_Objednavka FROM SKLAD_Kosik WHERE ID=@ID", Radek))
            Assert.Equal(K.IDPrijemce, CInt(Value("SELECT ID_Prijemce FROM OBJEDNAVKY WHERE ID=@ID", Objednavka)))
            Assert.Equal(Produkt, CInt(Value("SELECT ID_Produkt FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", Objednavka)))
            Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", Objednavka)))
        End Using
    End Sub

    ''' <summary>
    ''' A basket row in another currency than the customer's stops the close before the dialog: the
    ''' user is told, no order is made and the row stays open.
    ''' </summary>
    <Fact>
    Public Sub BasketInAnotherCurrencyIsNotClosed()
        Using F As New Form
            Dim Produkt As Integer
            Dim K = Kosik(F, Produkt)
            Dim Radek = K.Add(Produkt, 1, 0, 0, False, 0, 0, 0)
            Value("UPDATE SKLAD_Kosik SET ID_Mena=-5 WHERE ID=@ID", Radek)
            Dim Dialog As Boolean
            Dim Zpravy = Zavrit(K, Sub(d)
                                       Dialog = True
                                       d.DialogResult = DialogResult.Cancel
                                   End Sub)
            Assert.Contains("stejné měně", Zpravy)
            Assert.False(Dialog)
            Assert.Equal(1, CInt(Value("SELECT ID_Stav FROM SKLAD_Kosik WHERE ID=@ID", Radek)))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM OBJEDNAVKY WHERE ID_Kontakt" & Ours)))
        End Using
    End Sub
    ''' <summary>
    ''' A basket line of a service opened for a user who may not edit prices (no right 4702): the
    ''' prices after discount, net and with VAT, are locked, so none can be typed over.
    ''' </summary>
    <Fact>
    Public Sub ServiceLinePricesLockedWithoutThePriceRight()
        Dim Uzivatel = Insert("INSERT INTO UZIVATELE (Jmeno, Prijmeni, Je_Uzivatel) VALUES (N'Prodejce', N'Šestnáct', 1)")
        Try
            Using F As New Form
                Dim Produkt As Integer
                Dim K = Kosik(F, Produkt)
                Dim Radek = K.Add(Produkt, 2, 0, 0, True, 120, 100, 0)
                Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(Uzivatel, 0, -1, "Prodejce", "", False, "", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
                Using A As New IxleZa.Manager.FrmAkceSluzba(Radek, K.IDPartner, K.IDPrijemce)
                    A.Show()
                    For Each Pole In {"nmeCenaPoSleve_ZaMJ", "nmeCenaPoSleve_Celkem", "nmeCenaPoSleve_ZaMJ_DPH", "nmeCenaPoSleve_Celkem_DPH"}
                        Assert.False(Find(Of Control)(A, Pole).Enabled, Pole)
                    Next
                End Using
            End Using
        Finally
            Value("DELETE FROM UZIVATELE WHERE ID=@ID", Uzivatel)
        End Try
    End Sub

    ''' <summary>
    ''' The basket overview's "unprocessed baskets" (FrmPrehledNezpracov) counts each customer's open
    ''' basket items: a closed (state 2) or deleted item is not counted.
    ''' </summary>
    <Fact>
    Public Sub OverviewCountsTheOpenBasketItems()
        Using F As New Form
            Dim Produkt As Integer
            Dim K = Kosik(F, Produkt)
            K.Add(Produkt, 1, 0, 0, False, 0, 0, 0)
            K.Add(Produkt, 2, 0, 0, False, 0, 0, 0)
            Value("UPDATE SKLAD_Kosik SET ID_Stav=2 WHERE ID=@ID", K.Add(Produkt, 1, 0, 0, False, 0, 0, 0))
            Value("UPDATE SKLAD_Kosik SET IS_Deleted=1 WHERE ID=@ID", K.Add(Produkt, 1, 0, 0, False, 0, 0, 0))
            Dim Prehled As New IxleZa.Manager.AX_Manager_Kosik_Prehled
            F.Controls.Add(Prehled)
            Dim Menu = CType(Prehled.GetType.GetProperty("mn_Nezpracovane", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Prehled), MenuItem)
            Menu.PerformClick()
            Dim Okno = Application.OpenForms.OfType(Of IxleZa.Manager.FrmPrehledNezpracov).Single
            Try
                Dim Rows = Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(Okno, "Grd").Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)
                Dim Radek = Rows.Single(Function(r) CInt(r.Cells("ID").Value) = K.IDPartner)
                Assert.Equal(2, CInt(Radek.Cells("Polozek").Value))
                Assert.Equal("Test 016F", Radek.Cells("Zakaznik").Value & "")
            Finally
                Okno.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' With central orders on, a row delivered from an empty stock (nothing available, nothing
    ''' short) adds nothing to the two orders with the central warehouse; the row to order adds its 1.
    ''' </summary>
    <Fact>
    Public Sub CentralOrdersGetNoItemOfZero()
        Dim Sezeni = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        Dim Posledni = CInt(Value("SELECT isnull(max(ID),0) FROM OBJEDNAVKY"))
        Value("UPDATE PROVOZOVNY_CIS_Strediska SET CentralniObjednavky=1, CentralniObjednavky_IDStredisko=@ID, CentralniObjednavky_IDSklad=" & Sezeni.IDSklad & " WHERE ID=@ID", Sezeni.IDStredisko)
        Try
            Using F As New Form
                Dim Produkt As Integer
                Dim K = Kosik(F, Produkt)
                Value("UPDATE SKLAD_Produkty SET ID_Dodavatel=" & K.IDPartner & " WHERE ID=@ID", Produkt)
                K.Add(Produkt, 2, 0, 0, True, 120, 100, 0)
                Value("UPDATE SKLAD_Kosik SET Mnozstvi_Objednavka=1, Mnozstvi_Pozadavek=0 WHERE ID=@ID", K.Add(Produkt, 1, 0, 0, True, 120, 100, 0))
                Assert.Equal("", Zavrit(K, Sub(d) Find(Of Button)(d, "btnObjednavka").PerformClick()))
                Dim Centralni = "SELECT count(*) FROM OBJEDNAVKY_Polozky WHERE ID_Produkt=@ID AND ID_Objednavka IN (SELECT ID FROM OBJEDNAVKY WHERE Meziskladova=1 AND ID>" & Posledni & ")"
                Assert.Equal(2, CInt(Value(Centralni, Produkt)))
                Assert.Equal(0, CInt(Value(Centralni & " AND Mnozstvi=0", Produkt)))
            End Using
        Finally
            Value("UPDATE PROVOZOVNY_CIS_Strediska SET CentralniObjednavky=NULL, CentralniObjednavky_IDStredisko=NULL, CentralniObjednavky_IDSklad=NULL WHERE ID=@ID", Sezeni.IDStredisko)
            Value("DELETE FROM OBJEDNAVKY_Polozky_Vazby WHERE ID_Polozka IN (SELECT ID FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka>@ID)", Posledni)
            Value("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka>@ID", Posledni)
            Value("DELETE FROM OBJEDNAVKY WHERE ID>@ID", Posledni)
        End Try
    End Sub
End Class
