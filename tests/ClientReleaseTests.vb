Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 020's order-release pane (dpReleaseAutorization, one of the main window's dockable panes, which
''' MainDockingPanes creates and initialises when shown) on Core's release engine (AutoFinisher):
''' customers whose orders have their dispatch suspended and hold stock that could be released
''' are listed; authorising the customer lifts the suspension, authorising items
''' (dpReleaseAuthorizeForm) forces the release of the ticked items only. Beside it, the count of
''' e-shop order items that the main window's header shows.
''' </summary>
<Collection("Start")>
Public Class ClientReleaseTests
    Implements IDisposable

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    Private ReadOnly Partners As New List(Of Integer)
    Private ReadOnly Products As New List(Of Integer)

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        ' Centre 1 and its warehouse 1 (db/90_seed.sql).
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each ID In Products
            Run("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Produkt=@p0; DELETE FROM SKLAD_Karty WHERE ID_Produkt=@p0; DELETE FROM SKLAD_Produkty WHERE ID=@p0", ID)
        Next
        For Each ID In Partners
            Run("DELETE FROM OBJEDNAVKY WHERE ID_Kontakt=@p0; DELETE FROM SYSTEM_Kontakty WHERE ID=@p0", ID)
        Next
        Ixleza.Controls.TSaver.ActiveLanguage = Language
    End Sub

    Private Shared Function Run(Sql As String, ParamArray Args As Object()) As Object
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Sql, cn)
            For i As Integer = 0 To Args.Length - 1
                cm.Parameters.AddWithValue("@p" & i, Args(i))
            Next
            Return cm.ExecuteScalar()
        End Using
    End Function

    Private Function NewPartner(Name As String) As Integer
        Dim ID = CInt(Run("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Mesto, Ulice, Je_Provozovna) VALUES (@p0, N'Brno', N'Masarykova 1', 0); SELECT SCOPE_IDENTITY()", Name))
        Partners.Add(ID)
        Return ID
    End Function

    ''' <summary>A product with Stock units in warehouse 1.</summary>
    Private Function NewProduct(Code As String, Stock As Double) As Integer
        Dim ID = CInt(Run("INSERT INTO SKLAD_Produkty (Kod_Zbozi) VALUES (@p0); SELECT SCOPE_IDENTITY()", Code))
        Products.Add(ID)
        Run("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO) VALUES (1, @p0, @p1)", ID, Stock)
        Return ID
    End Function

    ''' <summary>An order of centre 1 for the customer, suspended or not; returns it.</summary>
    Private Shared Function Order(Customer As Integer, Suspended As Boolean) As Integer
        Return CInt(Run("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Stredisko, ID_Kontakt, ID_Prijemce, LockRelease) VALUES (1, @p0, 1, @p1, @p1, @p2); SELECT SCOPE_IDENTITY()", Date.Today, Customer, If(Suspended, 1, 0)))
    End Function

    Private Shared Function Item(OrderID As Integer, ProductID As Integer, Qty As Double, Price As Double) As Integer
        Return CInt(Run("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Mnozstvi, Mnozstvi_Dodano, Mnozstvi_Zruseno, Cena_MJ_PoSleve) VALUES (@p0, @p1, @p2, 0, 0, @p3); SELECT SCOPE_IDENTITY()", OrderID, ProductID, Qty, Price))
    End Function

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    Private Shared Function Field(Of T)(o As Object, Name As String) As T
        Return CType(o.GetType().GetProperty(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(o), T)
    End Function

    ''' <summary>The pane's grid row of the customer, or Nothing.</summary>
    Private Shared Function RowOf(Grid As DataGridView, Customer As Integer) As DataGridViewRow
        Return Grid.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) Object.Equals(r.Cells("IDCustomer").Value, Customer))
    End Function

    ''' <summary>Clicks the customer's cell of Column, as the pane's buttons in the row do.</summary>
    Private Shared Sub ClickCell(Grid As DataGridView, Customer As Integer, Column As String)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Grid.Columns(Column).Index, RowOf(Grid, Customer).Index)})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Shows the pane as the main window's dock shows it and waits for its load; Test gets it
    ''' with its grid.
    ''' </summary>
    Private Shared Sub WithPane(Test As Action(Of IxleZa._7.Client.dpReleaseAutorization, DataGridView))
        Using Host As New Form
            Dim Pane As New IxleZa._7.Client.dpReleaseAutorization With {.Dock = DockStyle.Fill}
            Host.Controls.Add(Pane)
            Host.Show()
            Pane.InitControl()
            Dim Grid = Find(Of DataGridView)(Pane, "IxleZaGrid1")
            Dim Refresh = Field(Of Control)(Pane, "IFormButton1")
            WaitFor(Function() Refresh.Enabled)
            Test(Pane, Grid)
            WaitFor(Function() Refresh.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' A suspended order of 4 units at 50 with 10 in stock lists its customer (1 of 1 items,
    ''' 200); a customer whose order is not suspended is not listed. Authorising the customer
    ''' lifts the suspension of its order and takes it off the list.
    ''' </summary>
    <Fact>
    Public Sub ReleasePane_AuthorizingACustomerLiftsTheSuspension()
        Dim Customer = NewPartner("Autoservis Pozastavený")
        Dim Other = NewPartner("Autoservis Běžný")
        Dim Goods = NewProduct("UVL-01", 10)
        Dim Suspended = Order(Customer, True)
        Item(Suspended, Goods, 4, 50)
        Item(Order(Other, False), Goods, 2, 50)

        WithPane(Sub(Pane, Grid)
                     Dim Row = RowOf(Grid, Customer)
                     Assert.NotNull(Row)
                     Assert.Equal("Autoservis Pozastavený", Row.Cells("CustomerName").Value)
                     Assert.StartsWith("1(1) ", CStr(Row.Cells("ItemsCount").Value))
                     Assert.StartsWith("200 ", Trim(CStr(Row.Cells("ItemsValue").Value)))
                     Assert.Null(RowOf(Grid, Other))

                     ClickCell(Grid, Customer, "Authorize")
                     Assert.Null(RowOf(Grid, Customer))
                 End Sub)
        Assert.False(Core.NETCore.Objednavky.Odberatele.Objednavka.ReleaseSuspended(Suspended))
    End Sub

    ''' <summary>
    ''' Authorising items: the dialog lists the items with stock to release (not the one of a
    ''' product out of stock); those ticked (Select all) and confirmed are released from the
    ''' suspended order, which stays suspended, and the customer leaves the list on reload.
    ''' </summary>
    <Fact>
    Public Sub ReleasePane_AuthorizedItemsAreReleasedFromTheSuspendedOrder()
        Dim Customer = NewPartner("Autoservis Částečný")
        Dim Suspended = Order(Customer, True)
        Dim InStock = Item(Suspended, NewProduct("UVL-02", 5), 3, 100)
        Dim OutOfStock = Item(Suspended, NewProduct("UVL-03", 0), 1, 100)

        WithPane(Sub(Pane, Grid)
                     Assert.StartsWith("1(2) ", CStr(RowOf(Grid, Customer).Cells("ItemsCount").Value))
                     Dim Listed As New List(Of Integer)
                     Dim Tick As New Timer With {.Interval = 150}
                     AddHandler Tick.Tick, Sub()
                                               Dim Dialog = Application.OpenForms.OfType(Of IxleZa._7.Client.dpReleaseAuthorizeForm).FirstOrDefault(Function(f) f.Visible)
                                               If Dialog Is Nothing Then Return
                                               Tick.Stop()
                                               For Each r As DataRow In CType(Field(Of Core.IxleZaGrid)(Dialog, "IxleZaGrid1").DataSource, DataTable).Rows
                                                   Listed.Add(CInt(r("ID")))
                                               Next
                                               Dim Bar = Field(Of Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)(Dialog, "IToolbar1")
                                               GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {Bar.Tools("SelectAll")})
                                               Dialog.BeginInvoke(New MethodInvoker(Sub() Dialog.DialogResult = DialogResult.OK))
                                           End Sub
                     Tick.Start()
                     ClickCell(Grid, Customer, "AuthorizeItems")
                     Tick.Dispose()
                     Assert.Equal({InStock}, Listed.ToArray)
                     WaitFor(Function() Field(Of Control)(Pane, "IFormButton1").Enabled AndAlso RowOf(Grid, Customer) Is Nothing)
                 End Sub)
        Assert.True(Core.NETCore.Objednavky.Odberatele.Polozka.EnforceSuspendedRelease(InStock))
        Assert.False(Core.NETCore.Objednavky.Odberatele.Polozka.EnforceSuspendedRelease(OutOfStock))
        Assert.True(Core.NETCore.Objednavky.Odberatele.Objednavka.ReleaseSuspended(Suspended))
    End Sub

    ''' <summary>
    ''' The main window's e-shop header (MainForm.ShowEshopOrders) counts the open items of the
    ''' centre's e-shop orders of the last four days that nobody took over: not an item taken over,
    ''' one fully delivered, an older order or an order entered by a user.
    ''' </summary>
    <Fact>
    Public Sub EshopHeader_CountsOpenItemsNobodyTookOver()
        Dim Before = Core.NETCore.Objednavky.Odberatele.UI.UntakenEshopOrders
        Dim Customer = NewPartner("Zákazník e-shopu")
        Dim Goods = NewProduct("ESH-01", 0)
        Dim Shop = CInt(Run("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Stredisko, ID_Kontakt, ID_Uzivatel) VALUES (1, @p0, 1, @p1, -55); SELECT SCOPE_IDENTITY()", Now.AddHours(-2), Customer))
        Item(Shop, Goods, 2, 10)
        Run("UPDATE OBJEDNAVKY_Polozky SET IDResitel=1 WHERE ID=@p0", Item(Shop, Goods, 1, 10))
        Run("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Dodano=1 WHERE ID=@p0", Item(Shop, Goods, 1, 10))
        Dim Old = CInt(Run("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Stredisko, ID_Kontakt, ID_Uzivatel) VALUES (1, @p0, 1, @p1, -61); SELECT SCOPE_IDENTITY()", Now.AddDays(-6), Customer))
        Item(Old, Goods, 1, 10)
        Dim Counter = CInt(Run("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Stredisko, ID_Kontakt, ID_Uzivatel) VALUES (1, @p0, 1, @p1, 1); SELECT SCOPE_IDENTITY()", Now, Customer))
        Item(Counter, Goods, 1, 10)
        Assert.Equal(Before + 1, Core.NETCore.Objednavky.Odberatele.UI.UntakenEshopOrders)
    End Sub
End Class
