Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 052 Vydej, issued invoices, on the SQL Server stand-in: an invoice of two items for a partner,
''' cancelled in the storno dialog (Doklad_Storno: sp_DOKLADY_Storno step by step, the items kept in
''' the removed-items list, the cancelled delivery notes' stock given back), and the dialog's
''' refusals of a paid invoice and of an empty reason.
''' </summary>
<Collection("Start")>
Public Class FakturyTests
    Implements IDisposable

    Private ReadOnly Partner As Integer
    Private ReadOnly Shown As New List(Of String)
    Private ReadOnly Watch As New Timer With {.Interval = 100}

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        ' The state the start leaves the program in.
        Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_WORKING
        Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, ID_Mena) VALUES (N'Odběratel Faktura 052', 0, 1); SELECT SCOPE_IDENTITY()"))
        ' A message box is noted and closed, so no test waits on it.
        AddHandler Watch.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.Contains("MessageBox")).ToList
                                       Shown.Add(f.Text)
                                       f.Close()
                                   Next
                               End Sub
        Watch.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Dispose()
        Dim Doklady As String = "(SELECT ID FROM DOKLADY WHERE ID_Kontakt=" & Partner & ")"
        Value("DELETE FROM DOKLADY_Polozky_Storno WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY_Uhrady WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY_CustomInfo WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=" & Partner)
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=" & Partner)
    End Sub

    ''' <summary>An invoice of the partner with two goods items (2 x 100 and 1 x 50), its total recalculated.</summary>
    Private Function Faktura() As Integer
        Dim ID = Core.NETCore.Doklady.Vydane.Doklad.Create(New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions With {.IDPartner = Partner, .IDPrijemce = Partner})
        Dim Session = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        For Each p In {(2.0, 100.0), (1.0, 50.0)}
            Core.NETCore.Doklady.Vydane.Polozka.CreateItemOtherCurrency(Session, ID, -1, -1, -1, p.Item1, "", 0, p.Item2, p.Item2, 1, 0, True, -1, False, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1)
        Next
        Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(ID)
        Return ID
    End Function

    ''' <summary>Opens the storno dialog of invoice ID for a new cancellation, types Duvod and presses OK.</summary>
    Private Function Stornovat(ID As Integer, Duvod As String) As Form
        Dim Frm As New IxleZa.Vydej.Doklad_Storno(ID, True)
        Frm.Show()
        Find(Of Control)(Frm, "cb_duvodstorna").Text = Duvod
        Find(Of Button)(Frm, "BtnOK").PerformClick()
        Application.DoEvents()
        Return Frm
    End Function

    ''' <summary>
    ''' Tisk_Faktura of a cash invoice, as the editor opens it: the invoice goes to the print server's
    ''' queue in the chosen form of print group 3 and is marked printed; paid in the cash register, it
    ''' gets an income voucher that pays it in full.
    ''' </summary>
    <Fact>
    Public Sub Tisk_PrintsTheInvoiceAndPaysItInTheCashRegister()
        Dim ID = Faktura()
        Value("UPDATE DOKLADY SET ID_FormaUhrady=1 WHERE ID=@ID", ID)
        Dim Pokladna = Value("SELECT Is_Pokladna FROM UZIVATELE WHERE ID=1")
        Dim IDReport = CInt(Value("INSERT INTO PRINT_Report (ID_Skupina, Nazev, SortIndex, Copies) VALUES (3, N'Faktura test 052', 0, 1); SELECT SCOPE_IDENTITY()"))
        ' The income voucher's form (print group 20), which the payment in the cash register needs.
        Dim IDPokladni = CInt(Value("INSERT INTO PRINT_Report (ID_Skupina, Nazev, SortIndex, Copies) VALUES (20, N'Příjmový doklad test 052', 0, 1); SELECT SCOPE_IDENTITY()"))
        Try
            Value("UPDATE UZIVATELE SET Is_Pokladna=1 WHERE ID=1")
            Using Frm As New IxleZa.Vydej.Tisk_Faktura(ID)
                Frm.Show()
                Application.DoEvents()
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Frm, "CboDokument").Value = IDReport
                Find(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(Frm, "chkNetisDokladProUcetnictvi").Checked = True
                Find(Of RadioButton)(Frm, "optUhradaPokladna").Checked = True
                Find(Of Button)(Frm, "BtnTisk").PerformClick()
                Application.DoEvents()
            End Using
            Assert.Equal(CStr(ID), CStr(Value("SELECT ReportQry FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID", IDReport)))
            Assert.Equal(1, CInt(Value("SELECT Printed FROM DOKLADY WHERE ID=@ID", ID)))
            Assert.Equal(250.0, CDbl(Value("SELECT Castka FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad=@ID", ID)))
            Assert.Equal(Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno, Core.NETCore.Doklady.UniversalController.Castka(ID).Uhrada)
        Finally
            Value("UPDATE UZIVATELE SET Is_Pokladna=" & If(IsDBNull(Pokladna), "NULL", CStr(Pokladna)) & " WHERE ID=1")
            Value("DELETE FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID; DELETE FROM PRINT_Report WHERE ID=@ID", IDReport)
            Value("DELETE FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID; DELETE FROM PRINT_Report WHERE ID=@ID", IDPokladni)
        End Try
    End Sub

    ''' <summary>
    ''' A text item added to the invoice in its dialog (Add_Polozka_text on a new item row, as the
    ''' item list makes it): name, quantity and price from the dialog and its price panel (ctlCeny).
    ''' A nameless item is refused and the dialog stays open; cancelled, the new row goes again.
    ''' </summary>
    <Fact>
    Public Sub Polozka_AddsATextItemAndRefusesOneWithoutAName()
        Dim ID = Faktura()
        For Each Nazev In {"Montáž", ""}
            Dim IDPolozka = Core.NETCore.Database.NewID("DOKLADY_Polozky")
            Value("UPDATE DOKLADY_Polozky SET ID_Typ=7, ID_Doklad=" & ID & ", ID_DruhPohybu=2, Kurz=1 WHERE ID=@ID", IDPolozka)
            Using Frm As New IxleZa.Vydej.Add_Polozka_text(IDPolozka, ID, 1, 1, Partner, 1, True, False, "", False)
                Frm.Show()
                Application.DoEvents()
                Find(Of Control)(Frm, "TxtPolozka").Text = Nazev
                Dim Ceny = Find(Of IxleZa.Vydej.ctlCeny)(Frm, "CtlCeny1")
                ' VAT rate 21 % and unit "kus", picked in the price panel.
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Ceny, "cboSazbaDPH").Value = 1
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Ceny, "cboMJednotky").Value = 3
                Ceny.Mnozstvi = 3
                Ceny.CenaMO = 40
                Find(Of Button)(Frm, "BtnOK").PerformClick()
                Application.DoEvents()
                If Nazev = "" Then
                    Assert.True(Frm.Visible)
                    Find(Of Button)(Frm, "BtnStorno").PerformClick()
                    Application.DoEvents()
                    Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
                Else
                    Assert.Equal("Montáž", CStr(Value("SELECT Nazev_2 FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
                    Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi_Vydej FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
                    Assert.Equal(120.0, CDbl(Value("SELECT Cena_Celkem_PoSleve FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)))
                End If
            End Using
        Next
        Assert.Single(Shown)
    End Sub

    ''' <summary>
    ''' An advance item of a EUR invoice, stored at rate 25 (100 EUR), opened in its dialog
    ''' (Add_Polozka_Zaloha, as the item list's Edit opens it with the invoice's rate, here 26) and
    ''' confirmed unchanged: it keeps its rate and its CZK price.
    ''' </summary>
    <Fact>
    Public Sub Polozka_AdvanceItemKeepsItsStoredRate()
        Dim ID = Faktura()
        Dim IDPolozka = Core.NETCore.Database.NewID("DOKLADY_Polozky")
        Value("UPDATE DOKLADY_Polozky SET ID_Typ=21, ID_Doklad=" & ID & ", ID_DruhPohybu=1, Nazev_2=N'Záloha', Kurz=25, Mnozstvi_Vydej=1, ID_MJednotka=3, ID_DPH=1, DPHSazba=21, " &
              "Cena_MJ=2500, Cena_MJ_Cizi=100, Cena_Celkem_Cizi=100, Cena_MJ_PoSleve_Cizi=100, Cena_Celkem_PoSleve_Cizi=100 WHERE ID=@ID", IDPolozka)
        Using Frm As New IxleZa.Vydej.Add_Polozka_Zaloha(IDPolozka, ID, 1, 2, Partner, 26, False, False, "")
            Frm.Show()
            Application.DoEvents()
            Find(Of Button)(Frm, "BtnOK").PerformClick()
            Application.DoEvents()
        End Using
        Assert.Equal({25.0, 2500.0}, {CDbl(Value("SELECT Kurz FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka)), CDbl(Value("SELECT Cena_MJ FROM DOKLADY_Polozky WHERE ID=@ID", IDPolozka))})
    End Sub

    ''' <summary>
    ''' Storno of an invoice of one taxed item (2 x 150 at the 21 % rate of the product's group, 300 + 63):
    ''' the invoice is cancelled, its amounts in both currencies, amount to pay and VAT row come out 0,
    ''' and the item stays as it was in the removed-items list.
    ''' </summary>
    <Fact>
    Public Sub Storno_CancelsTheInvoiceAndEmptiesItsItems()
        Dim Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, ID_SazbaDPH) VALUES (1, N'T052F-DPH', 1) SELECT SCOPE_IDENTITY()"))
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, @ID, N'T052F-DPH') SELECT SCOPE_IDENTITY()", Skupina))
        Try
            Dim ID = NovaFaktura()
            Core.NETCore.Doklady.Vydane.Polozka.CreateItemOtherCurrency(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, Produkt, -1, -1, 2, "", 0, 150, 150, 1, 0, True, -1, False, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1)
            Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(ID)
            ' Total and amount to pay, in the home and the document's currency.
            Dim Castky = Function() String.Join("|", {"Castka_Celkem", "Castka", "Castka_Celkem_Cizi", "Castka_Cizi"}.Select(Function(c) CDbl(Value("SELECT " & c & " FROM DOKLADY WHERE ID=@ID", ID))))
            Dim RadekDPH = "SELECT string_agg(concat(Sazba, ':', Zaklad, '+', Dan, '=', sDani), ' ') FROM DOKLADY_DPH WHERE ID_Doklad=@ID"
            Assert.Equal("363|363|363|363", Castky())
            Assert.Equal("21.00:300.00+63.00=363.00", CStr(Value(RadekDPH, ID)))
            Stornovat(ID, "Chybně vystaveno").Dispose()
            Assert.Equal(1, CInt(Value("SELECT Je_Storno FROM DOKLADY WHERE ID=@ID", ID)))
            Assert.Equal("Chybně vystaveno", CStr(Value("SELECT Je_Storno_Duvod FROM DOKLADY WHERE ID=@ID", ID)))
            Assert.Equal(1, CInt(Value("SELECT Je_Storno_Uzivatel FROM DOKLADY WHERE ID=@ID", ID)))
            Assert.Equal("0|0|0|0", Castky())
            Assert.Equal("21.00:0.00+0.00=0.00", CStr(Value(RadekDPH, ID)))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND Mnozstvi_Vydej<>0", ID)))
            ' The item as it was stays in the removed-items list.
            Assert.Equal("2|300", CStr(Value("SELECT concat(Mnozstvi_Vydej, '|', Cena_Celkem_PoSleve) FROM DOKLADY_Polozky_Storno WHERE ID_Doklad=@ID", ID)))
        Finally
            Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID OR ID_Parent=@ID", Skupina)
        End Try
    End Sub

    ''' <summary>
    ''' Storno of an invoice written off the card (Doklad.ZapsatNaSklad, 10 to 8) cancels its delivery
    ''' note and gives its 2 pieces back to the card.
    ''' </summary>
    <Fact>
    Public Sub Storno_CancelledDeliveryNoteGivesItsStockBack()
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (2, N'T052F-S') SELECT SCOPE_IDENTITY()"))
        Dim Karta = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO) VALUES (1, @ID, 10) SELECT SCOPE_IDENTITY()", Produkt))
        Try
            Dim ID = NovaFaktura()
            Core.NETCore.Doklady.Vydane.Polozka.CreateItemOtherCurrency(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, Produkt, -1, -1, 2, "", 40, 100, 100, 1, 0, True, -1, False, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1)
            Assert.True(Core.NETCore.Doklady.Vydane.Doklad.ZapsatNaSklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, False))
            Assert.Equal(8.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", Karta)))
            Stornovat(ID, "Zboží nepřevzato").Dispose()
            Assert.Equal(1, CInt(Value("SELECT Je_Storno FROM DOKLADY_Prijemky WHERE ID_Doklad=@ID", ID)))
            Assert.Equal(10.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", Karta)))
        Finally
            Value("DELETE FROM DOKLADY_Prijemky WHERE ID IN (SELECT ID_Prijemka FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID)", Karta)
            Value("DELETE FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID", Karta)
            Value("DELETE FROM SKLAD_Karty WHERE ID=@ID", Karta)
            Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID", Produkt)
        End Try
    End Sub

    ''' <summary>
    ''' Storno with the delivery notes detached, not cancelled: the note and its item leave the
    ''' invoice as they are (ID_Doklad -1), the invoice's own items are emptied.
    ''' </summary>
    <Fact>
    Public Sub Storno_DetachesTheDeliveryNotesWhenAsked()
        Dim ID = Faktura()
        Dim Vydejka = CInt(Value("INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, ID_Doklad) VALUES (2, getdate(), @ID); SELECT SCOPE_IDENTITY()", ID))
        Dim ZVydejky = CInt(Value("SELECT min(ID) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", ID))
        Try
            Value("UPDATE DOKLADY_Polozky SET ID_Prijemka=" & Vydejka & " WHERE ID=@ID", ZVydejky)
            Using Frm As New IxleZa.Vydej.Doklad_Storno(ID, True)
                Frm.Show()
                Find(Of Control)(Frm, "cb_duvodstorna").Text = "Fakturováno jinému odběrateli"
                Find(Of RadioButton)(Frm, "OptOdpojitVydejky").Checked = True
                Find(Of Button)(Frm, "BtnOK").PerformClick()
                Application.DoEvents()
            End Using
            Assert.Equal(1, CInt(Value("SELECT Je_Storno FROM DOKLADY WHERE ID=@ID", ID)))
            Assert.Equal(-1, CInt(Value("SELECT ID_Doklad FROM DOKLADY_Prijemky WHERE ID=@ID", Vydejka)))
            Assert.Equal(0, CInt(Value("SELECT isnull(Je_Storno,0) FROM DOKLADY_Prijemky WHERE ID=@ID", Vydejka)))
            Assert.Equal(-1, CInt(Value("SELECT ID_Doklad FROM DOKLADY_Polozky WHERE ID=@ID", ZVydejky)))
            Assert.Equal(2.0, CDbl(Value("SELECT Mnozstvi_Vydej FROM DOKLADY_Polozky WHERE ID=@ID", ZVydejky)))
            Assert.Equal(0.0, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID", ID)))
        Finally
            Value("DELETE FROM DOKLADY_Polozky WHERE ID=@ID", ZVydejky)
            Value("DELETE FROM DOKLADY_Prijemky WHERE ID=@ID", Vydejka)
        End Try
    End Sub

    ''' <summary>With the user's setting to always choose the payment, printing without a chosen way of payment is refused.</summary>
    <Fact>
    Public Sub Tisk_RefusesToPrintWithoutAWayOfPayment()
        Dim ID = Faktura()
        Core.Settings.User.UserInterface.AllwaysChosePayment(1)
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='1' WHERE SET_ID=30000021 AND SET_IDUser=1")
        Try
            Using Frm As New IxleZa.Vydej.Tisk_Faktura(ID)
                Frm.Show()
                Application.DoEvents()
                Find(Of Button)(Frm, "BtnTisk").PerformClick()
                Application.DoEvents()
                Assert.True(Frm.Visible)
            End Using
            Assert.Single(Shown)
            Assert.Equal(0, CInt(Value("SELECT isnull(Printed,0) FROM DOKLADY WHERE ID=@ID", ID)))
        Finally
            Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='0' WHERE SET_ID=30000021 AND SET_IDUser=1")
        End Try
    End Sub

    ''' <summary>
    ''' With e-mailing of documents not allowed (db/ has no row 100018001), a recipient without stored
    ''' e-mailing settings but with an e-mail among its contacts gets the send checkbox of Tisk_Faktura
    ''' unticked and locked.
    ''' </summary>
    <Fact>
    Public Sub Tisk_DoesNotEmailWhenEmailingIsNotAllowed()
        Dim ID = Faktura()
        Value("INSERT INTO SYSTEM_Kontakty_SeznamKontaktu (KontaktID, TypKontaktuID, ObsahKontaktu) VALUES (@ID, 1, N'odberatel@example.cz')", Partner)
        Try
            Using Frm As New IxleZa.Vydej.Tisk_Faktura(ID)
                Frm.Show()
                Application.DoEvents()
                Dim Poslat = Find(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(Frm, "chkSendByEmail")
                Assert.False(Poslat.Checked)
                Assert.False(Poslat.Enabled)
            End Using
        Finally
            Value("DELETE FROM SYSTEM_Kontakty_SeznamKontaktu WHERE KontaktID=@ID", Partner)
        End Try
    End Sub

    <Fact>
    Public Sub Storno_RefusesAPaidInvoiceAndAnEmptyReason()
        Dim Zaplacena = Faktura()
        Value("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka) VALUES (@ID, getdate(), 250)", Zaplacena)
        Dim Nezaplacena = Faktura()
        For Each c In {(Zaplacena, "Chybně vystaveno"), (Nezaplacena, "  ")}
            Dim Frm = Stornovat(c.Item1, c.Item2)
            Assert.True(Frm.Visible)
            Frm.Dispose()
            Assert.Equal(0, CInt(Value("SELECT isnull(Je_Storno,0) FROM DOKLADY WHERE ID=@ID", c.Item1)))
            Assert.Equal(250.0, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID", c.Item1)))
        Next
        Assert.Equal(2, Shown.Count)
    End Sub

    ''' <summary>
    ''' Storno of a receipt printed on the fiscal register is refused with a message: the dialog ends
    ''' as not cancelled and no reason is stored on the receipt.
    ''' </summary>
    <Fact>
    Public Sub Storno_RefusesAReceiptPrintedOnTheFiscalRegister()
        Dim ID = Core.NETCore.Doklady.Vydane.Doklad.Create(New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions With {.DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Paragon, .IDPartner = Partner, .IDPrijemce = Partner})
        Value("UPDATE DOKLADY SET PrintedOnFiskal=1 WHERE ID=@ID", ID)
        Using Frm = Stornovat(ID, "Chybně vystaveno")
            Assert.Equal(DialogResult.Cancel, Frm.DialogResult)
        End Using
        Assert.Equal("", CStr(Value("SELECT isnull(Je_Storno_Duvod, '') FROM DOKLADY WHERE ID=@ID", ID)))
        Assert.Equal(0, CInt(Value("SELECT isnull(Je_Storno,0) FROM DOKLADY WHERE ID=@ID", ID)))
        Assert.Single(Shown)
    End Sub

    ''' <summary>
    ''' A new invoice in its editor (Doklad_Faktura, as PCLDoklady opens a new invoice), two text
    ''' items added through the editor's item list (ctlPolozkyDokladu.Add and its item dialog), saved
    ''' with OK: the invoice holds both items and their total.
    ''' </summary>
    <Fact>
    Public Sub Editor_MakesAnInvoiceOfTwoItemsThroughItsItemList()
        Dim ID = NovaFaktura()
        Using Frm As New IxleZa.Vydej.Doklad_Faktura(ID, False)
            Frm.Show()
            Application.DoEvents()
            Dim Polozky = Find(Of IxleZa.Vydej.ctlPolozkyDokladu)(Frm, "Synaptic_Vydej_Polozky1")
            For Each p In {("Montáž", 2.0, 100.0), ("Doprava", 1.0, 50.0)}
                Dialogy(Sub() Polozky.Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Text),
                        Sub(Dlg)
                            Find(Of Control)(Dlg, "TxtPolozka").Text = p.Item1
                            Dim Ceny = Find(Of IxleZa.Vydej.ctlCeny)(Dlg, "CtlCeny1")
                            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Ceny, "cboSazbaDPH").Value = 1
                            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Ceny, "cboMJednotky").Value = 3
                            Ceny.Mnozstvi = p.Item2
                            Ceny.CenaMO = p.Item3
                            Find(Of Button)(Dlg, "BtnOK").PerformClick()
                        End Sub)
            Next
            Assert.Equal(2, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND Nazev_2 IN (N'Montáž', N'Doprava')", ID)))
            Cekej(Function() Find(Of Core.IxleZaGrid)(Polozky, "Grd").Rows.Count = 2)
            Find(Of Control)(Frm, "TxtPoznamka").Text = "Montáž u zákazníka"
            Find(Of Button)(Frm, "BtnOK").PerformClick()
            Application.DoEvents()
            Assert.False(Frm.Visible)
        End Using
        Assert.Equal(250.0, CDbl(Value("SELECT sum(Cena_Celkem_PoSleve) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", ID)))
        Assert.Equal("Montáž u zákazníka", CStr(Value("SELECT Poznamka FROM DOKLADY WHERE ID=@ID", ID)))
        Assert.Empty(Shown)
    End Sub

    ''' <summary>
    ''' The item list's tool Sleva in the invoice editor (a new discount item, Add_Polozka_Sleva, at the
    ''' service card's VAT rate): 50 off is saved as an item of -50 at the customer's 21 %, and the
    ''' invoice (250 without VAT) saved with OK totals 250 - 60.50.
    ''' </summary>
    <Fact>
    Public Sub Editor_AddsADiscountItemWithTheToolSleva()
        Dim ID = Faktura()
        Core.[Shared].ErrorHandler.IsUiEnabled = True
        Try
            Using Frm As New IxleZa.Vydej.Doklad_Faktura(ID, False)
                Frm.Show()
                Application.DoEvents()
                Dialogy(Sub() Nastroj(Find(Of IxleZa.Vydej.ctlPolozkyDokladu)(Frm, "Synaptic_Vydej_Polozky1"), "Sleva"),
                        Sub(Dlg)
                            Find(Of Control)(Dlg, "TxtDuvodSlevy").Text = "Věrnostní sleva"
                            Find(Of Ixleza.Controls.INumericEditor)(Dlg, "SlevaBezDPH").Value = 50
                            Klik(Find(Of Control)(Dlg, "BtnOK"))
                        End Sub)
                Klik(Find(Of Control)(Frm, "BtnOK"))
            End Using
        Finally
            Core.[Shared].ErrorHandler.IsUiEnabled = False
        End Try
        Assert.Empty(Shown)
        Assert.Equal("-50|21", CStr(Value("SELECT concat(Cena_Celkem_PoSleve, '|', DPHSazba) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND ID_Typ=15", ID)))
        Assert.Equal(189.5, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID", ID)))
    End Sub

    ''' <summary>
    ''' The item list's tool PrintLabelsByOne on an invoice item, where the form is chosen before
    ''' printing (SET_ID 100018010), opens the label print window (032 TiskStitek) on the stock-label
    ''' form, in the program's own culture; its OK queues one label of the item.
    ''' </summary>
    <Fact>
    Public Sub Editor_PrintLabelsByOneOpensThePrintWindow()
        Dim ID = Faktura()
        Value("INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (100018010, N'1')")
        Dim Okno As String = Nothing
        Core.[Shared].ErrorHandler.IsUiEnabled = True
        Try
            Using Frm As New IxleZa.Vydej.Doklad_Faktura(ID, False)
                Frm.Show()
                Application.DoEvents()
                Dim Polozky = Find(Of IxleZa.Vydej.ctlPolozkyDokladu)(Frm, "Synaptic_Vydej_Polozky1")
                Find(Of Core.IxleZaGrid)(Polozky, "Grd").Rows(0).Selected = True
                MonoCulture(Sub() Dialogy(Sub() Nastroj(Polozky, "PrintLabelsByOne"),
                                          Sub(Dlg)
                                              Okno = Dlg.GetType.Name & ": " & Find(Of Control)(Dlg, "CboDokument").Text
                                              Klik(Find(Of Control)(Dlg, "BtnOk"))
                                          End Sub))
            End Using
        Finally
            Core.[Shared].ErrorHandler.IsUiEnabled = False
            Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=100018010")
        End Try
        Dim Stitek = "SELECT ID FROM PRINT_Report WHERE ID_Skupina=18"
        Dim Polozka = CInt(Value("SELECT min(ID) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", ID))
        Dim Fronta = Value("SELECT string_agg(concat(ReportQry, 'x', ReportCopies), ' ') FROM OBROLIN_PrintSpooler WHERE ID_Report IN (" & Stitek & ")") & ""
        Value("DELETE FROM OBROLIN_PrintSpooler WHERE ID_Report IN (" & Stitek & ")")
        Assert.Equal("TiskStitek: Skladový štítek", Okno)
        Assert.Empty(Shown)
        Assert.Equal(Polozka & "x1", Fronta)
    End Sub

    ''' <summary>The editor keeps an invoice without items open on OK (ValidateForm): a message, nothing saved.</summary>
    <Fact>
    Public Sub Editor_RefusesToSaveAnInvoiceWithoutItems()
        Dim ID = NovaFaktura()
        Using Frm As New IxleZa.Vydej.Doklad_Faktura(ID, False)
            Frm.Show()
            Application.DoEvents()
            Find(Of Control)(Frm, "TxtPoznamka").Text = "Bez položek"
            Find(Of Button)(Frm, "BtnOK").PerformClick()
            Application.DoEvents()
            Assert.True(Frm.Visible)
        End Using
        Assert.Single(Shown)
        Assert.Equal("", CStr(Value("SELECT isnull(Poznamka,'') FROM DOKLADY WHERE ID=@ID", ID)))
    End Sub

    ''' <summary>
    ''' The sub-transport (a Zásilkovna branch of the invoice's transport) chosen in the invoice
    ''' editor and saved on OK is chosen again when the editor opens the invoice once more.
    ''' </summary>
    <Fact>
    Public Sub Editor_KeepsTheSavedSubTransport()
        Dim ID = Faktura()
        Dim Sluzba = CInt(Value("INSERT INTO DOPRAVA_CIS_SkupinyDoprav (NazevDopravy, Zasilkovna) VALUES (N'Zásilkovna 052', 1); SELECT SCOPE_IDENTITY()"))
        Dim Doprava = CInt(Value("INSERT INTO DOPRAVA_CIS_SeznamDoprav (NazevDopravy, SkupinaID) VALUES (N'Zásilkovna výdejní místo 052', @ID); SELECT SCOPE_IDENTITY()", Sluzba))
        Dim Pobocka = CInt(Value("INSERT INTO DOPRAVA_Zasilkovna_Pobocky (Nazev) VALUES (N'Pobočka 052'); SELECT SCOPE_IDENTITY()"))
        Try
            For Each Ulozit In {True, False}
                Using Frm As New IxleZa.Vydej.Doklad_Faktura(ID, False)
                    Frm.Show()
                    Application.DoEvents()
                    Dim Poddoprava = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Frm, "cboDopravaPoddoprava")
                    If Ulozit Then
                        Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Frm, "CboDoprava").Value = Doprava
                        Poddoprava.Value = Pobocka
                        Find(Of Button)(Frm, "BtnOK").PerformClick()
                        Application.DoEvents()
                        Assert.False(Frm.Visible)
                    Else
                        Assert.Equal(Pobocka, CInt(Poddoprava.Value))
                    End If
                End Using
            Next
        Finally
            Value("DELETE FROM DOPRAVA_Zasilkovna_Pobocky WHERE ID=@ID", Pobocka)
            Value("DELETE FROM DOPRAVA_CIS_SeznamDoprav WHERE ID=@ID", Doprava)
            Value("DELETE FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID=@ID", Sluzba)
        End Try
        Assert.Empty(Shown)
    End Sub

    ''' <summary>A new invoice of the partner, as PCLDoklady.Add creates it before opening the editor.</summary>
    Private Function NovaFaktura() As Integer
        Return Core.NETCore.Doklady.Vydane.Doklad.Create(New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions With {.DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, .IDPartner = Partner, .IDPrijemce = Partner})
    End Function
End Class
