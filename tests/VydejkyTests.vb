Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' 052 Vydej, delivery notes and receipts, on the SQL Server stand-in: the tool Uhradit_Rozvoz
''' (frmUhradaParagonu), the delivery cash desk that pays ticked documents with cash vouchers
''' (Core Pokladna.PokladniDoklad.Create and the payment it books in DOKLADY_Uhrady), and the
''' print and cancellation of a delivery note (Tisk_Vydejka, Vydejka_Storno, Core Warehouse.Vydejka),
''' SPRAVCE_FAKTURACE, the automatic invoicing of dispatched delivery notes (FrmFakturace_Automaticka),
''' and VYDEJKY, the delivery-note list (frmVydejky, ctlVydejky) with manual invoicing (FrmFakturace).
''' </summary>
<Collection("Start")>
Public Class VydejkyTests
    Implements IDisposable

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Value("UPDATE UZIVATELE SET Is_Pokladna=1 WHERE ID=1")
    End Sub

    Private ReadOnly Karty As New List(Of Integer)
    Private Report As Integer = -1
    Private Doprava As Integer = -1

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM DOKLADY WHERE ID IN (SELECT ID_Doklad FROM DOKLADY_Prijemky WHERE ID_Doprava=@ID)", Doprava)
        Value("DELETE FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID=@ID", Doprava)
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy=N'T052B odběratel'")
        Value("DELETE FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID", Report)
        Value("DELETE FROM PRINT_Report WHERE ID=@ID", Report)
        For Each K In Karty
            Value("DELETE FROM DOKLADY_Prijemky WHERE ID IN (SELECT ID_Prijemka FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID)", K)
            Value("DELETE FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID", K)
            Value("DELETE FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=(SELECT ID_Produkt FROM SKLAD_Karty WHERE ID=@ID)", K)
            Value("DELETE FROM SKLAD_Produkty WHERE ID=(SELECT ID_Produkt FROM SKLAD_Karty WHERE ID=@ID)", K)
            Value("DELETE FROM SKLAD_Karty WHERE ID=@ID", K)
        Next
        Value("DELETE FROM DOKLADY_Uhrady WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE Cislo_Dokladu LIKE N'T052B-%')")
        Value("DELETE FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE Cislo_Dokladu LIKE N'T052B-%')")
        Value("DELETE FROM DOKLADY WHERE Cislo_Dokladu LIKE N'T052B-%'")
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt IN (SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy=N'T052D odběratel')")
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy=N'T052D odběratel'")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi=N'T052D-DPH'")
        Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=100045021")
        Value("UPDATE UZIVATELE SET Is_Pokladna=NULL WHERE ID=1")
    End Sub

    ''' <summary>An unpaid issued document of kind Druh (6 receipt, 8 correction) in this centre.</summary>
    Private Shared Function Doklad(Druh As Integer, Castka As Double, Cislo As String) As Integer
        Return CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Cislo_Dokladu, Castka, Castka_Cizi, ID_Mena, ID_Stredisko, Rozvoz) VALUES (2, " & Druh & ", GetDate(), N'" & Cislo & "', " & Castka & ", " & Castka & ", 1, 1, 1); SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>
    ''' Opens Uhradit_Rozvoz as 020 does, ticks the document's row and pays it; gives the name of the
    ''' print dialog of the cash vouchers, which is closed, or Nothing when none opened.
    ''' </summary>
    Private Shared Function Uhradit(ID As Integer) As String
        Dim Tisk As String = Nothing
        Assert.True(Core.NETCore.Users.User.MaPokladnu)
        Using Frm As New IxleZa.Vydej.frmUhradaParagonu
            Frm.Show()
            Application.DoEvents()
            Dim Tree = Find(Of UltraTree)(Frm, "treeFakturace")
            Dim Cell = Tree.Nodes(CStr(ID)).Cells("uhradit")
            Cell.EnterEditMode()
            Cell.Editor.Text = "1"
            Cell.ExitEditMode()
            Dim Btn = Find(Of Ixleza.Controls.IStandardButton)(Frm, "btnParagon")
            Assert.True(Btn.Enabled)
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          Dim Dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(d) d.Visible AndAlso d.Modal)
                                          If Dlg Is Nothing Then Return
                                          Tisk = Dlg.GetType.Name
                                          Dlg.Close()
                                      End Sub
                Tick.Start()
                Btn.PerformClick()
                Tick.Stop()
            End Using
            Application.DoEvents()
            Assert.False(Tree.Nodes.Exists(CStr(ID)))
        End Using
        Return Tisk
    End Function

    ''' <summary>A receipt ticked in Uhradit_Rozvoz gets an income cash voucher and is paid in full.</summary>
    <Fact>
    Public Sub UhraditRozvoz_PaysTheTickedReceiptWithAnIncomeVoucher()
        Dim ID = Doklad(6, 500, "T052B-P1")
        Assert.Null(Uhradit(ID))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad=@ID AND ID_Druh=1 AND Castka=500", ID)))
        Assert.Equal(Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno, Core.NETCore.Doklady.UniversalController.Castka(ID).Uhrada)
    End Sub

    ''' <summary>
    ''' A correction is paid back with an expense voucher (the default of its setting), which the
    ''' vouchers' print dialog then offers.
    ''' </summary>
    <Fact>
    Public Sub UhraditRozvoz_PaysACorrectionWithAnExpenseVoucher()
        Dim ID = Doklad(8, -120, "T052B-K1")
        Assert.Equal("frmTiskPokladnichDokladu", Uhradit(ID))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad=@ID AND ID_Druh=2 AND Castka=120", ID)))
    End Sub

    ''' <summary>A document paid already gets no second cash voucher.</summary>
    <Fact>
    Public Sub PokladniDoklad_PaidDocumentGetsNoVoucher()
        Dim ID = Doklad(6, 80, "T052B-P2")
        Value("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka, Castka_Cizi) VALUES (@ID, getdate(), 80, 80)", ID)
        Assert.Equal(-1, Core.NETCore.Pokladna.PokladniDoklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, Core.NETCore.Pokladna.PokladniDoklad.TypRadyPD.Rozvoz, True, 0, -1))
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad=@ID", ID)))
    End Sub

