Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Core.NETCore.Doklady.Vydane

''' <summary>
''' 052 Vydej, documents made through PCLDoklady as 020's MapClasses hands it to Core
''' (Doklad.SetNew): the document-kind dialog frmAddDoklad, the advance-invoice and
''' receipt editors with an item added through their item list (ctlPolozkyDokladu), saved on OK and
''' reopened through Doklad.GetNew.Open; the receipt printed and paid in Tisk_Paragon; Storno's refusals;
''' invoices made from VYDANE_DOKL_SEZNAM's list: a goods item typed by its group's code, the amounts
''' and VAT breakdown that the editor's panel shows; an invoice's print preview (Tisk_Faktura) on db/'s print form.
''' </summary>
<Collection("Start")>
Public Class VydejDokladyTests
    Implements IDisposable

    Private ReadOnly Partner As Integer
    ''' <summary>Messages shown while a test ran (answered Yes) and other windows (closed).</summary>
    Private ReadOnly Zpravy As New List(Of String)
    ''' <summary>The option frmAddDoklad picks (Opt_Type_1 ... Opt_Type_6).</summary>
    Private Volba As String
    ''' <summary>What is done in a document editor when it opens.</summary>
    Private Editor As Action(Of Form)
    ''' <summary>What is done in the receipt print Tisk_Paragon or the invoice print Tisk_Faktura when it opens.</summary>
    Private Tisk As Action(Of Form)
    ''' <summary>The product code that the goods item's dialog types.</summary>
    Private Kod As String
    ''' <summary>The VAT rate (GLOBAL_DPH_Sazby.ID) that the text item's dialog picks.</summary>
    Private Sazba As Integer = 1
    ''' <summary>What is done in any other window; without it the window is noted and closed.</summary>
    Private Jine As Action(Of Form)
    Private ReadOnly Predtim As IxlezaInterface_Doklady = Doklad.GetNew

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_WORKING
        ' As 020's MapClasses hands it in.
        Doklad.SetNew(IxleZa.Vydej.PCLDoklady.GetNew)
        Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, ID_Mena) VALUES (N'T052G odběratel', 0, 1) SELECT SCOPE_IDENTITY()"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim Doklady = "(SELECT ID FROM DOKLADY WHERE ID_Kontakt=" & Partner & ")"
        Value("DELETE FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY_VAZBY_Zalohy WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY_Uhrady WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", Partner)
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", Partner)
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Partner)
        Doklad.SetNew(Predtim)
    End Sub

    ''' <summary>
    ''' Runs Action; each modal window it opens is handled once: frmAddDoklad picks Volba for the
    ''' partner, an editor runs Editor, the receipt print runs Tisk, a text item's dialog enters a
    ''' service of 2 x 150, a goods item's dialog types Kod and enters 2 x 150 (cancelled if it is
    ''' refused), a message box is noted and answered Yes, any other window is closed.
    ''' </summary>
    Private Sub Ridit(Action As Action)
        Dim Videno As New List(Of Form)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not Videno.Contains(x))
                                      If f Is Nothing Then Return
                                      Videno.Add(f)
                                      f.BeginInvoke(New MethodInvoker(Sub() Krok(f)))
                                  End Sub
            Tick.Start()
            Action()
            Application.DoEvents()
            Tick.Stop()
        End Using
    End Sub

    Private Sub Krok(f As Form)
        If TypeOf f Is IxleZa.Vydej.frmAddDoklad Then
            Dim Zakaznik = Find(Of Ixleza.Partneri.ctlPartner)(f, "AX_Zakaznik1")
            ' Without a partner given the customer is searched by name.
            If Zakaznik.IDKontakt = -1 Then Napsat(Find(Of Control)(Zakaznik, "TxtHledatFirmu"), "T052G odběratel")
            Assert.Equal(Partner, Zakaznik.IDKontakt)
            Find(Of RadioButton)(f, Volba).Checked = True
            Find(Of Button)(f, "BtnOK").PerformClick()
        ElseIf TypeOf f Is IxleZa.Vydej.Tisk_Paragon OrElse TypeOf f Is IxleZa.Vydej.Tisk_Faktura Then
            Tisk(f)
        ElseIf TypeOf f Is IxleZa.Vydej.Doklad_Storno Then
            Editor(f)
        ElseIf TypeOf f Is IxleZa.Vydej.Add_Polozka_text Then
            Find(Of Control)(f, "TxtPolozka").Text = "Servis"
            Dim Ceny = Find(Of IxleZa.Vydej.ctlCeny)(f, "CtlCeny1")
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Ceny, "cboSazbaDPH").Value = Sazba
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Ceny, "cboMJednotky").Value = 3
            Ceny.Mnozstvi = 2
            Ceny.CenaMO = 150
            Find(Of Button)(f, "BtnOK").PerformClick()
        ElseIf TypeOf f Is IxleZa.Vydej.Add_Polozka_Zbozi Then
            Napsat(Find(Of Core.ctlProductGroup)(f, "CtlProductGroup1").Controls.OfType(Of TextBox).Single, Kod)
            Dim Ceny = Find(Of IxleZa.Vydej.ctlCeny)(f, "CtlCeny1")
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Ceny, "cboSazbaDPH").Value = 1
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Ceny, "cboMJednotky").Value = 3
            Ceny.Mnozstvi = 2
            ' On to the price: leaving the quantity checks it against the stock.
            Find(Of Control)(Ceny, "nm_MJ_PredSlevou_BezDPH").Focus()
            Ceny.CenaMO = 150
            Find(Of Button)(f, "BtnOK").PerformClick()
            If f.Visible Then Find(Of Button)(f, "BtnStorno").PerformClick()
        ElseIf f.GetType.Name.Contains("MessageBox") Then
            Zpravy.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)))
            f.DialogResult = DialogResult.Yes
        ElseIf f.GetType.Namespace = "IxleZa.Vydej" AndAlso f.GetType.Name.StartsWith("Doklad_") Then
            Editor(f)
        ElseIf Jine IsNot Nothing Then
            Jine(f)
        Else
            Zpravy.Add(f.GetType.Name & ": " & f.Text)
            f.Close()
        End If
    End Sub

    ''' <summary>Types Text into the field and presses Enter.</summary>
    Private Shared Sub Napsat(Pole As Control, Text As String)
        Pole.Text = Text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Pole, {New KeyEventArgs(Keys.Enter)})
        Application.DoEvents()
    End Sub

    ''' <summary>The editor's item list: a text item added through its dialog, then the note typed.</summary>
    Private Shared Sub PolozkaAPoznamka(f As Form, Seznam As String, Poznamka As String)
        Dim Polozky = Find(Of IxleZa.Vydej.ctlPolozkyDokladu)(f, Seznam)
        Polozky.Add(Enums.TypPolozky.Text)
        Cekej(Function() Find(Of Core.IxleZaGrid)(Polozky, "Grd").Rows.Count = 1)
        Find(Of Control)(f, "TxtPoznamka").Text = Poznamka
    End Sub

    ''' <summary>The document PCLDoklady.Add made for the partner.</summary>
    Private Function Novy() As Integer
        Return CInt(Value("SELECT max(ID) FROM DOKLADY WHERE ID_Kontakt=@ID", Partner))
    End Function

    ''' <summary>
    ''' VYDANE_DOKL_SEZNAM's Add (PCLDoklady.Add) of an advance invoice: the kind picked in
    ''' frmAddDoklad, a service item added in Doklad_FakturaZalohova and saved with the note on OK;
    ''' reopened through Doklad.GetNew.Open in the same editor with its item.
    ''' </summary>
    <Fact>
    Public Sub Add_MakesAnAdvanceInvoiceInItsEditorThenReopened()
        Volba = "Opt_Type_2"
        Dim Otevreno As Type = Nothing
        Editor = Sub(f)
                     Otevreno = f.GetType
                     PolozkaAPoznamka(f, "Polozky", "Záloha na servis")
                     Find(Of Button)(f, "BtnOK").PerformClick()
                 End Sub
        Dim R As Integer
        Ridit(Sub() R = Doklad.GetNew.Add(Partner))
        Dim ID = Novy()
        Assert.Equal(ID, R)
        Assert.Equal(GetType(IxleZa.Vydej.Doklad_FakturaZalohova), Otevreno)
        Assert.Equal(CInt(Enums.Druhy.FakturaZalohova), CInt(Value("SELECT ID_DruhDokladu FROM DOKLADY WHERE ID=@ID", ID)))
        Assert.Equal("Záloha na servis", CStr(Value("SELECT Poznamka FROM DOKLADY WHERE ID=@ID", ID)))
        Assert.Equal(300.0, CDbl(Value("SELECT sum(Cena_Celkem_PoSleve) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND Nazev_2=N'Servis'", ID)))
        Assert.Empty(Zpravy)

        Dim Radky As Integer = -1
        Editor = Sub(f)
                     Otevreno = f.GetType
                     Dim Grd = Find(Of Core.IxleZaGrid)(Find(Of IxleZa.Vydej.ctlPolozkyDokladu)(f, "Polozky"), "Grd")
                     Cekej(Function() Grd.Rows.Count > 0)
                     Radky = Grd.Rows.Count
                     Find(Of Button)(f, "BtnStorno").PerformClick()
                 End Sub
        Otevreno = Nothing
        Dim Otevren As Boolean
        Ridit(Sub() Otevren = Doklad.GetNew.Open(ID))
        Assert.True(Otevren)
        Assert.Equal(GetType(IxleZa.Vydej.Doklad_FakturaZalohova), Otevreno)
        Assert.Equal(1, Radky)
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY WHERE ID=@ID", ID)))
    End Sub

    ''' <summary>
    ''' A receipt made through PCLDoklady.Add (Doklad_Paragon), printed from its editor in
    ''' Tisk_Paragon (the form of print group 11 to the print server's queue) and paid in cash in
    ''' the user's cash register, then saved on OK.
    ''' </summary>
    <Fact>
    Public Sub Add_MakesAReceiptPrintedAndPaidInCash()
        Dim Pokladna = Value("SELECT Is_Pokladna FROM UZIVATELE WHERE ID=1")
        Dim IDReport = CInt(Value("INSERT INTO PRINT_Report (ID_Skupina, Nazev, SortIndex, Copies) VALUES (11, N'Paragon test 052', 0, 1); SELECT SCOPE_IDENTITY()"))
        Dim IDPokladni = CInt(Value("INSERT INTO PRINT_Report (ID_Skupina, Nazev, SortIndex, Copies) VALUES (20, N'Příjmový doklad test 052g', 0, 1); SELECT SCOPE_IDENTITY()"))
        Try
            Value("UPDATE UZIVATELE SET Is_Pokladna=1 WHERE ID=1")
            Volba = "Opt_Type_4"
            Dim Otevreno As Type = Nothing
            Editor = Sub(f)
                         Otevreno = f.GetType
                         PolozkaAPoznamka(f, "CtlPolozkyDokladu1", "Hotově na prodejně")
                         Find(Of Button)(f, "Button1").PerformClick()
                         Find(Of Button)(f, "BtnOK").PerformClick()
                     End Sub
            Tisk = Sub(f)
                       Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(f, "CboDokument").Value = IDReport
                       Find(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(f, "chkDontPrintDocumentProUcetnictvi").Checked = True
                       Find(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(f, "ChkDodList").Checked = False
                       Find(Of RadioButton)(f, "optUhradaPokladna").Checked = True
                       Find(Of Button)(f, "BtnTisk").PerformClick()
                   End Sub
            Ridit(Sub() Doklad.GetNew.Add(Partner))
            Dim ID = Novy()
            Assert.Equal(GetType(IxleZa.Vydej.Doklad_Paragon), Otevreno)
            Assert.Equal(CInt(Enums.Druhy.Paragon), CInt(Value("SELECT ID_DruhDokladu FROM DOKLADY WHERE ID=@ID", ID)))
            Assert.Equal("Hotově na prodejně", CStr(Value("SELECT Poznamka FROM DOKLADY WHERE ID=@ID", ID)))
            Assert.Equal(CStr(ID), CStr(Value("SELECT ReportQry FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID", IDReport)))
            Assert.Equal(1, CInt(Value("SELECT Printed FROM DOKLADY WHERE ID=@ID", ID)))
            Assert.Equal(363.0, CDbl(Value("SELECT Castka FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad=@ID", ID)))
            Assert.Equal(Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno, Core.NETCore.Doklady.UniversalController.Castka(ID).Uhrada)
            Assert.Empty(Zpravy)
        Finally
            Value("UPDATE UZIVATELE SET Is_Pokladna=" & If(IsDBNull(Pokladna), "NULL", CStr(Pokladna)) & " WHERE ID=1")
            Value("DELETE FROM OBROLIN_PrintSpooler WHERE ID_Report IN (@ID, " & IDPokladni & "); DELETE FROM PRINT_Report WHERE ID IN (@ID, " & IDPokladni & ")", IDReport)
        End Try
    End Sub

    ''' <summary>
    ''' An invoice of 2 pieces of a product, opened through Doklad.GetNew.Open (Doklad_Faktura) and
    ''' closed with OK, Yes to the write-off: a stock note of the usual issue kind (1) holds the item,
    ''' posted on the product's card, and the card is lowered (10 to 8).
    ''' </summary>
    <Fact>
    Public Sub Open_OKWithYesWritesTheInvoiceOffTheCard()
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (2, N'T052G-1') SELECT SCOPE_IDENTITY()"))
        Dim Karta = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, 10, 40) SELECT SCOPE_IDENTITY()", Produkt))
        Try
            Dim ID = Doklad.Create(New Doklad.CreateOptions With {.DruhDokladu = Enums.Druhy.Faktura, .IDPartner = Partner, .IDPrijemce = Partner})
            Polozka.CreateItemOtherCurrency(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, Produkt, -1, -1, 2, "", 40, 100, 100, 1, 0, True, -1, False, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1)
            Doklad.PrepocetDokladu(ID)
            Editor = Sub(f) Find(Of Button)(f, "BtnOK").PerformClick()
            Ridit(Sub() Doklad.GetNew.Open(ID))
            Assert.Single(Zpravy)
            Assert.Equal(1, CInt(Value("SELECT P.ID_DruhVydeje FROM DOKLADY_Prijemky P JOIN DOKLADY_Polozky I ON I.ID_Prijemka=P.ID WHERE I.ID_Doklad=@ID AND I.ID_SkladKarta=" & Karta & " AND I.PrijmutoNaSklad=1", ID)))
            Assert.Equal(8.0, CDbl(Value("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", Karta)))
        Finally
            Value("DELETE FROM SKLAD_Karty WHERE ID=@ID", Karta)
            Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID", Produkt)
        End Try
    End Sub

    ''' <summary>
    ''' PCLDoklady.Storno refuses a paid invoice with a message and no storno dialog; a paid receipt
    ''' goes on to the storno dialog (Doklad_Storno), which closed without OK stornoes nothing.
    ''' </summary>
    <Fact>
    Public Sub Storno_RefusesAPaidInvoiceButNotAPaidReceipt()
        Dim Dialogy As New List(Of Type)
        Editor = Sub(f)
                     Dialogy.Add(f.GetType)
                     f.Close()
                 End Sub
        For Each Druh In {Enums.Druhy.Faktura, Enums.Druhy.Paragon}
            Dim ID = Doklad.Create(New Doklad.CreateOptions With {.DruhDokladu = Druh, .IDPartner = Partner, .IDPrijemce = Partner})
            Value("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka) VALUES (@ID, getdate(), 100)", ID)
            Dim R As Boolean = True
            Ridit(Sub() R = Doklad.GetNew.Storno(ID))
            Assert.False(R)
            Assert.Equal(0, CInt(Value("SELECT isnull(Je_Storno,0) FROM DOKLADY WHERE ID=@ID", ID)))
        Next
        Assert.Single(Zpravy)
        Assert.Equal({GetType(IxleZa.Vydej.Doklad_Storno)}, Dialogy)
    End Sub

    ''' <summary>VYDANE_DOKL_SEZNAM opened from the main window, an invoice added through its Add; returns the list.</summary>
    Private Function FakturaZeSeznamu() As Form
        Volba = "Opt_Type_1"
        MainWindow.RunModule("VYDANE_DOKL_SEZNAM")
        Dim L = Application.OpenForms.OfType(Of IxleZa.Vydej.Seznam_Doklady).Last
        Ridit(Sub() VydejkaEditorTests.ClickTool(Find(Of IxleZa.Vydej.ctlDoklady)(L, "Vydej_Seznam_Doklady1"), "Add"))
        Return L
    End Function

    ''' <summary>
    ''' VYDANE_DOKL_SEZNAM's Add, the customer searched in frmAddDoklad, OK; in the invoice's item list
    ''' AddZbozi, the product group's code typed (Add_Polozka_Zbozi, Core ctlProductGroup): the item is
    ''' saved with the group's product that has a stock card in the session's warehouse.
    ''' </summary>
    <Fact>
    Public Sub VYDANE_DOKL_SEZNAM_Add_TakesAGoodsItemByItsGroupsCode()
        Kod = "T052G-6204"
        Dim Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'T052G-6204') SELECT SCOPE_IDENTITY()"))
        Dim Produkty = "(SELECT ID FROM SKLAD_Produkty WHERE ID_Parent=@ID)"
        Try
            ' Two products of the group, coded by their ID; only the second has stock in warehouse 1.
            Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent) VALUES (2, @ID); INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent) VALUES (2, @ID)", Skupina)
            Value("UPDATE SKLAD_Produkty SET Kod_Zbozi=CAST(ID AS varchar(20)) WHERE ID_Parent=@ID", Skupina)
            Dim Skladem = CInt(Value("SELECT max(ID) FROM SKLAD_Produkty WHERE ID_Parent=@ID", Skupina))
            Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, 10, 40)", Skladem)
            Dim Polozka As Object = Nothing
            Editor = Sub(f)
                         VydejkaEditorTests.ClickTool(Find(Of IxleZa.Vydej.ctlPolozkyDokladu)(f, "Synaptic_Vydej_Polozky1"), "AddZbozi")
                         Polozka = Value("SELECT ID_Produkt FROM DOKLADY_Polozky WHERE ID_Typ=1 AND Mnozstvi_Vydej=2 AND Cena_MJ_PoSleve=150 AND ID_Doklad=(SELECT max(ID) FROM DOKLADY WHERE ID_Kontakt=@ID)", Partner)
                         Find(Of Button)(f, "BtnStorno").PerformClick()
                     End Sub
            FakturaZeSeznamu().Dispose()
            Assert.Equal(Skladem, CInt(Polozka))
            Assert.Empty(Zpravy)
        Finally
            Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN " & Produkty & "; DELETE FROM SKLAD_Produkty WHERE ID IN " & Produkty & " OR ID=@ID", Skupina)
        End Try
    End Sub

    ''' <summary>The IDs of the rows that the last print preview (Core Printing.Print.NahledTisk) shows; the preview is closed.</summary>
    Friend Shared Function Nahledu() As List(Of Integer)
        Using Okno = Application.OpenForms.Cast(Of Form).Last(Function(x) x.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer).Any)
            Dim Viewer = Okno.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer).Single
            Return DirectCast(Viewer.Grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ID"))).ToList
        End Using
    End Function

    ''' <summary>
    ''' VYDANE_DOKL_SEZNAM, an invoice opened from the list (Edit, Doklad_Faktura), btnPrint and in the
    ''' print window (Tisk_Faktura) BtnNahled on the print form that db/ gives print group 3: the
    ''' preview lists that invoice and not another one.
    ''' </summary>
    <Fact>
    Public Sub VYDANE_DOKL_SEZNAM_PreviewOfAnInvoiceShowsThatInvoice()
        Dim Faktury = {1, 2}.Select(Function(i) Doklad.Create(New Doklad.CreateOptions With {.DruhDokladu = Enums.Druhy.Faktura, .IDPartner = Partner, .IDPrijemce = Partner})).ToArray
        For Each ID In Faktury
            Polozka.CreateItemOtherCurrency(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, -1, -1, -1, 1, "", 0, 100, 100, 1, 0, True, -1, False, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1)
        Next
        Dim Tiskopis As String = Nothing, Nahled As IEnumerable(Of Integer) = Nothing
        Editor = Sub(f)
                     Find(Of Ixleza.Controls.IStandardButton)(f, "btnPrint").PerformClick()
                     Find(Of Ixleza.Controls.IStandardButton)(f, "BtnStorno").PerformClick()
                 End Sub
        Tisk = Sub(f)
                   Tiskopis = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(f, "CboDokument").SelectedItem.DisplayText
                   Find(Of Ixleza.Controls.IStandardButton)(f, "BtnNahled").PerformClick()
                   Nahled = Nahledu()
                   f.Close()
               End Sub
        MainWindow.RunModule("VYDANE_DOKL_SEZNAM")
        Using L = Application.OpenForms.OfType(Of IxleZa.Vydej.Seznam_Doklady).Last
            Dim Seznam = Find(Of IxleZa.Vydej.ctlDoklady)(L, "Vydej_Seznam_Doklady1")
            Dim Grd = Find(Of Core.IxleZaGrid)(Seznam, "Grd")
            Cekej(Function() Grd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Any(Function(r) CInt(r.Cells("ID").Value) = Faktury(0)))
            Grd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = Faktury(0)).Selected = True
            Ridit(Sub() VydejkaEditorTests.ClickTool(Seznam, "Edit"))
        End Using
        Assert.Equal("Faktura", Tiskopis)
        Assert.Equal({Faktury(0)}, Nahled)
        Assert.Empty(Zpravy)
    End Sub

    ''' <summary>
    ''' An invoice made from VYDANE_DOKL_SEZNAM's list: its amounts panel (Rozpis_DPH) after each step,
    ''' a goods item of 2 x 150 at 21 % (300 without VAT, 363 with it and to pay, one VAT row), a service
    ''' of 2 x 150 at 12 % (a second VAT row), rounding to tens (699 to pay 700, the difference shown);
    ''' saved, the list shows it not paid.
    ''' </summary>
    <Fact>
    Public Sub VYDANE_DOKL_SEZNAM_Add_ShowsTheAmountsAndVATOfItsItems()
        Kod = "T052G-DPH"
        Sazba = 2
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (2, N'T052G-DPH') SELECT SCOPE_IDENTITY()"))
        Dim Panel As New List(Of String)
        Try
            Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, FIFO_Cena) VALUES (1, @ID, 10, 40)", Produkt)
            Editor = Sub(f)
                         Dim Polozky = Find(Of IxleZa.Vydej.ctlPolozkyDokladu)(f, "Synaptic_Vydej_Polozky1")
                         Dim Rozpis = Find(Of IxleZa.Vydej.Rozpis_DPH)(f, "Rozpis_DPH1")
                         Dim Ukaz = Sub() Panel.Add(String.Join(" ", {"nm_Castka_Zaklad", "nm_Castka_sDPH", "nm_Castka_Zaokrouhleni", "nm_Castka_kUhrade"}.Select(Function(n) Trim(Find(Of Control)(Rozpis, n).Text))) &
                                        String.Concat(Find(Of Core.IxleZaGrid)(Rozpis, "Grd").Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) " | " & String.Join(" ", {"Sazba", "Zaklad", "Dan", "sDani"}.Select(Function(c) CDbl(r.Cells(c).Value))))))
                         VydejkaEditorTests.ClickTool(Polozky, "AddZbozi")
                         Ukaz()
                         Polozky.Add(Enums.TypPolozky.Text)
                         Ukaz()
                         Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Rozpis, "CboZaokrouhlit").Value = 4
                         Ukaz()
                         Find(Of Button)(f, "BtnOK").PerformClick()
                     End Sub
            Using L = FakturaZeSeznamu()
                Dim R = DokladyVydaneTests.Najit(L, CStr(Value("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@ID", Novy())))
                Assert.Equal({"700", "Ne"}, {CStr(CDbl(R.Cells("Castka").Value)), CStr(R.Cells("Uhrazeno").Value)})
            End Using
            Assert.Equal({"300,00 363,00 0,00 363,00 | 21 300 63 363", "600,00 699,00 0,00 699,00 | 12 300 36 336 | 21 300 63 363",
                          "600,00 699,00 1,00 700,00 | 12 300 36 336 | 21 300 63 363"}, Panel)
            Assert.Single(Zpravy)
        Finally
            Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt=@ID; DELETE FROM SKLAD_Produkty WHERE ID=@ID", Produkt)
        End Try
    End Sub

    ''' <summary>
    ''' An advance invoice of 363 made through PCLDoklady.Add, then an invoice of 363 whose advances list
    ''' (Zalohy1) tool Add opens AddZaloha: the advance picked in its document field gives rate 1 and its
    ''' home amount; 200 typed and OK save the deduction, and the invoice's amount to pay drops to 163.
    ''' </summary>
    <Fact>
    Public Sub Add_InvoiceDeductsAnAdvanceInvoiceAtRateOne()
        Volba = "Opt_Type_2"
        Editor = Sub(f)
                     PolozkaAPoznamka(f, "Polozky", "Záloha")
                     Find(Of Button)(f, "BtnOK").PerformClick()
                 End Sub
        Ridit(Sub() Doklad.GetNew.Add(Partner))
        Dim Zaloha = Novy()
        Dim Vybrano As String = Nothing, KUhrade As String = Nothing
        Jine = Sub(f)
                   If TypeOf f Is IxleZa.Vydej.AddZaloha Then
                       Find(Of Core.AX_Doklad)(f, "AX_Doklad1").GetDoklad()
                       Vybrano = Find(Of Control)(f, "nmKurz").Text & " " & Find(Of Control)(f, "nmCastka").Text
                       Find(Of Control)(f, "nmCastkaCizi").Text = "200"
                       Find(Of Button)(f, "BtnOK").PerformClick()
                   Else
                       Dim Grd = f.Controls.OfType(Of DataGridView).Single
                       Grd.CurrentCell = Grd.Rows.Cast(Of DataGridViewRow).Single(Function(r) CInt(r.Cells("ID").Value) = Zaloha).Cells(0)
                       f.Controls.OfType(Of Button).Single.PerformClick()
                   End If
               End Sub
        Volba = "Opt_Type_1"
        Editor = Sub(f)
                     PolozkaAPoznamka(f, "Synaptic_Vydej_Polozky1", "Odpočet zálohy")
                     VydejkaEditorTests.ClickTool(Find(Of IxleZa.Vydej.Zalohy)(f, "Zalohy1"), "Add")
                     KUhrade = Trim(Find(Of Control)(Find(Of IxleZa.Vydej.Rozpis_DPH)(f, "Rozpis_DPH1"), "nm_Castka_kUhrade").Text)
                     Find(Of Button)(f, "BtnOK").PerformClick()
                 End Sub
        Ridit(Sub() Doklad.GetNew.Add(Partner))
        Dim Faktura = Novy()
        Assert.Equal("1 363", Vybrano)
        Assert.Equal("200|200|1", CStr(Value("SELECT concat(Castka, '|', Castka_Cizi, '|', Kurz) FROM DOKLADY_VAZBY_Zalohy WHERE ID_Doklad=@ID AND ID_Zaloha=" & Zaloha, Faktura)))
        Assert.Equal("163,00", KUhrade)
        Assert.Equal(163.0, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID", Faktura)))
        Assert.Empty(Zpravy)
    End Sub
End Class
