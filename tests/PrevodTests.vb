Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Menu keys PREVODY_ZBOZI (IxleZa.Prevod.frmList_Prevody) and PREHLED_VYROBY (IxleZa.Prevod.FLVyroba)
''' through 032's own screens on the SQL Server stand-in: two warehouses, two products with stock in
''' the first; a transfer of both made in the list's new transfer (FrmPrevod, its lines through
''' Polozka) and moved at once, found again in the list; the production orders listed.
''' </summary>
<Collection("Start")>
Public Class PrevodTests
    Implements IDisposable

    Private ReadOnly Made As New List(Of String)
    Private ReadOnly SkladZdroj, SkladCil, ProduktA, ProduktB, KartaA, KartaB As Integer

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' MapClasses: the transfer interface is 032's.
        Core.NETCore.Warehouse.Transfer.SetNew(IxleZa.Prevod.PCLPrevody.GetNew)
        ' Centre 1 (db/90_seed.sql) holds both warehouses; the user works in the source one.
        SkladZdroj = Insert("PROVOZOVNY_CIS_Sklady", "INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Stredisko, Number, Name, Archivace, IsMainStock) VALUES (1, N'T32A', N'Sklad Zdroj', 0, 0)")
        SkladCil = Insert("PROVOZOVNY_CIS_Sklady", "INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Stredisko, Number, Name, Archivace, IsMainStock) VALUES (1, N'T32B', N'Sklad Cíl', 0, 0)")
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, SkladZdroj)
        ProduktA = Produkt("P032-A", "Filtr olejový", 10, 50, KartaA)
        ProduktB = Produkt("P032-B", "Filtr vzduchový", 8, 20, KartaB)
        ' Forms open inside the main window (the user's setting), as AddForm shows them here.
        Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(1)
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='1' WHERE SET_ID=30000010 AND SET_IDUser=1")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='0' WHERE SET_ID=30000010 AND SET_IDUser=1")
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Prijemka IN (SELECT ID FROM DOKLADY_Prijemky WHERE ID_Sklad IN (" & SkladZdroj & "," & SkladCil & "))")
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID_Sklad IN (" & SkladZdroj & "," & SkladCil & ")")
        Value("DELETE FROM DOKLADY_Prevody_Polozky WHERE ID_Prevod IN (SELECT ID FROM DOKLADY_Prevody WHERE ID_SkladZdroj=" & SkladZdroj & ")")
        Value("DELETE FROM DOKLADY_Prevody WHERE ID_SkladZdroj=" & SkladZdroj)
        Value("DELETE FROM DOKLADY_Vyroba_Polozky WHERE ID_Vyroba IN (SELECT ID FROM DOKLADY_Vyroba WHERE ID_Sklad=" & SkladZdroj & ")")
        Value("DELETE FROM DOKLADY_Vyroba WHERE ID_Sklad=" & SkladZdroj)
        Value("DELETE FROM SKLAD_Karty WHERE ID_Sklad IN (" & SkladZdroj & "," & SkladCil & ")")
        For Each s In Made
            Value(s)
        Next
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(IxleZa.Prevod.PCLPrevody).Assembly Then f.Dispose()
        Next
    End Sub