#Region "Delivery note cancellation"
    ''' <summary>A product in stock: its stock card in the session's warehouse with Stav pieces.</summary>
    Private Function Karta(Kod As String, Stav As Double) As Integer
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (2, N'" & Kod & "') SELECT SCOPE_IDENTITY()"))
        Dim ID = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, " & Stav & ", 40) SELECT SCOPE_IDENTITY()", Produkt))
        Karty.Add(ID)
        Return ID
    End Function

    Private Shared Function Stav(Karta As Integer) As Double
        Return CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", Karta))
    End Function

    ''' <summary>
    ''' A delivery note of two items (2 pieces each) of cards K1 and K2 made as PCLVydejky.Add makes
    ''' it (Core Warehouse.Vydejka.Create, CreateItem, issued from the cards).
    ''' </summary>
    Private Shared Function Vydejka(K1 As Integer, K2 As Integer, Optional Odberatel As Integer = 1) As Integer
        Dim Session = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        Dim ID = Core.NETCore.Warehouse.Vydejka.Create(Session, Odberatel, Odberatel, Core.NETCore.Warehouse.Enums.DruhVydeje.VydejkaMaterial, 1, False, -1, New Core.NETCore.Warehouse.Vydejka.CreateOptions)
        For Each k In {K1, K2}
            Dim Produkt = CInt(Value("SELECT ID_Produkt FROM SKLAD_Karty WHERE ID=@ID", k))
            Assert.True(Core.NETCore.Warehouse.Vydejka.CreateItem(Session, ID, Produkt, k, 1, 2, "", 40, 60, 60, 1, 0, False, -1, True) > 0)
        Next
        Return ID
    End Function

    ''' <summary>
    ''' Tisk_Vydejka prints the note with the chosen report through the print server's queue, marks
    ''' it printed and keeps the report as its last one.
    ''' </summary>
    <Fact>
    Public Sub TiskVydejka_QueuesTheNoteAndMarksItPrinted()
        Dim ID = Vydejka(Karta("T052B-T1", 4), Karta("T052B-T2", 4))
        Report = CInt(Value("INSERT INTO PRINT_Report (ID_Skupina, Nazev, SortIndex, Copies) VALUES (10, N'T052B výdejka', 0, 1) SELECT SCOPE_IDENTITY()"))
        Using Frm As New IxleZa.Vydej.Tisk_Vydejka(ID)
            Frm.Show()
            Dim Cbo = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Frm, "CboDokument")
            Cbo.SelectedItem = Cbo.Items.Cast(Of Infragistics.Win.ValueListItem).First(Function(x) CInt(x.DataValue) = Report)
            Find(Of Ixleza.Controls.IStandardButton)(Frm, "BtnTisk").PerformClick()
            Application.DoEvents()
        End Using
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID", Report)))
        Assert.True(Core.NETCore.Warehouse.Vydejka.Tisknuto(ID))
        Assert.Equal(Report, Core.NETCore.Warehouse.Vydejka.IDLastReport(ID))
    End Sub

    ''' <summary>
    ''' A delivery note of two items lowers stock; its cancellation in Vydejka_Storno with a reason
    ''' returns it.
    ''' </summary>
    <Fact>
    Public Sub VydejkaStorno_CancelsTheNoteAndReturnsItsItemsToStock()
        Dim K1 = Karta("T052B-V1", 10), K2 = Karta("T052B-V2", 5)
        Dim ID = Vydejka(K1, K2)
        Assert.Equal({8.0, 3.0}, {Stav(K1), Stav(K2)})

        Using Frm As New IxleZa.Vydej.Vydejka_Storno(ID, True)
            Frm.Show()
            Find(Of Ixleza.Controls.ITextEditor)(Frm, "TxtDuvod").Text = "Zákazník odstoupil"
            Find(Of Ixleza.Controls.IStandardButton)(Frm, "BtnOK").PerformClick()
            Application.DoEvents()
        End Using
        Assert.Equal({10.0, 5.0}, {Stav(K1), Stav(K2)})
        Assert.Equal("Zákazník odstoupil", CStr(Value("SELECT Je_Storno_Duvod FROM DOKLADY_Prijemky WHERE ID=@ID", ID)))
        ' A second cancellation changes nothing.
        Assert.False(Core.NETCore.Warehouse.Vydejka.Storno(ID, "znovu", True))
        Assert.Equal(10.0, Stav(K1))
    End Sub

    ''' <summary>Without a reason Vydejka_Storno says so and stays open; the note stays issued.</summary>
    <Fact>
    Public Sub VydejkaStorno_RefusesACancellationWithoutReason()
        Dim K1 = Karta("T052B-R1", 3)
        Dim ID = Vydejka(K1, Karta("T052B-R2", 3))
        Dim Zpravy As New List(Of String)
        Using Frm As New IxleZa.Vydej.Vydejka_Storno(ID, True)
            Frm.Show()
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          Dim Dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(d) d.Visible AndAlso d.Modal)
                                          If Dlg Is Nothing Then Return
                                          Zpravy.Add(Dlg.GetType.Name)
                                          Dlg.Close()
                                      End Sub
                Tick.Start()
                Find(Of Ixleza.Controls.IStandardButton)(Frm, "BtnOK").PerformClick()
                Tick.Stop()
            End Using
            Application.DoEvents()
            Assert.True(Frm.Visible)
        End Using
        Assert.Single(Zpravy)
        Assert.Equal(1.0, Stav(K1))
        Assert.Equal(0, CInt(Value("SELECT isnull(Je_Storno,0) FROM DOKLADY_Prijemky WHERE ID=@ID", ID)))
    End Sub
