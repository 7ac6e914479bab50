Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 008 Sklad's screens on the SQL Server stand-in: SKLAD_PODKARTY, the stock-card list of the
''' session's warehouse (frmList_Karty: stock, reservations, what is free; a card deleted only
''' without movements; the card's check of its stock against its movements, tools_FIFO_Recount),
''' and EXPEDICE, the dispatch preparation (PripravaVydeje with the order list pv_Objednavky and the
''' order detail pv_Detail), which issues a customer order's items to be dispatched on a delivery
''' note (Core Warehouse.Vydejka.CreateFromOrder).
''' </summary>
<Collection("Start")>
Public Class SkladKartyTests
    Implements IDisposable

    Private ReadOnly Odberatel As Integer
    Private ReadOnly Produkt As Integer
    Private ReadOnly Karta As Integer
    Private Objednavka As Integer = -1

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Odberatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, ID_Mena) VALUES (N'T008K odběratel', 1); SELECT SCOPE_IDENTITY()"))
        Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level) VALUES ('T008K-1', 1); SELECT SCOPE_IDENTITY()"))
        Karta = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO) VALUES (1, @ID, 4); SELECT SCOPE_IDENTITY()", Produkt))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID IN (SELECT ID_Prijemka FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID)", Karta)
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID", Karta)
        Value("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", Objednavka)
        Value("DELETE FROM OBJEDNAVKY WHERE ID=@ID", Objednavka)
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt=@ID", Produkt)
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T008K%'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Odberatel)
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='0' WHERE SET_ID=30000010 AND SET_IDUser=1")
        Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=100008001")
        Value("DELETE FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=@ID", Produkt)
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", Odberatel)
        Value("DELETE FROM DOKLADY_Prevody WHERE ID IN (SELECT ID_Prevod FROM DOKLADY_Prevody_Polozky WHERE Z_ID_SkladKarta=@ID)", Karta)
        Value("DELETE FROM DOKLADY_Prevody_Polozky WHERE Z_ID_SkladKarta=@ID", Karta)
    End Sub

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    ''' <summary>Answers each message box with Answer while Action runs.</summary>
    Private Shared Sub Answering(Answer As DialogResult, Action As Action)
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick, Sub()
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                      If f IsNot Nothing Then f.DialogResult = Answer
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
    End Sub

    ''' <summary>Opens SKLAD_PODKARTY as 020's MainForm.RunModuleInternal does (right 137, frmList_Karty).</summary>
    Private Shared Function SeznamKaret() As IxleZa.Sklad.frmList_Karty
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(137))
        Dim F As New IxleZa.Sklad.frmList_Karty With {.ModuleKey = "SKLAD_PODKARTY"}
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    Private Shared Function Radek(Grd As Core.IxleZaGrid, ID As Integer) As UltraGridRow
        Return Grd.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CInt(r.Cells("ID").Value) = ID)
    End Function

    ''' <summary>SKLAD_PODKARTY lists the card with its stock, reservation and what is free.</summary>
    <Fact>
    Public Sub SkladPodkarty_ListsCardsOfWarehouse()
        Value("UPDATE SKLAD_Karty SET MJ_Rezervace=1 WHERE ID=@ID", Karta)
        Using F = SeznamKaret()
            Dim Grd = Find(Of Core.IxleZaGrid)(F, "IxleZaGrid1")
            WaitFor(Function() Radek(Grd, Karta) IsNot Nothing)
            Dim R = Radek(Grd, Karta)
            Assert.Equal("T008K-1", CStr(R.Cells("Kod_Zbozi").Value))
            Assert.Equal(4.0, CDbl(R.Cells("MJ_Skladem").Value))
            Assert.Equal(3.0, CDbl(R.Cells("MJ_Dispozice").Value))
        End Using
    End Sub

    ''' <summary>
    ''' SKLAD_PODKARTY's Edit opens the stock card (through PCLKarty, as MapClasses hands it to Core):
    ''' its code, stock, what is free and, on its movements tab, the item a dispatch issued from it;
    ''' its print (Tisk_SkladovaKarta) previews that card on db/'s stock-card form.
    ''' </summary>
    <Fact>
    Public Sub SkladPodkarty_OpensStockCardWithMovements()
        Core.NETCore.Warehouse.SkladoveKarty.Karta.SetNew(IxleZa.Sklad.PCLKarty.GetNew)
        Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(1)
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='1' WHERE SET_ID=30000010 AND SET_IDUser=1")
        ObjednavkaKExpedici(1)
        Expedovat()
        Using F = SeznamKaret()
            Dim Grd = Find(Of Core.IxleZaGrid)(F, "IxleZaGrid1")
            WaitFor(Function() Radek(Grd, Karta) IsNot Nothing)
            Radek(Grd, Karta).Selected = True
            ClickTool(F, "Edit")
        End Using
        Using K = Application.OpenForms.OfType(Of IxleZa.Sklad.frmSkladovaKarta).Last
            Assert.Equal("T008K-1", Find(Of Control)(K, "lblKodProduktu").Text)
            Assert.Equal(Format(3.0, "#0.0"), Find(Of Control)(K, "Lbl_AktualniMn").Text)
            Dim Pohyby = Find(Of Core.IxleZaGrid)(Find(Of IxleZa.Sklad.ctlPohyb_Karta)(K, "CtlPohyb_Karta1"), "IxleZaGrid1")
            Dim Pohyb = Pohyby.Rows.Cast(Of UltraGridRow).Single
            Assert.Equal(1.0, CDbl(Pohyb.Cells("Mnozstvi_Vydej").Value))
            Assert.Equal(CStr(Value("SELECT Cislo FROM DOKLADY_Prijemky WHERE ID_Objednavka=@ID", Objednavka)), CStr(Pohyb.Cells("Cislo").Value))
            Find(Of Ixleza.Controls.IStandardButton)(K, "BtnPrint").PerformClick()
            Assert.Equal({Karta}, VydejDokladyTests.Nahledu())
        End Using
    End Sub

    ''' <summary>A card with a movement is not deleted; one without movements and stock is, after Yes.</summary>
    <Fact>
    Public Sub SkladPodkarty_DeletesOnlyCardWithoutMovements()
        ObjednavkaKExpedici(1)
        Expedovat()
        Dim Prazdna = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO) VALUES (1, @ID, 0); SELECT SCOPE_IDENTITY()", Produkt))
        Using F = SeznamKaret()
            Dim Grd = Find(Of Core.IxleZaGrid)(F, "IxleZaGrid1")
            WaitFor(Function() Radek(Grd, Prazdna) IsNot Nothing)
            For Each ID In {Karta, Prazdna}
                Grd.Selected.Rows.Clear()
                Radek(Grd, ID).Selected = True
                Answering(DialogResult.Yes, Sub() ClickTool(F, "Delete"))
            Next
        End Using
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM SKLAD_Karty WHERE ID=@ID", Karta)))
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM SKLAD_Karty WHERE ID=@ID", Prazdna)))
    End Sub

    ''' <summary>A selection of two cards where the later one still has stock is not deleted, neither card.</summary>
    <Fact>
    Public Sub SkladPodkarty_DeleteKeepsASelectionWithANonDeletableCard()
        Dim Prazdna = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO) VALUES (1, @ID, 0); SELECT SCOPE_IDENTITY()", Produkt))
        Using F = SeznamKaret()
            Dim Grd = Find(Of Core.IxleZaGrid)(F, "IxleZaGrid1")
            WaitFor(Function() Radek(Grd, Prazdna) IsNot Nothing)
            ' The card listed first is deletable (no stock, no movement), the one listed after it has stock.
            Dim Radky = {Radek(Grd, Karta), Radek(Grd, Prazdna)}.OrderBy(Function(r) r.Index).ToList
            Value("UPDATE SKLAD_Karty SET MJ_FIFO=0 WHERE ID=@ID", CInt(Radky(0).Cells("ID").Value))
            Value("UPDATE SKLAD_Karty SET MJ_FIFO=4 WHERE ID=@ID", CInt(Radky(1).Cells("ID").Value))
            Grd.Selected.Rows.Clear()
            Radky.ForEach(Sub(r) r.Selected = True)
            Answering(DialogResult.Yes, Sub() ClickTool(F, "Delete"))
        End Using
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM SKLAD_Karty WHERE ID_Produkt=@ID", Produkt)))
    End Sub

    ''' <summary>
    ''' The stock card's tool tools_FIFO_Recount, the card opened by a double-click in SKLAD_PODKARTY
    ''' (PCLKarty, inside the main window); returns the texts of the message boxes it shows.
    ''' </summary>
    Private Function KontrolaKarty() As List(Of String)
        Core.NETCore.Warehouse.SkladoveKarty.Karta.SetNew(IxleZa.Sklad.PCLKarty.GetNew)
        Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(1)
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='1' WHERE SET_ID=30000010 AND SET_IDUser=1")
        Using F = SeznamKaret()
            Dim Grd = Find(Of Core.IxleZaGrid)(F, "IxleZaGrid1")
            WaitFor(Function() Radek(Grd, Karta) IsNot Nothing)
            Radek(Grd, Karta).Selected = True
            GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grd, {New DataGridViewCellEventArgs(0, Radek(Grd, Karta).Index)})
        End Using
        Using K = Application.OpenForms.OfType(Of IxleZa.Sklad.frmSkladovaKarta).Last
            Return ErrorBoxes(Sub() ClickTool(K, "tools_FIFO_Recount"))
        End Using
    End Function

    ''' <summary>A posted receipt of Mnozstvi pieces on the card (Core Warehouse.Prijemka, as 009's frmFastAdd and 061 write it).</summary>
    Private Sub Prijem(Mnozstvi As Double)
        Dim ID = Core.NETCore.Warehouse.Prijemka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Odberatel, -1, Core.NETCore.Warehouse.Enums.DruhPrijmu.BeznyPrijem, Now)
        Assert.True(Core.NETCore.Warehouse.Prijemka.CreateItem(ID, Produkt, Karta, 1, Mnozstvi, "", 20, 20, 0) > 0)
    End Sub

    ''' <summary>
    ''' After the program's postings the card's check agrees and changes nothing: a receipt of 10, an
    ''' invoice's write-off of 2 (Doklad.ZapsatNaSklad), an issue note of 2 posted and cancelled
    ''' (Vydejka.Storno, as Vydejka_Storno), a transfer of 3 to another warehouse (Transfer.CreateItem,
    ''' as 009's frmPrevodChyb), a received invoice's item of 5 not taken in and a credit note's item
    ''' of -2 (CopyItemOut, as 052's credit-note editor) leave 5.
    ''' </summary>
    <Fact>
    Public Sub SkladovaKarta_FIFORecountAgreesAfterThePostings()
        Dim S = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        Value("UPDATE SKLAD_Karty SET MJ_FIFO=0 WHERE ID=@ID", Karta)
        Prijem(10)
        Dim Faktura = Core.NETCore.Doklady.Vydane.Doklad.Create(New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions With {.IDPartner = Odberatel, .IDPrijemce = Odberatel})
        Dim Polozka = Core.NETCore.Doklady.Vydane.Polozka.CreateItemOtherCurrency(S, Faktura, Produkt, -1, -1, 2, "", 40, 100, 100, 1, 0, True, -1, False, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1)
        Assert.True(Core.NETCore.Doklady.Vydane.Doklad.ZapsatNaSklad(S, Faktura, False))
        Dim Vydejka = Core.NETCore.Warehouse.Vydejka.Create(S, Odberatel, Odberatel, Core.NETCore.Warehouse.Enums.DruhVydeje.VydejkaMaterial, 1, False, -1)
        Assert.True(Core.NETCore.Warehouse.Vydejka.CreateItem(S, Vydejka, Produkt, Karta, 1, 2, "", 40, 60, 60, 1, 0, False, -1, True) > 0)
        Assert.True(Core.NETCore.Warehouse.Vydejka.Storno(Vydejka, "Zákazník odstoupil", True))
        Core.NETCore.Warehouse.Transfer.CreateItem(S, Core.NETCore.Warehouse.Transfer.Create(S, 1, 2, ""), Karta, 1, 2, 3, "")
        Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_Produkt, ID_SkladKarta, Mnozstvi_Prijem, PrijmoutNaSklad) VALUES (-1, 1, @ID, " & Karta & ", 5, 1)", Produkt)
        Dim Dobropis = Core.NETCore.Doklady.Vydane.Doklad.Create(New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions With {.DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Dobropis, .IDPartner = Odberatel, .IDPrijemce = Odberatel})
        Core.NETCore.Doklady.Vydane.Polozka.CopyItemOut(S, Polozka, Dobropis, True, 0, -1, -1, 2)
        Assert.Equal(5.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", Karta)))

        Assert.Equal({"Stav karet souhlasí s jejich pohyby."}, KontrolaKarty())
        Assert.Equal(5.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", Karta)))
    End Sub

    ''' <summary>A card whose stock was changed by hand (7 against a receipt of 10) is reported and set to 10.</summary>
    <Fact>
    Public Sub SkladovaKarta_FIFORecountSetsAChangedCardToItsMovements()
        Value("UPDATE SKLAD_Karty SET MJ_FIFO=0 WHERE ID=@ID", Karta)
        Prijem(10)
        Value("UPDATE SKLAD_Karty SET MJ_FIFO=7 WHERE ID=@ID", Karta)
        Assert.Equal({"Stav karet nesouhlasí s pohyby (karta: stav / pohyby):" & vbCrLf & Karta & ": 7 / 10" & Environment.NewLine}, KontrolaKarty())
        Assert.Equal(10.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", Karta)))
    End Sub

    ''' <summary>
    ''' SKLAD_PODKARTY's NavrhnoutPrevod proposes a transfer of the chosen card's stock to the warehouse
    ''' picked in Core's chooser: the item goes from the card to the product's card there (made anew).
    ''' </summary>
    <Fact>
    Public Sub SkladPodkarty_NavrhnoutPrevod_ProposesTheCardsStockForTheChosenWarehouse()
        Dim Sklad = CInt(Value("INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Stredisko, Number, Name, Archivace, IsMainStock) VALUES (1, N'T08K', N'Sklad T008K', 0, 0); SELECT SCOPE_IDENTITY()"))
        Try
            Using F = SeznamKaret()
                Dim Grd = Find(Of Core.IxleZaGrid)(F, "IxleZaGrid1")
                WaitFor(Function() Radek(Grd, Karta) IsNot Nothing)
                Radek(Grd, Karta).Selected = True
                Assert.Empty(ErrorBoxes(Sub() ClickTool(F, "NavrhnoutPrevod"),
                                        Sub(Dlg)
                                            Dim Sklady = Dlg.Controls.OfType(Of ListBox).SingleOrDefault
                                            If Sklady Is Nothing Then Dlg.Close() : Return
                                            Sklady.SelectedIndex = Sklady.Items.Cast(Of KeyValuePair(Of Integer, String)).ToList.FindIndex(Function(i) i.Key = Sklad)
                                            Dlg.Controls.OfType(Of Button).Single.PerformClick()
                                        End Sub))
            End Using
            For Each Okno In Application.OpenForms.OfType(Of IxleZa.Prevod.FrmPrevod).ToList
                Okno.Close()
            Next
            Assert.Equal("4 " & Sklad, Value("SELECT convert(varchar(10), P.Mnozstvi) + ' ' + convert(varchar(10), C.ID_Sklad) FROM DOKLADY_Prevody_Polozky P JOIN SKLAD_Karty C ON C.ID=P.C_ID_SkladKarta AND C.ID_Produkt=" & Produkt & " WHERE P.Z_ID_SkladKarta=@ID", Karta))
        Finally
            Value("DELETE FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID", Sklad)
        End Try
    End Sub

    Private Shared Sub ClickTool(Owner As Control, Key As String)
        Dim Bar = DirectCast(Owner.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Owner), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    ''' <summary>A customer order in the session's warehouse: 5 ordered at 120, Expedovat to dispatch.</summary>
    Private Sub ObjednavkaKExpedici(Expedovat As Double)
        Objednavka = CInt(Value("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, Cislo_Objednavky, ID_Kontakt, ID_Prijemce, ID_Sklad, ID_Stredisko) VALUES (1, GetDate(), 'T008K-OBJ', @ID, @ID, 1, 1); SELECT SCOPE_IDENTITY()", Odberatel))
        Value("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Mnozstvi, Mnozstvi_Dodano, Mnozstvi_Expedovat, Cena_MJ_PoSleve) VALUES (@ID, " & Produkt & ", 5, 0, " & Expedovat & ", 120)", Objednavka)
    End Sub

    ''' <summary>
    ''' Opens EXPEDICE as 020's MainForm.RunModuleInternal does (right 273, PripravaVydeje), picks the
    ''' order in the list, leaves the delivery-note print unticked and presses Výdejka (and, after Znovu,
    ''' presses it again).
    ''' </summary>
    Private Sub Expedovat(Optional Znovu As Action = Nothing)
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(273))
        Using F As New IxleZa.Sklad.PripravaVydeje With {.ModuleKey = "EXPEDICE"}
            F.Show()
            Application.DoEvents()
            Dim Grd = Find(Of Core.IxleZaGrid)(Find(Of IxleZa.Sklad.pv_Objednavky)(F, "Pv_Objednavky1"), "Grd")
            Grd.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = Objednavka).Selected = True
            Dim Detail = Find(Of IxleZa.Sklad.pv_Detail)(F, "Pv_Detail1")
            Assert.Equal("T008K-OBJ", Find(Of Control)(Detail, "LblCislo").Text)
            Find(Of CheckBox)(Detail, "chkNabizetTiskVydejky").Checked = False
            Find(Of Button)(Detail, "BtnVydejka").PerformClick()
            If Znovu IsNot Nothing Then
                Znovu()
                Find(Of Button)(Detail, "BtnVydejka").PerformClick()
            End If
        End Using
    End Sub

    ''' <summary>EXPEDICE issues the order's 3 pieces to dispatch on a delivery note for the customer.</summary>
    <Fact>
    Public Sub Expedice_IssuesOrderItemsOnDeliveryNote()
        ObjednavkaKExpedici(3)
        Expedovat()
        Dim Vydejka = CInt(Value("SELECT ID FROM DOKLADY_Prijemky WHERE ID_Objednavka=@ID", Objednavka))
        Assert.Equal(Odberatel, CInt(Value("SELECT ID_Dodavatel FROM DOKLADY_Prijemky WHERE ID=@ID", Vydejka)))
        Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi_Vydej FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID", Vydejka)))
        Assert.Equal(120.0, CDbl(Value("SELECT Cena_MJ_PoSleve FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID", Vydejka)))
        Assert.Equal(1.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", Karta)))
        Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi_Dodano FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", Objednavka)))
        Assert.Equal(0.0, CDbl(Value("SELECT Mnozstvi_Expedovat FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", Objednavka)))
    End Sub

    ''' <summary>
    ''' With the setting to update the price on delivery (100008001), the detail ticks its option and
    ''' the delivery note takes the product's counter price (150) instead of the order's (120).
    ''' </summary>
    <Fact>
    Public Sub Expedice_UpdatedPriceTakesCounterPrice()
        Value("INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (100008001, '1')")
        Value("INSERT INTO SKLAD_Produkty_Ceny (ID_Produkt, ID_Hladina, ID_Area, Cena_Prodejni) VALUES (@ID, 0, -1, 150)", Produkt)
        ObjednavkaKExpedici(2)
        Expedovat()
        Assert.Equal(150.0, CDbl(Value("SELECT Cena_MJ_PoSleve FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID", Karta)))
    End Sub

    ''' <summary>An item to dispatch beyond the stock (5 against 4 on the card) stops the delivery note.</summary>
    <Fact>
    Public Sub Expedice_ShortStockMakesNoDeliveryNote()
        ObjednavkaKExpedici(5)
        Expedovat()
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Prijemky WHERE ID_Objednavka=@ID", Objednavka)))
        Assert.Equal(4.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", Karta)))
    End Sub

    ''' <summary>Once the stock is made up (5 on the card), a second Výdejka issues the order despite the earlier warning.</summary>
    <Fact>
    Public Sub Expedice_StockMadeUpAfterTheWarningIssues()
        ObjednavkaKExpedici(5)
        Expedovat(Sub() Value("UPDATE SKLAD_Karty SET MJ_FIFO=5 WHERE ID=@ID", Karta))
        Assert.Equal(5.0, CDbl(Value("SELECT Mnozstvi_Vydej FROM DOKLADY_Polozky WHERE ID_Prijemka=(SELECT ID FROM DOKLADY_Prijemky WHERE ID_Objednavka=@ID)", Objednavka)))
    End Sub
End Class