#Region "Helpers"
    Private Shared Function Value(Sql As String, ParamArray Args As Object()) As Object
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Sql, cn)
            For i As Integer = 0 To Args.Length - 1
                cm.Parameters.AddWithValue("@p" & i, Args(i))
            Next
            Return cm.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Inserts a row that Dispose removes again.</summary>
    Private Function Insert(Table As String, Sql As String, ParamArray Args As Object()) As Integer
        Dim ID = CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()", Args))
        Made.Insert(0, "DELETE FROM " & Table & " WHERE ID=" & ID)
        Return ID
    End Function

    ''' <summary>A group with its name and unit (ks), its supplier's product and that product's stock card in the source warehouse.</summary>
    Private Function Produkt(Kod As String, Nazev As String, Skladem As Double, Cena As Double, ByRef Karta As Integer) As Integer
        Dim IDNazev = Insert("SKLAD_CIS_Nazvy", "INSERT INTO SKLAD_CIS_Nazvy (Nazev) VALUES (@p0)", Nazev)
        Dim Skupina = Insert("SKLAD_Produkty", "INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Nazev, ID_MJ_Zakladni, ID_Parent) VALUES (@p0, @p1, 3, -1)", Kod, IDNazev)
        Dim Podprodukt = Insert("SKLAD_Produkty", "INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Nazev, ID_MJ_Zakladni, ID_Parent) VALUES (@p0, @p1, 3, @p2)", Kod, IDNazev, Skupina)
        Karta = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, Cena_Skladova) VALUES (@p0, @p1, @p2, @p3); SELECT SCOPE_IDENTITY()", SkladZdroj, Podprodukt, Skladem, Cena))
        Return Podprodukt
    End Function

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    Private Shared Function RowOf(Grid As UltraGrid, Column As String, Value As Object) As UltraGridRow
        For i As Integer = 0 To Grid.Rows.Count - 1
            If Object.Equals(Grid.Rows(i).Cells(Column).Value & "", Value & "") Then Return Grid.Rows(i)
        Next
        Return Nothing
    End Function

    ''' <summary>Clicks the toolbar button with Caption in the control's toolbar.</summary>
    Private Shared Sub Click(c As Control, Caption As String)
        FindAll(Of ToolStrip)(c).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = Caption).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function FindAll(Of T As Control)(c As Control) As IEnumerable(Of T)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) FindAll(Of T)(x).Concat(If(TypeOf x Is T, {DirectCast(x, T)}, {})))
    End Function

    ''' <summary>Raises a control's own event (a key pressed, the focus leaving) as Windows does.</summary>
    Private Shared Sub Raise(c As Control, Method As String, e As EventArgs)
        GetType(Control).GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Runs Action; each modal window it opens (a line's dialog, a message box) is handed to the
    ''' next of Steps in turn, which fills it and closes it. Returns the windows seen.
    ''' </summary>
    Private Shared Function Driving(Action As Action, ParamArray Steps As Action(Of Form)()) As List(Of Form)
        Dim Seen As New List(Of Form)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Seen.Contains(f))
                                      If Dlg Is Nothing OrElse Seen.Count >= Steps.Length Then Return
                                      Seen.Add(Dlg)
                                      Dlg.BeginInvoke(New MethodInvoker(Sub() Steps(Seen.IndexOf(Dlg))(Dlg)))
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Return Seen
    End Function

    Private Shared Sub Answer(Result As DialogResult, f As Form)
        f.DialogResult = Result
    End Sub

    ''' <summary>A line as a user types it: the source product's code (Enter), the quantity, then Button.</summary>
    Private Shared Function Line(Kod As String, Mnozstvi As Double, Button As String) As Action(Of Form)
        Return Sub(f)
                   Dim Zdroj = Find(Of Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt)(f, "Polozka_Produkt1")
                   Zdroj.txt_KodZbozi.Text = Kod
                   Raise(Zdroj.txt_KodZbozi, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                   Dim Qty = Find(Of Ixleza.Controls.INumericEditor)(f, "nmeMnozstvi")
                   Qty.Value = Mnozstvi
                   Raise(Qty, "OnLeave", EventArgs.Empty)
                   Find(Of Button)(f, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>The list's new transfer (toolbar 'Nový') with the target warehouse picked; its lines' panel.</summary>
    Private Function NovyPrevod(L As Form, ByRef Polozky As IxleZa.Prevod.Synaptic_Prevod_Polozky) As IxleZa.Prevod.FrmPrevod
        Click(L, "Nový")
        Dim F = Application.OpenForms.OfType(Of IxleZa.Prevod.FrmPrevod).Single
        Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "CboSkladCil").Value = SkladCil
        Application.DoEvents()
        Polozky = Find(Of IxleZa.Prevod.Synaptic_Prevod_Polozky)(F, "Synaptic_Prevod_Polozky1")
        Return F
    End Function

    Private Shared Function Skladem(IDSklad As Integer, IDProdukt As Integer) As Double
        Return CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID_Sklad=@p0 AND ID_Produkt=@p1", IDSklad, IDProdukt))
    End Function

    ''' <summary>
    ''' A product (group V032, level 1, supplier 1, with that supplier's product) made of 2 of A's
    ''' group and 1 of B's group; returns the supplier's product.
    ''' </summary>
    Private Function Vyrobek() As Integer
        Dim Skupina = Insert("SKLAD_Produkty", "INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_MJ_Zakladni, ID_Parent, ID_Level, ID_Dodavatel) VALUES (N'V032', 3, -1, 1, 1)")
        Dim IDProdukt = Insert("SKLAD_Produkty", "INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_MJ_Zakladni, ID_Parent, ID_Dodavatel) VALUES (N'V032', 3, @p0, 1)", Skupina)
        For Each Dil In {New Object() {ProduktA, 2}, New Object() {ProduktB, 1}}
            Insert("SKLAD_Produkty_Kusovnik", "INSERT INTO SKLAD_Produkty_Kusovnik (ID_Celek, ID_Dil, ID_Typ, Mnozstvi) VALUES (@p0, (SELECT ID_Parent FROM SKLAD_Produkty WHERE ID=@p1), 1, @p2)", Skupina, Dil(0), Dil(1))
        Next
        Return IDProdukt
    End Function

    ''' <summary>The production dialog (FDVyrobit) with the product V032 picked in its list and Mnozstvi typed (then Obnovit).</summary>
    Private Shared Sub Vybrat(f As Form, Mnozstvi As Double)
        Dim Grd = Find(Of UltraGrid)(f, "grdVrobky")
        Grd.Selected.Rows.Clear()
        RowOf(Grd, "Kod_Zbozi", "V032").Selected = True
        Find(Of Ixleza.Controls.INumericEditor)(f, "nmMnozstvi").Value = Mnozstvi
        Raise(Find(Of Control)(f, "btnRefresh"), "OnClick", EventArgs.Empty)
    End Sub

    Private Sub Na(IDSklad As Integer)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, IDSklad)
    End Sub
#End Region

    ''' <summary>
    ''' The list's new transfer from the source to the target warehouse: 4 of A (at 50) and 3 of B
    ''' (at 20), entered in the lines' dialog (save and next, then OK), moved at once after the
    ''' transfer is saved. The cards hold 6 and 5 in the source and 4 and 3 in the target, and the
    ''' list shows the transfer received, both lines stocked, worth 260.
    ''' </summary>
    <Fact>
    Public Sub PREVODY_ZBOZI_TransfersTwoItemsAndListsTheTransfer()
        Using L As New IxleZa.Prevod.frmList_Prevody
            L.Show()
            Application.DoEvents()
            Dim Polozky As IxleZa.Prevod.Synaptic_Prevod_Polozky = Nothing
            Dim F = NovyPrevod(L, Polozky)
            Driving(Sub() Click(Polozky, "Nový"), Line("P032-A", 4, "BtnRetry"), Line("P032-B", 3, "BtnOK"))
            Assert.Equal(2, Polozky.Grd.Rows.Count)
            ' Not saved yet: the move asks to save the transfer first.
            Dim Boxes = Driving(Sub() Find(Of Button)(F, "btnOnePhase").PerformClick(), Sub(b) Answer(DialogResult.Yes, b))
            Assert.Single(Boxes)
            Assert.Equal("Provedeno", Find(Of Control)(F, "lblStavPrevodu").Text)
            Find(Of Button)(F, "BtnOK").PerformClick()

            Assert.Equal(6.0, Skladem(SkladZdroj, ProduktA))
            Assert.Equal(5.0, Skladem(SkladZdroj, ProduktB))
            Assert.Equal(4.0, Skladem(SkladCil, ProduktA))
            Assert.Equal(3.0, Skladem(SkladCil, ProduktB))
            ' The target card received A at its price.
            Assert.Equal(50.0, CDbl(Value("SELECT Cena_Skladova FROM SKLAD_Karty WHERE ID_Sklad=@p0 AND ID_Produkt=@p1", SkladCil, ProduktA)))

            Click(L, "Aktualizovat")
            Dim Row = RowOf(Find(Of UltraGrid)(L, "Grd"), "SkladZdroj", "T32A-Sklad Zdroj")
            Assert.Equal("T32B-Sklad Cíl", Row.Cells("SkladCil").Value)
            Assert.Equal("Přijato - neuzavřeno", Row.Cells("Status").Value)
            Assert.Equal("Celkem : 2, naskladněno : 2", Row.Cells("Cid").Value)
            Assert.Equal(260.0, CDbl(Row.Cells("Castka").Value))
            Assert.False(String.IsNullOrEmpty(Row.Cells("Cislo").Value & ""))
        End Using
    End Sub

    ''' <summary>
    ''' A line of 12 of A, whose source card holds 10, is refused: the dialog says so and stays open,
    ''' and cancelled it leaves no line. The new transfer cancelled leaves no transfer.
    ''' </summary>
    <Fact>
    Public Sub PREVODY_ZBOZI_ALineBeyondTheSourceStockIsRefused()
        Using L As New IxleZa.Prevod.frmList_Prevody
            L.Show()
            Application.DoEvents()
            Dim Polozky As IxleZa.Prevod.Synaptic_Prevod_Polozky = Nothing
            Dim F = NovyPrevod(L, Polozky)
            Dim Dlg As Form = Nothing
            Dim Seen = Driving(Sub() Click(Polozky, "Nový"),
                               Sub(f1)
                                   Dlg = f1
                                   Line("P032-A", 12, "BtnOK")(f1)
                               End Sub,
                               Sub(b)
                                   Answer(DialogResult.OK, b)
                                   Dlg.BeginInvoke(New MethodInvoker(Sub() Find(Of Button)(Dlg, "BtnStorno").PerformClick()))
                               End Sub)
            Assert.Equal(2, Seen.Count)
            Assert.Equal(0, Polozky.Grd.Rows.Count)
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Prevody_Polozky WHERE Z_ID_Sklad=@p0", SkladZdroj)))
            Assert.Equal(10.0, Skladem(SkladZdroj, ProduktA))
            Find(Of Button)(F, "BtnStorno").PerformClick()
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Prevody WHERE ID_SkladZdroj=@p0 OR ID_SkladCil=@p0", SkladZdroj)))
        End Using
    End Sub

    ''' <summary>
    ''' In two phases: the issue takes 4 of A off the source (the list shows it on its way, and
    ''' refuses to delete it); the receipt is written only at the target warehouse, where 3 arrive;
    ''' the correction, at the source, books the missing 1 back on the source card.
    ''' </summary>
    <Fact>
    Public Sub PREVODY_ZBOZI_TwoPhasesReceiveWhatArrivedAndTheCorrectionReturnsTheRest()
        Using L As New IxleZa.Prevod.frmList_Prevody
            L.Show()
            Application.DoEvents()
            Dim Polozky As IxleZa.Prevod.Synaptic_Prevod_Polozky = Nothing
            Dim F = NovyPrevod(L, Polozky)
            Driving(Sub() Click(Polozky, "Nový"), Line("P032-A", 4, "BtnOK"))
            Driving(Sub() Find(Of Button)(F, "btnPhase1").PerformClick(), Sub(b) Answer(DialogResult.Yes, b))
            Assert.Equal(6.0, Skladem(SkladZdroj, ProduktA))
            Assert.Equal("Vyskladněno (na cestě)", Find(Of Control)(F, "lblStavPrevodu").Text)

            Click(L, "Aktualizovat")
            Dim Grd = Find(Of UltraGrid)(L, "Grd")
            Dim Row = RowOf(Grd, "SkladZdroj", "T32A-Sklad Zdroj")
            Assert.Equal("Vyskladněno (na cestě)", Row.Cells("Status").Value)
            Grd.Selected.Rows.Clear()
            Row.Selected = True
            Assert.Single(Driving(Sub() Click(L, "Odstranit"), Sub(b) Answer(DialogResult.OK, b)))
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY_Prevody WHERE ID_SkladZdroj=@p0", SkladZdroj)))

            ' At the source warehouse the receipt is refused.
            Assert.Single(Driving(Sub() Find(Of Button)(F, "btnPhase2").PerformClick(), Sub(b) Answer(DialogResult.OK, b)))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM SKLAD_Karty WHERE ID_Sklad=@p0 AND MJ_FIFO>0", SkladCil)))
            Na(SkladCil)
            Driving(Sub() Find(Of Button)(F, "btnPhase2").PerformClick(),
                    Sub(c)
                        Dim Lst = Find(Of Ixleza.Controls.IListView)(c, "lstCarModels")
                        Lst.Items(0).Selected = True
                        Raise(Lst, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                        Find(Of Button)(c, "BtnOK").PerformClick()
                    End Sub,
                    Sub(e)
                        Find(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(e, "nmPrijem").Value = 3
                        Find(Of Button)(e, "BtnOK").PerformClick()
                    End Sub)
            Assert.Equal(3.0, Skladem(SkladCil, ProduktA))
            Assert.True(Find(Of Button)(F, "btnKorekce").Enabled)

            Na(SkladZdroj)
            Driving(Sub() Find(Of Button)(F, "btnKorekce").PerformClick(), Sub(c) Find(Of Button)(c, "BtnOK").PerformClick())
            Assert.Equal(7.0, Skladem(SkladZdroj, ProduktA))
            Assert.False(Find(Of Button)(F, "btnKorekce").Enabled)
            F.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A product received into the source warehouse on Core's receipt (as 009's quick receipt books it),
    ''' 3 at 95 and 2 at 100: a transfer line of it is prefilled with the card's average stock price, 97.
    ''' </summary>
    <Fact>
    Public Sub PREVODY_ZBOZI_ALineIsPrefilledWithTheCardsAveragePrice()
        Dim KartaC As Integer
        Dim ProduktC = Produkt("P032-C", "Ložisko 6204", 0, 0, KartaC)
        Dim Prijemka = Core.NETCore.Warehouse.Prijemka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, 1, -1, Core.NETCore.Warehouse.Enums.DruhPrijmu.BeznyPrijem, Date.Today)
        Core.NETCore.Warehouse.Prijemka.CreateItem(Prijemka, ProduktC, KartaC, 3, 3, "", 95, 95, 0)
        Core.NETCore.Warehouse.Prijemka.CreateItem(Prijemka, ProduktC, KartaC, 3, 2, "", 100, 100, 0)
        Using L As New IxleZa.Prevod.frmList_Prevody
            L.Show()
            Application.DoEvents()
            Dim Polozky As IxleZa.Prevod.Synaptic_Prevod_Polozky = Nothing
            NovyPrevod(L, Polozky)
            Dim Cena As Double = -1
            Driving(Sub() Click(Polozky, "Nový"), Sub(f)
                                                      Dim Zdroj = Find(Of Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt)(f, "Polozka_Produkt1")
                                                      Zdroj.txt_KodZbozi.Text = "P032-C"
                                                      Raise(Zdroj.txt_KodZbozi, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                                      Cena = CDbl(Find(Of Ixleza.Controls.INumericEditor)(f, "nm_Cena_MJ_Cizi").Value)
                                                      Find(Of Button)(f, "BtnStorno").PerformClick()
                                                  End Sub)
            Assert.Equal(97.0, Cena)
        End Using
    End Sub

    ''' <summary>
    ''' Menu key PREHLED_VYROBY: a production order of 5 of a product at 120 is listed with its type,
    ''' state, product, unit and total; deleted from the list, it is gone.
    ''' </summary>
    <Fact>
    Public Sub PREHLED_VYROBY_ListsTheProductionOrders()
        Dim Skupina = CInt(Value("SELECT ID_Parent FROM SKLAD_Produkty WHERE ID=@p0", ProduktA))
        Dim ID = Insert("DOKLADY_Vyroba", "INSERT INTO DOKLADY_Vyroba (Cislo, ID_Typ, Valid, Datum, ID_Produkt, Mnozstvi, Cena_MJ) VALUES (N'V032-1', 3, 0, GETDATE(), @p0, 5, 120)", Skupina)
        Using L As New IxleZa.Prevod.FLVyroba
            L.Show()
            Application.DoEvents()
            Dim Grd = Find(Of UltraGrid)(L, "IxleZaGrid1")
            Dim Row = RowOf(Grd, "Cislo", "V032-1")
            Assert.Equal("Výroba", Row.Cells("TypVyroby").Value)
            Assert.Equal("Zahájeno", Row.Cells("ProduceState").Value)
            Assert.Equal("P032-A", Row.Cells("KodVyrobku").Value)
            Assert.Equal("Filtr olejový", Row.Cells("Nazev").Value)
            Assert.Equal("ks", Row.Cells("MJednotka").Value)
            Assert.Equal(600.0, CDbl(Row.Cells("CenaCelkem").Value))

            Grd.Selected.Rows.Clear()
            Row.Selected = True
            Driving(Sub() Click(L, "Odstranit"), Sub(b) Answer(DialogResult.Yes, b))
            Assert.Null(RowOf(Grd, "Cislo", "V032-1"))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Vyroba WHERE ID=@p0", ID)))
        End Using
    End Sub

    ''' <summary>
    ''' PREHLED_VYROBY's Nový: 3 of a product made of 2 of A and 1 of B, produced at once (Vyrobit).
    ''' A goes from 10 to 4, B from 8 to 5, the product's card holds 3; opened from the list, the
    ''' order is produced, shows its unit (ks) and keeps the note typed in it.
    ''' </summary>
    <Fact>
    Public Sub PREHLED_VYROBY_ProducesAProductFromTwoComponents()
        Core.NETCore.Vyroba.IProductionOrder.IFC = New IxleZa.Prevod.PCLVyroba
        Dim IDVyrobek = Vyrobek()
        Using L As New IxleZa.Prevod.FLVyroba
            L.Show()
            Application.DoEvents()
            Driving(Sub() Click(L, "Nový"), Sub(f)
                                                Vybrat(f, 3)
                                                Raise(Find(Of Control)(f, "btnVyrobit"), "OnClick", EventArgs.Empty)
                                            End Sub, Sub(b) Answer(DialogResult.OK, b))
            Assert.Equal(4.0, Skladem(SkladZdroj, ProduktA))
            Assert.Equal(5.0, Skladem(SkladZdroj, ProduktB))
            Assert.Equal(3.0, Skladem(SkladZdroj, IDVyrobek))

            Dim Grd = Find(Of UltraGrid)(L, "IxleZaGrid1")
            Dim Row = RowOf(Grd, "KodVyrobku", "V032")
            Grd.Selected.Rows.Clear()
            Row.Selected = True
            Dim Stav As String = Nothing, Jednotka As String = Nothing
            Driving(Sub() Click(L, "Otevřít"), Sub(f)
                                                   Stav = Find(Of Control)(f, "lblStavPrevodu").Text
                                                   Jednotka = Find(Of Control)(f, "lblMJ").Text
                                                   Find(Of Control)(f, "TxtPoznamka").Text = "Hotovo 032"
                                                   Find(Of Button)(f, "BtnOK").PerformClick()
                                               End Sub)
            Assert.Equal("Vyrobeno", Stav)
            Assert.Equal("ks", Jednotka)
            Assert.Equal("Hotovo 032", Value("SELECT Poznamka FROM DOKLADY_Vyroba WHERE ID_Sklad=@p0", SkladZdroj))
        End Using
    End Sub

    ''' <summary>
    ''' 6 of the product need 12 of A where 10 are in stock: the dialog reports the shortage and does
    ''' not produce. Its lines show what the cards (with no reservation) hold: A 10, short; B 8, enough.
    ''' </summary>
    <Fact>
    Public Sub PREHLED_VYROBY_RefusesAProductWithoutEnoughComponents()
        Vyrobek()
        Using f As New IxleZa.Prevod.FDVyrobit(-1, SkladZdroj)
            f.Show()
            Application.DoEvents()
            Vybrat(f, 6)
            Assert.Equal("Pro některé položky není dostatečná zásoba", Find(Of Control)(f, "lblResult").Text)
            Dim Dily = Find(Of UltraGrid)(f, "IxleZaGrid1").Rows(0).ChildBands(0).Rows.Cast(Of UltraGridRow).OrderBy(Function(r) CDbl(r.Cells("Potreba").Value)).ToList
            Assert.Equal({8.0, 10.0}, Dily.Select(Function(r) CDbl(r.Cells("Dispozice").Value)))
            Assert.Equal({1, 0}, Dily.Select(Function(r) CInt(r.Cells("State").Value)))
            Assert.False(Find(Of Control)(f, "btnVyrobit").Enabled)
            Assert.Equal(10.0, Skladem(SkladZdroj, ProduktA))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Vyroba WHERE ID_Sklad=@p0", SkladZdroj)))
        End Using
    End Sub
End Class