#End Region

#Region "Automatic invoicing"
    ''' <summary>
    ''' SPRAVCE_FAKTURACE (FrmFakturace_Automaticka) refreshed; Vybrat selects a row of its grid, and Start
    ''' invoices it, each question answered Yes. Returns the type names of the questions.
    ''' </summary>
    Private Shared Function FakturovatAutomaticky(Vybrat As Action(Of Core.IxleZaGrid)) As List(Of String)
        Dim Zpravy As New List(Of String)
        Using Frm As New IxleZa.Vydej.FrmFakturace_Automaticka
            Frm.Show()
            Find(Of Ixleza.Controls.IStandardButton)(Frm, "BtnRefresh").PerformClick()
            Application.DoEvents()
            Vybrat(Find(Of Core.IxleZaGrid)(Frm, "Grd"))
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          Dim Dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(d) d.Visible AndAlso d.Modal)
                                          If Dlg Is Nothing Then Return
                                          Zpravy.Add(Dlg.GetType.Name)
                                          Dlg.DialogResult = DialogResult.Yes
                                      End Sub
                Tick.Start()
                Find(Of Ixleza.Controls.IStandardButton)(Frm, "BtnStart").PerformClick()
                Tick.Stop()
            End Using
            Application.DoEvents()
        End Using
        Return Zpravy
    End Function

    ''' <summary>
    ''' SPRAVCE_FAKTURACE lists a not yet invoiced delivery note, made as VYDEJKY makes it (dispatched today,
    ''' the date left untouched), under its customer; Start
    ''' (answered Yes) makes one invoice of the customer's notes and moves their items onto it.
    ''' </summary>
    <Fact>
    Public Sub SpravceFakturace_InvoicesTheDispatchedNotesOfACustomer()
        Dim Odberatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy) VALUES (N'T052B odběratel') SELECT SCOPE_IDENTITY()"))
        Dim ID = Vydejka(Karta("T052B-F1", 6), Karta("T052B-F2", 6), Odberatel)
        Doprava = CInt(Value("INSERT INTO DOPRAVA_CIS_SkupinyDoprav (NazevDopravy) VALUES (N'T052B doprava') SELECT SCOPE_IDENTITY()"))
        Value("UPDATE DOKLADY_Prijemky SET ID_Doprava=" & Doprava & ", ID_FormaUhrady=1 WHERE ID=@ID", ID)
        Dim Zpravy = FakturovatAutomaticky(Sub(Grd) Grd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CInt(r.Cells("ID_Doprava").Value) = Doprava).Selected = True)
        Assert.Single(Zpravy)
        Dim Faktura = Core.NETCore.Warehouse.Vydejka.IDDoklad(ID)
        Assert.True(Faktura > 0)
        Assert.Equal(1, CInt(Value("SELECT ID_DruhDokladu FROM DOKLADY WHERE ID=@ID", Faktura)))
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", Faktura)))
        ' Two items of 2 pieces at the selling price 60 (40 is their stock price), totalled once the notes are on the invoice.
        Assert.Equal(240.0, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID", Faktura)))
        Assert.Equal(Doprava, CInt(Value("SELECT ID_Doprava FROM DOKLADY WHERE ID=@ID", Faktura)))
    End Sub

    ''' <summary>
    ''' A note without transport (its group listed with -1 for it) is found again by Start and invoiced.
    ''' </summary>
    <Fact>
    Public Sub SpravceFakturace_InvoicesANoteWithoutTransport()
        Dim Odberatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy) VALUES (N'T052D odběratel') SELECT SCOPE_IDENTITY()"))
        Dim ID = Vydejka(Karta("T052D-F1", 6), Karta("T052D-F2", 6), Odberatel)
        FakturovatAutomaticky(Sub(Grd)
                                  Dim Radek = Grd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CInt(r.Cells("ID_Dodavatel").Value) = Odberatel)
                                  Assert.Equal(-1, CInt(Radek.Cells("ID_Doprava").Value))
                                  Radek.Selected = True
                              End Sub)
        Assert.True(Core.NETCore.Warehouse.Vydejka.IDDoklad(ID) > 0)
    End Sub
#End Region

#Region "Delivery-note list and manual invoicing"
    ''' <summary>Opens VYDEJKY as 020's MainForm.RunModuleInternal does (right 360, frmVydejky).</summary>
    Private Shared Function OpenVydejky() As Form
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(360))
        Dim F As New IxleZa.Vydej.frmVydejky
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>A delivery note of a new customer, dispatched today, with two items of 2 pieces at 40.</summary>
    Private Function VydejkaOdberatele() As Integer
        Dim Odberatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, ID_Mena) VALUES (N'T052D odběratel', 1) SELECT SCOPE_IDENTITY()"))
        Dim ID = Vydejka(Karta("T052D-1", 6), Karta("T052D-2", 6), Odberatel)
        Value("UPDATE DOKLADY_Prijemky SET Datum_Expedice=getdate(), ID_Mena_Cizi=1 WHERE ID=@ID", ID)
        Value("UPDATE DOKLADY_Polozky SET Cena_Celkem_PoSleve_Cizi=Cena_Celkem_PoSleve WHERE ID_Prijemka=@ID", ID)
        Return ID
    End Function

    ''' <summary>
    ''' Selects the note's row in the list, runs the tool Realizace (manual invoicing, FrmFakturace)
    ''' and issues an invoice with btnFaktura; closes every message and gives their count.
    ''' </summary>
    Private Shared Function Fakturovat(ID As Integer) As Integer
        Dim Zpravy As Integer = 0
        Using F = OpenVydejky()
            Dim Grd = Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(F, "Grd")
            Grd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = ID).Selected = True
            Dim Ctl = Find(Of IxleZa.Vydej.ctlVydejky)(F, "AX_Seznam_Vydejky1")
            Dim Bar = DirectCast(Ctl.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Ctl), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {Bar.Tools("Realizace")})
            Application.DoEvents()
            Dim Ff = Application.OpenForms.OfType(Of IxleZa.Vydej.FrmFakturace).Single
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          Dim Dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(d) d.Visible AndAlso d.Modal)
                                          If Dlg Is Nothing Then Return
                                          Zpravy += 1
                                          Dlg.Close()
                                      End Sub
                Tick.Start()
                Find(Of Ixleza.Controls.IStandardButton)(Ff, "btnFaktura").PerformClick()
                Tick.Stop()
            End Using
            Application.DoEvents()
            Ff.Dispose()
        End Using
        Return Zpravy
    End Function

    ''' <summary>VYDEJKY lists a delivery note with its customer and its two items, not yet invoiced.</summary>
    <Fact>
    Public Sub VYDEJKY_ListsTheDeliveryNote()
        Dim ID = VydejkaOdberatele()
        Using F = OpenVydejky()
            Dim Grd = Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(F, "Grd")
            Dim R = Grd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(x) CInt(x.Cells("ID").Value) = ID)
            Assert.Equal("T052D odběratel", R.Cells("Dodavatel").Value.ToString)
            Assert.Equal(2, CInt(R.Cells("Polozky").Value))
            Assert.Equal("Nevyfakturováno", R.Cells("StavFakturace").Value.ToString)
        End Using
    End Sub

    ''' <summary>A note of three items, none invoiced, is listed as invoiced to 0 %.</summary>
    <Fact>
    Public Sub VYDEJKY_ListsANoteOfThreeUninvoicedItemsAsNotInvoiced()
        Dim ID = VydejkaOdberatele()
        Dim K3 = Karta("T052D-3", 6)
        Assert.True(Core.NETCore.Warehouse.Vydejka.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, CInt(Value("SELECT ID_Produkt FROM SKLAD_Karty WHERE ID=@ID", K3)), K3, 1, 2, "", 40, 60, 60, 1, 0, False, -1, True) > 0)
        Using F = OpenVydejky()
            Dim R = Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(F, "Grd").Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(x) CInt(x.Cells("ID").Value) = ID)
            Assert.Equal(3, CInt(R.Cells("Polozky").Value))
            Assert.Equal(0.0, CDbl(R.Cells("FakturaceProcenta").Value))
        End Using
    End Sub

    ''' <summary>
    ''' The receiver panel (ctlPrijemce) of a note whose receiver is its customer, loaded again as the
    ''' editor's reload loads it, keeps the address stored on the note.
    ''' </summary>
    <Fact>
    Public Sub Prijemce_KeepsTheNotesAddressWhenLoadedAgain()
        Dim ID = VydejkaOdberatele()
        Value("UPDATE DOKLADY_Prijemky SET ID_Prijemce=ID_Dodavatel, Adresa_PRJ_Nazev=N'T052D příjemce' WHERE ID=@ID", ID)
        Using F As New Form
            Dim Ctl As New IxleZa.Vydej.ctlPrijemce
            F.Controls.Add(Ctl)
            F.Show()
            Ctl.Nacist(ID, IxleZa.Vydej.ctlPrijemce.TableEnum.DOKLADY_Prijemky)
            Ctl.Nacist(ID, IxleZa.Vydej.ctlPrijemce.TableEnum.DOKLADY_Prijemky)
            Assert.Equal("T052D příjemce", Find(Of Ixleza.Controls.ITextEditor)(Ctl, "txtNazev").Text)
        End Using
    End Sub

    ''' <summary>Manual invoicing from the list makes an invoice of the note's items, dated of supply today.</summary>
    <Fact>
    Public Sub VYDEJKY_Realizace_InvoicesTheSelectedNote()
        Dim ID = VydejkaOdberatele()
        Fakturovat(ID)
        Dim Faktura = CInt(Value("SELECT max(ID_Doklad) FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID", ID))
        Assert.True(Faktura > 0)
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID AND isnull(ID_Doklad,-1)<>" & Faktura, ID)))
        Assert.Equal(1, CInt(Value("SELECT ID_DruhDokladu FROM DOKLADY WHERE ID=@ID", Faktura)))
        Assert.Equal(Date.Today, CDate(Value("SELECT DUZP FROM DOKLADY WHERE ID=@ID", Faktura)).Date)
    End Sub

    ''' <summary>A cash customer's invoice over the cash-invoice limit is refused with a message; nothing is invoiced.</summary>
    <Fact>
    Public Sub VYDEJKY_Realizace_RefusesACashInvoiceOverTheLimit()
        Value("INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (100045021, N'100')")
        Dim ID = VydejkaOdberatele()
        Assert.Equal(1, Fakturovat(ID))
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID AND ID_Doklad=-1", ID)))
    End Sub

    ''' <summary>
    ''' The list's tool ZmenitOdberatele (frmZmenaOdberatele) with its prices ticked gives a note of
    ''' two items (2 pieces, 21 %) the new customer, their payment method (2) and the selling price of
    ''' their price level 1 (80, not the base level's 100) with VAT: 2 x 160 + 2 x 33,60 in both currencies.
    ''' </summary>
    <Fact>
    Public Sub VYDEJKY_ZmenitOdberatele_GivesTheNoteTheCustomersPricesAndPaymentMethod()
        Dim K1 = Karta("T052D-Z1", 6), K2 = Karta("T052D-Z2", 6)
        Dim Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, ID_SazbaDPH) VALUES (1, N'T052D-DPH', 1) SELECT SCOPE_IDENTITY()"))
        Value("UPDATE SKLAD_Produkty SET ID_Parent=@ID WHERE Kod_Zbozi LIKE N'T052D-Z_'", Skupina)
        Dim ID = Vydejka(K1, K2)
        Dim Odberatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, CenovaSkupina, VychoziFormaUhrady) VALUES (N'T052B odběratel', 1, 2) SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SKLAD_Produkty_Ceny (ID_Produkt, ID_Hladina, Cena_Prodejni) SELECT ID_Produkt, 0, 100 FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID", ID)
        Value("INSERT INTO SKLAD_Produkty_Ceny (ID_Produkt, ID_Hladina, Cena_Prodejni) SELECT ID_Produkt, 1, 80 FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID", ID)
        Using F = OpenVydejky()
            Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(F, "Grd").Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = ID).Selected = True
            Dialogy(Sub() VydejkaEditorTests.ClickTool(Find(Of IxleZa.Vydej.ctlVydejky)(F, "AX_Seznam_Vydejky1"), "ZmenitOdberatele"),
                    Sub(Dlg)
                        Find(Of Ixleza.Partneri.ctlPartner)(Dlg, "AX_Zakaznik1").IDKontakt = Odberatel
                        Find(Of CheckBox)(Dlg, "chkUpdatePrices").Checked = True
                        Klik(Find(Of Control)(Dlg, "BtnOK"))
                    End Sub)
        End Using
        Assert.Equal({Odberatel, 2}, {Core.NETCore.Warehouse.Vydejka.IDOdberatel(ID), CInt(Value("SELECT ID_FormaUhrady FROM DOKLADY_Prijemky WHERE ID=@ID", ID))})
        Assert.Equal({320.0, 67.2, 320.0, 67.2}, {"Cena_Celkem_PoSleve", "Cena_Celkem_DPH", "Cena_Celkem_PoSleve_Cizi", "Cena_Celkem_DPH_Cizi"}.Select(Function(c) Math.Round(CDbl(Value("SELECT sum(" & c & ") FROM DOKLADY_Polozky WHERE ID_Prijemka=@ID", ID)), 2)))
    End Sub
#End Region
End Class
