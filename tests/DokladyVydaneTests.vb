Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 052 Vydej, VYDANE_DOKL_SEZNAM, the issued-document list (Seznam_Doklady, ctlDoklady), on the SQL
''' Server stand-in: an invoice of two items found in the list, printed with the bulk print
''' (H_Tisk_Doklady, the print server's queue), paid and cancelled by a storno document from the
''' list's tools, and the rules these tools keep; the numbers that Add and CreateDobropis give.
''' </summary>
<Collection("Start")>
Public Class DokladyVydaneTests
    Implements IDisposable

    Private ReadOnly Partner As Integer
    Private ReadOnly Shown As New List(Of String)
    Private ReadOnly Watch As New Timer With {.Interval = 100}
    Private Report As Integer = -1
    Private ReadOnly Produkty As New List(Of Integer)

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_WORKING
        Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, ID_Mena) VALUES (N'Odběratel seznam 052', 0, 1); SELECT SCOPE_IDENTITY()"))
        ' A message box is noted and answered Yes (or closed), so no test waits on it.
        AddHandler Watch.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.Contains("MessageBox")).ToList
                                       Shown.Add(f.Text)
                                       f.DialogResult = DialogResult.Yes
                                       f.Close()
                                   Next
                               End Sub
        Watch.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Dispose()
        Dim Doklady As String = "(SELECT ID FROM DOKLADY WHERE ID_Kontakt=" & Partner & ")"
        Value("DELETE FROM DOKLADY_Uhrady WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY_CustomInfo WHERE ID_Doklad IN " & Doklady)
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=" & Partner)
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=" & Partner)
        Produkty.ForEach(Sub(x) Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID", x))
        Value("DELETE FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID; DELETE FROM PRINT_Report WHERE ID=@ID", Report)
    End Sub

    ''' <summary>An invoice of the partner numbered Cislo, two goods items (2 x 100 and 1 x 50), or of Produkt 2 x 150, in ks, its total recalculated.</summary>
    Private Function Faktura(Cislo As String, Optional Produkt As Integer = -1) As Integer
        Dim ID = Core.NETCore.Doklady.Vydane.Doklad.Create(New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions With {.IDPartner = Partner, .IDPrijemce = Partner})
        Dim Session = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        For Each p In If(Produkt > 0, {(2.0, 150.0)}, {(2.0, 100.0), (1.0, 50.0)})
            Core.NETCore.Doklady.Vydane.Polozka.CreateItemOtherCurrency(Session, ID, Produkt, -1, 3, p.Item1, "", 0, p.Item2, p.Item2, 1, 0, True, -1, False, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1)
        Next
        Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(ID)
        Value("UPDATE DOKLADY SET Cislo_Dokladu=N'" & Cislo & "', Adresa_ODB_Nazev=N'Odběratel seznam 052' WHERE ID=@ID", ID)
        Return ID
    End Function

    ''' <summary>Opens VYDANE_DOKL_SEZNAM as 020's MainForm.RunModuleInternal does (right 94, Seznam_Doklady).</summary>
    Private Shared Function Seznam() As Form
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(94))
        Dim F As New IxleZa.Vydej.Seznam_Doklady
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>Searches the list for Cislo (the caption's search box) and selects the one row it finds.</summary>
    Friend Shared Function Najit(F As Form, Cislo As String) As UltraGridRow
        Dim Caption = Find(Of Core.IxlezaCaption)(F, "IxlezaCaption1")
        Find(Of Control)(Caption, "TxtSearch").Text = Cislo
        Klik(Find(Of Control)(Caption, "BtnSearch"))
        Dim Grd = Find(Of Core.IxleZaGrid)(F, "Grd")
        Cekej(Function() Grd.Rows.Count = 1 AndAlso CStr(Grd.Rows(0).Cells("Cislo_Dokladu").Value) = Cislo)
        Grd.Rows(0).Selected = True
        Application.DoEvents()
        Return Grd.Rows(0)
    End Function

    ''' <summary>Clicks the list's tool Key as the toolbar does.</summary>
    Private Shared Sub Nastroj(F As Form, Key As String)
        Dim Ctl = Find(Of IxleZa.Vydej.ctlDoklady)(F, "Vydej_Seznam_Doklady1")
        Dim Bar = DirectCast(Ctl.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Ctl), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Opens the document of row R (double-click) in its editor, error boxes shown, and runs the first
    ''' of Kroky on the editor, the others on the windows it opens in turn.
    ''' </summary>
    Private Shared Sub Otevrit(F As Form, R As UltraGridRow, ParamArray Kroky() As Action(Of Form))
        Core.[Shared].ErrorHandler.IsUiEnabled = True
        Try
            Dialogy(Sub() GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of Core.IxleZaGrid)(F, "Grd"), {New DataGridViewCellEventArgs(0, R.Index)}), Kroky)
        Finally
            Core.[Shared].ErrorHandler.IsUiEnabled = False
        End Try
    End Sub

    ''' <summary>The list shows the invoice found by its number with its customer, total and what is left to pay.</summary>
    <Fact>
    Public Sub VYDANE_DOKL_SEZNAM_FindsTheInvoice()
        Dim ID = Faktura("T052E-1")
        Using F = Seznam()
            Dim R = Najit(F, "T052E-1")
            Assert.Equal(ID, CInt(R.Cells("ID").Value))
            Assert.Equal("Odběratel seznam 052", CStr(R.Cells("Nazev_Firmy").Value))
            Assert.Equal(250.0, CDbl(R.Cells("Castka").Value))
            Assert.Equal(250.0, CDbl(R.Cells("Zbyva_Uhradit").Value))
        End Using
    End Sub

    ''' <summary>
    ''' The list's columns "Odesláno e-mailem" and "Paragon tištěn jako faktura" show what the print
    ''' windows record through Core's Doklad: an invoice sent by e-mail, and a receipt printed as an
    ''' invoice that was made without Core (as an import makes it, with no DOKLADY_CustomInfo row).
    ''' </summary>
    <Fact>
    Public Sub VYDANE_DOKL_SEZNAM_ShowsTheSentByEmailAndPrintedAsInvoiceMarks()
        Dim Odeslana = Faktura("T052E-10")
        Dim Paragon = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, ID_Kontakt, ID_Stredisko, Datum, Cislo_Dokladu) VALUES (2, 6, @ID, 1, getdate(), N'T052E-11'); SELECT SCOPE_IDENTITY()", Partner))
        Core.NETCore.Doklady.Vydane.Doklad.SentByEmail(Odeslana) = True
        Core.NETCore.Doklady.Vydane.Doklad.PrintedAsInvoice(Paragon) = True
        Using F = Seznam()
            For Each c In {("T052E-10", "Ano", "Ne"), ("T052E-11", "Ne", "Ano")}
                Dim R = Najit(F, c.Item1)
                Assert.Equal(c.Item2, CStr(R.Cells("SentByEmail").Value))
                Assert.Equal(c.Item3, CStr(R.Cells("PrintedAsInvoice").Value))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' HromadnyTisk: the selected invoice goes to the bulk print (H_Tisk_Doklady), which queues it
    ''' on the print server in the chosen form of print group 4 and marks it printed.
    ''' </summary>
    <Fact>
    Public Sub HromadnyTisk_PrintsTheInvoice()
        Dim ID = Faktura("T052E-2")
        Report = CInt(Value("INSERT INTO PRINT_Report (ID_Skupina, Nazev, SortIndex, Copies) VALUES (4, N'Faktura seznam 052', 0, 1); SELECT SCOPE_IDENTITY()"))
        Using F = Seznam()
            Najit(F, "T052E-2")
            Nastroj(F, "HromadnyTisk")
            Using Tisk = Application.OpenForms.OfType(Of IxleZa.Vydej.H_Tisk_Doklady).Single
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Tisk, "CboDokument").Value = Report
                Klik(Find(Of Control)(Tisk, "BtnTisk"))
                Cekej(Function() Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(ID))
            End Using
        End Using
        Assert.Equal(CStr(ID), CStr(Value("SELECT ReportQry FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID", Report)))
        Assert.Empty(Shown)
    End Sub

    ''' <summary>The bulk print refuses a cancelled document with a message and opens nothing.</summary>
    <Fact>
    Public Sub HromadnyTisk_RefusesACancelledDocument()
        Dim ID = Faktura("T052E-3")
        Value("UPDATE DOKLADY SET Je_Storno=1 WHERE ID=@ID", ID)
        Using F = Seznam()
            Najit(F, "T052E-3")
            Nastroj(F, "HromadnyTisk")
            Cekej(Function() Shown.Count = 1)
            Assert.Empty(Application.OpenForms.OfType(Of IxleZa.Vydej.H_Tisk_Doklady))
        End Using
    End Sub

    ''' <summary>Uhradit pays what is left of the selected invoice; the list then shows it paid.</summary>
    <Fact>
    Public Sub Uhradit_PaysTheInvoice()
        Dim ID = Faktura("T052E-4")
        Value("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka, Castka_Cizi) VALUES (@ID, getdate(), 100, 100)", ID)
        Using F = Seznam()
            Najit(F, "T052E-4")
            Nastroj(F, "Uhradit")
            Assert.Equal(Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno, Core.NETCore.Doklady.UniversalController.Castka(ID).Uhrada)
            Assert.Equal(0.0, CDbl(Najit(F, "T052E-4").Cells("Zbyva_Uhradit").Value))
        End Using
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM DOKLADY_Uhrady WHERE ID_Doklad=@ID", ID)))
    End Sub

    ''' <summary>
    ''' CreateStornoDoklad: the invoice gets a storno document of its kind with its items negated,
    ''' which the list then shows.
    ''' </summary>
    <Fact>
    Public Sub CreateStornoDoklad_CancelsTheInvoiceWithANegativeCopy()
        Dim ID = Faktura("T052E-5")
        Using F = Seznam()
            Najit(F, "T052E-5")
            Nastroj(F, "CreateStornoDoklad")
        End Using
        Dim Storno = CInt(Value("SELECT max(ID) FROM DOKLADY WHERE ID_OriginDocument=@ID AND StornoDoklad=1", ID))
        Assert.True(Storno > ID)
        Assert.Equal(1, CInt(Value("SELECT ID_DruhDokladu FROM DOKLADY WHERE ID=@ID", Storno)))
        Assert.Equal(-250.0, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID", Storno)))
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND Mnozstvi_Vydej<0", Storno)))
    End Sub

    ''' <summary>Delete removes an unpaid invoice after the question, and refuses a paid one with a message.</summary>
    <Fact>
    Public Sub Delete_RemovesAnUnpaidInvoiceOnly()
        Dim Nezaplacena = Faktura("T052E-6")
        Dim Zaplacena = Faktura("T052E-7")
        Value("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka, Castka_Cizi) VALUES (@ID, getdate(), 10, 10)", Zaplacena)
        Using F = Seznam()
            For Each c In {"T052E-6", "T052E-7"}
                Najit(F, c)
                Nastroj(F, "Delete")
            Next
        End Using
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY WHERE ID=@ID", Nezaplacena)))
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", Nezaplacena)))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY WHERE ID=@ID", Zaplacena)))
        Assert.Equal(2, Shown.Count)
    End Sub
    ''' <summary>
    ''' ImportPohledavekMimoIS: receivables from another system's file become issued invoices of the
    ''' partner found by its ICO; a row of an unknown partner is skipped and listed, so the dialog stays open.
    ''' </summary>
    <Fact>
    Public Sub ImportPohledavekMimoIS_ImportsTheRowsOfKnownPartners()
        Value("UPDATE SYSTEM_Kontakty SET ICO=N'T052E99' WHERE ID=@ID", Partner)
        Dim Soubor = IO.Path.GetTempFileName
        IO.File.WriteAllLines(Soubor, {"T052E-IMP1;T052E99;1.11.2026;15.11.2026;1200.50", "T052E-IMP2;NEZNAMY;1.11.2026;15.11.2026;99"})
        Dim Seznam As New List(Of String)
        Using F = Me.Seznam()
            Dialogy(Sub() Nastroj(F, "ImportPohledavekMimoIS"),
                    Sub(Dlg)
                        Find(Of Control)(Dlg, "TxtSoubor").Text = Soubor
                        Find(Of Button)(Dlg, "BtnImport").PerformClick()
                        Seznam.AddRange(Find(Of ListBox)(Dlg, "LstVysledek").Items.Cast(Of String))
                        Dlg.Close()
                    End Sub)
        End Using
        IO.File.Delete(Soubor)
        Assert.Equal(1200.5, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID_Kontakt=@ID AND Cislo_Dokladu=N'T052E-IMP1' AND ID_TypDokladu=2", Partner)))
        Assert.Equal(New Date(2026, 11, 15), CDate(Value("SELECT Datum_Splatnost FROM DOKLADY WHERE Cislo_Dokladu=N'T052E-IMP1'")))
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY WHERE Cislo_Dokladu=N'T052E-IMP2'")))
        Assert.Equal(2, Seznam.Count)
        Assert.StartsWith("T052E-IMP2", Seznam(0))
    End Sub
    ''' <summary>
    ''' CreatePenaltyInvoice: an invoice 10 days overdue with 250 unpaid gets a penalty invoice of the
    ''' same customer, 0.05 % of the debt a day; one not yet due gets none.
    ''' </summary>
    <Fact>
    Public Sub CreatePenaltyInvoice_ChargesTheDaysOverdue()
        Dim Po = Faktura("T052E-8")
        Dim Pred = Faktura("T052E-9")
        Value("UPDATE DOKLADY SET Datum_Splatnost=dateadd(day, -10, getdate()) WHERE ID=@ID", Po)
        Value("UPDATE DOKLADY SET Datum_Splatnost=dateadd(day, 5, getdate()) WHERE ID=@ID", Pred)
        ' The tool opens the penalty invoice in its editor (PCLDoklady.Open, modal), which is closed.
        Dim Editor As New List(Of Form)
        AddHandler Watch.Tick, Sub()
                                   For Each f In Application.OpenForms.OfType(Of IxleZa.Vydej.Doklad_Faktura).Where(Function(x) x.Visible).ToList
                                       Editor.Add(f)
                                       f.Close()
                                   Next
                               End Sub
        Using F = Seznam()
            For Each c In {"T052E-8", "T052E-9"}
                Najit(F, c)
                Nastroj(F, "CreatePenaltyInvoice")
            Next
            ' With no row selected the tool is off again.
            Dim Ctl = Find(Of IxleZa.Vydej.ctlDoklady)(F, "Vydej_Seznam_Doklady1")
            Dim Bar = DirectCast(Ctl.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Ctl), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            Find(Of Core.IxleZaGrid)(F, "Grd").Selected.Rows.Clear()
            Application.DoEvents()
            Assert.False(Bar.Tools("CreatePenaltyInvoice").SharedProps.Enabled)
        End Using
        Assert.Single(Editor)
        Assert.Equal(1.25, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID_OriginDocument=@ID AND ID_DruhDokladu=1", Po)))
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY WHERE ID_OriginDocument=@ID", Pred)))
    End Sub

    ''' <summary>The list's full edit (EditFull, AdminEdit) confirmed with OK keeps the invoice's recipient.</summary>
    <Fact>
    Public Sub EditFull_OKKeepsTheRecipient()
        Dim ID = Faktura("T052E-A")
        Using F = Seznam()
            Najit(F, "T052E-A")
            Dialogy(Sub() Nastroj(F, "EditFull"), Sub(Dlg) Find(Of Button)(Dlg, "BtnOK").PerformClick())
        End Using
        Assert.Equal(Partner, CInt(Value("SELECT ID_Prijemce FROM DOKLADY WHERE ID=@ID", ID)))
    End Sub

    ''' <summary>The number that the series of kind Druh (db/85_vydej.sql) gives after its last one and Dalsich more.</summary>
    Private Shared Function Dalsi(Druh As Integer, Predpona As String, Dalsich As Integer) As String
        Return Predpona & (CInt(Value("SELECT Posledni FROM DOKLADY_CiselneRady WHERE DruhDokladu=@ID", Druh)) + Dalsich).ToString.PadLeft(6, "0"c)
    End Function

    ''' <summary>Add's dialog (frmAddDoklad): the customer found by name, then OK.</summary>
    Private Shared Sub Odberatel(Dlg As Form)
        Dim Hledat = Find(Of Control)(Find(Of Ixleza.Partneri.ctlPartner)(Dlg, "AX_Zakaznik1"), "TxtHledatFirmu")
        Hledat.Text = "Odběratel seznam 052"
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Hledat, {New KeyEventArgs(Keys.Enter)})
        Find(Of Button)(Dlg, "BtnOK").PerformClick()
    End Sub

    ''' <summary>
    ''' Add of the list as the main window opens it: the customer found by name and OK make an
    ''' invoice each time; the two get consecutive numbers of the invoice series, which the invoice
    ''' window's number label and the list's number column show.
    ''' </summary>
    <Fact>
    Public Sub Add_NumbersNewInvoicesFromTheInvoiceSeries()
        Dim Ocekavane = {Dalsi(3002, "FA", 1), Dalsi(3002, "FA", 2)}
        Dim Cisla As New List(Of String)
        MainWindow.RunModule("VYDANE_DOKL_SEZNAM")
        Application.DoEvents()
        Using F = Application.OpenForms.OfType(Of IxleZa.Vydej.Seznam_Doklady).Last
            For i = 1 To 2
                Dialogy(Sub() Nastroj(F, "Add"),
                        AddressOf Odberatel,
                        Sub(Editor)
                            Cisla.Add(Find(Of Control)(Editor, "LblCislo").Text)
                            Find(Of Button)(Editor, "BtnStorno").PerformClick()
                        End Sub)
            Next
            Assert.Equal(Ocekavane, Cisla)
            Nastroj(F, "Aktualizovat")
            For Each c In Ocekavane
                Assert.Equal(Partner, CInt(Value("SELECT ID_Kontakt FROM DOKLADY WHERE ID=@ID", CInt(Najit(F, c).Cells("ID").Value))))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Add for a customer with an address, IČ, DIČ and country: the new invoice's editor shows them in
    ''' its customer panel, the list its name in the firm column; the recipient's address is written too.
    ''' </summary>
    <Fact>
    Public Sub Add_WritesTheCustomersDetailsOnTheInvoice()
        Value("UPDATE SYSTEM_Kontakty SET Ulice=N'Průmyslová 12', Mesto=N'Kolín', PSC=N'28002', ICO=N'70112233', DIC=N'CZ70112233', Stat=5 WHERE ID=@ID", Partner)
        Dim Panel As String() = Nothing, Cislo As String = Nothing
        MainWindow.RunModule("VYDANE_DOKL_SEZNAM")
        Application.DoEvents()
        Using F = Application.OpenForms.OfType(Of IxleZa.Vydej.Seznam_Doklady).Last
            Dialogy(Sub() Nastroj(F, "Add"),
                    AddressOf Odberatel,
                    Sub(Editor)
                        Dim Odb = Find(Of IxleZa.Vydej.ctlOdberatel)(Editor, "CtlOdberatel1")
                        Panel = {"txtNazev", "txtAdresa", "txtMesto", "txtPSC", "txtICO", "txtDIC", "txtStat"}.Select(Function(n) Find(Of Control)(Odb, n).Text).ToArray
                        Cislo = Find(Of Control)(Editor, "LblCislo").Text
                        Find(Of Button)(Editor, "BtnStorno").PerformClick()
                    End Sub)
            Assert.Equal({"Odběratel seznam 052", "Průmyslová 12", "Kolín", "28002", "70112233", "CZ70112233", "Česká republika"}, Panel)
            Nastroj(F, "Aktualizovat")
            Dim R = Najit(F, Cislo)
            Assert.Equal("Odběratel seznam 052", CStr(R.Cells("Nazev_Firmy").Value))
            Assert.Equal("Kolín", CStr(Value("SELECT Adresa_PRJ_Mesto FROM DOKLADY WHERE ID=@ID", CInt(R.Cells("ID").Value))))
        End Using
    End Sub

    ''' <summary>CreateDobropis: the credit note made from the selected invoice gets the next number of the credit-note series, which the list shows.</summary>
    <Fact>
    Public Sub CreateDobropis_NumbersTheCreditNoteFromItsSeries()
        Dim ID = Faktura("T052E-10")
        Dim Ocekavane = Dalsi(3005, "DB", 1)
        MainWindow.RunModule("VYDANE_DOKL_SEZNAM")
        Application.DoEvents()
        Using F = Application.OpenForms.OfType(Of IxleZa.Vydej.Seznam_Doklady).Last
            Najit(F, "T052E-10")
            Nastroj(F, "CreateDobropis")
            Dim Dobropis = CInt(Value("SELECT max(ID) FROM DOKLADY WHERE ID_OriginDocument=@ID AND ID_DruhDokladu=8", ID))
            Assert.Equal(Ocekavane, Value("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@ID", Dobropis).ToString)
            Assert.Equal(Dobropis, CInt(Najit(F, Ocekavane).Cells("ID").Value))
        End Using
    End Sub

    ''' <summary>
    ''' The credit note that CreateDobropis makes of an invoice of 2 x 150 at the 21 % of its product's
    ''' group (363) opens from the list (double-click) in its editor without an error box, in the
    ''' accounting month and year of its date, with the invoice's VAT negated: -363 in the list and the
    ''' editor's amounts panel, one 21 % row of -300 and -63.
    ''' </summary>
    <Fact>
    Public Sub CreateDobropis_TheCreditNoteOpensInItsPeriodWithTheInvoicesVAT()
        Dim ID = Faktura("T052E-12", ProduktSDPH())
        Dim Obdobi As String = Nothing, Rozpis As String = Nothing
        Assert.Equal(363.0, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID", ID)))
        MainWindow.RunModule("VYDANE_DOKL_SEZNAM")
        Application.DoEvents()
        Using F = Application.OpenForms.OfType(Of IxleZa.Vydej.Seznam_Doklady).Last
            Najit(F, "T052E-12")
            Nastroj(F, "CreateDobropis")
            Dim R = Najit(F, CStr(Value("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID_OriginDocument=@ID AND ID_DruhDokladu=8", ID)))
            Assert.Equal(-363.0, CDbl(R.Cells("Castka").Value))
            Otevrit(F, R, Sub(Editor)
                              Obdobi = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Editor, "CboMesic").Value & "/" & Find(Of Ixleza.Controls.INumericEditor)(Editor, "nm_Rok").Value
                              Rozpis = RozpisDPH(Editor)
                              Klik(Find(Of Control)(Editor, "BtnStorno"))
                          End Sub)
        End Using
        Assert.Empty(Shown)
        Assert.Equal(Now.Month & "/" & Now.Year, Obdobi)
        Assert.Equal("-363,00 | 21 -300 -63", Rozpis)
    End Sub

    ''' <summary>A product of a group at the 21 % rate (ID_SazbaDPH 1); Dispose deletes both.</summary>
    Private Function ProduktSDPH() As Integer
        Dim Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, ID_SazbaDPH) VALUES (1, N'T052E-DPH', 1) SELECT SCOPE_IDENTITY()"))
        Produkty.AddRange({Skupina, CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, @ID, N'T052E-DPH') SELECT SCOPE_IDENTITY()", Skupina))})
        Return Produkty.Last
    End Function

    ''' <summary>The invoice editor's amounts panel: the amount to pay, then each VAT row's rate, base and VAT.</summary>
    Private Shared Function RozpisDPH(Editor As Form) As String
        Dim P = Find(Of IxleZa.Vydej.Rozpis_DPH)(Editor, "Rozpis_DPH1")
        Return Replace(Find(Of Control)(P, "nm_Castka_kUhrade").Text, " ", "") & String.Concat(Find(Of Core.IxleZaGrid)(P, "Grd").Rows.Cast(Of UltraGridRow).Select(Function(x) " | " & String.Join(" ", {"Sazba", "Zaklad", "Dan"}.Select(Function(c) CDbl(x.Cells(c).Value)))))
    End Function

    ''' <summary>
    ''' The items tool VypocetCenyUprava (frmUpdatePrice) of the invoice editor opened from the list:
    ''' 10 % off the usual price of all items, on an item of 2 x 150 at 21 %, gives the item its VAT and
    ''' its document-currency amounts: the amounts panel shows 270 + 56,70 = 326,70 in both currencies,
    ''' and the item's editor the discount 10.
    ''' </summary>
    <Fact>
    Public Sub VypocetCenyUprava_TheDiscountedItemKeepsItsVATAndItsDiscount()
        Dim ID = Faktura("T052E-13", ProduktSDPH())
        Dim Rozpis As String = Nothing, Cizi As String = Nothing, Sleva As Object = Nothing
        MainWindow.RunModule("VYDANE_DOKL_SEZNAM")
        Application.DoEvents()
        Using F = Application.OpenForms.OfType(Of IxleZa.Vydej.Seznam_Doklady).Last
            Otevrit(F, Najit(F, "T052E-13"),
                    Sub(Editor)
                        Dim Polozky = Find(Of IxleZa.Vydej.ctlPolozkyDokladu)(Editor, "Synaptic_Vydej_Polozky1")
                        VydejkaEditorTests.ClickTool(Polozky, "VypocetCenyUprava")
                        Rozpis = RozpisDPH(Editor)
                        Cizi = Find(Of Control)(Editor, "nm_Castka_sDPH_Cizi").Text
                        Find(Of Core.IxleZaGrid)(Polozky, "Grd").Rows(0).Selected = True
                        VydejkaEditorTests.ClickTool(Polozky, "Edit")
                        Klik(Find(Of Control)(Editor, "BtnStorno"))
                    End Sub,
                    Sub(Dlg)
                        Find(Of RadioButton)(Dlg, "optVse").Checked = True
                        Find(Of RadioButton)(Dlg, "OptBeznaCena").Checked = True
                        Find(Of Ixleza.Controls.INumericEditor)(Dlg, "nmProcento").Value = 10
                        Klik(Find(Of Control)(Dlg, "btnStart"))
                    End Sub,
                    Sub(Polozka)
                        Sleva = Find(Of Ixleza.Controls.INumericEditor)(Polozka, "nmeSlevaProc").Value
                        Polozka.Close()
                    End Sub)
        End Using
        Assert.Empty(Shown)
        Assert.Equal("326,70 | 21 270 56,7", Rozpis)
        Assert.Equal("326,70", Replace(Cizi, " ", ""))
        Assert.Equal(10.0, CDbl(Sleva))
    End Sub

    ''' <summary>
    ''' The amounts panel's rate button (052 frmZmenaKurzu) in the invoice editor opened from the list:
    ''' EUR at 25, accounting rate 25, turns the invoice of 2 x 150 at 21 % into one in EUR at 25 with no
    ''' error box, keeping the main-currency amounts (the default: the item 150 CZK = 6 EUR, the invoice
    ''' 363 CZK = 14,52 EUR) or the foreign ones (optPonechatCizi: 150 EUR = 3 750 CZK, 363 EUR = 9 075 CZK);
    ''' the item then opened in its editor (Add_Polozka_Zbozi) and OK'd unchanged keeps them.
    ''' </summary>
    <Theory>
    <InlineData("optPonechatZakladni", 363.0, 14.52, 150.0, 6.0)>
    <InlineData("optPonechatCizi", 9075.0, 363.0, 3750.0, 150.0)>
    Public Sub ZmenaKurzu_EURKeepsTheChosenAmounts(Volba As String, Castka As Double, CastkaCizi As Double, Cena As Double, CenaCizi As Double)
        Dim ID = Faktura("T052E-17", ProduktSDPH())
        MainWindow.RunModule("VYDANE_DOKL_SEZNAM")
        Application.DoEvents()
        Using F = Application.OpenForms.OfType(Of IxleZa.Vydej.Seznam_Doklady).Last
            Otevrit(F, Najit(F, "T052E-17"),
                    Sub(Editor)
                        Klik(Find(Of Control)(Find(Of IxleZa.Vydej.Rozpis_DPH)(Editor, "Rozpis_DPH1"), "UltraButton1"))
                        Dim Polozky = Find(Of IxleZa.Vydej.ctlPolozkyDokladu)(Editor, "Synaptic_Vydej_Polozky1")
                        Find(Of Core.IxleZaGrid)(Polozky, "Grd").Rows(0).Selected = True
                        VydejkaEditorTests.ClickTool(Polozky, "Edit")
                        Klik(Find(Of Control)(Editor, "BtnStorno"))
                    End Sub,
                    Sub(Dlg)
                        Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "cboMenaNova").Value = 2
                        Find(Of Ixleza.Controls.INumericEditor)(Dlg, "nm_Kurz2").Value = 25
                        Find(Of Ixleza.Controls.INumericEditor)(Dlg, "nm_Kurz_Ucetni2").Value = 25
                        Find(Of Ixleza.Controls.IStandardOption)(Dlg, Volba).Checked = True
                        Klik(Find(Of Control)(Dlg, "BtnOK"))
                    End Sub,
                    Sub(Polozka) Klik(Find(Of Control)(Polozka, "BtnOK")))
        End Using
        Assert.Empty(Shown)
        Dim Cisla = Function(Zdroj As String, Sloupce As String()) Sloupce.Select(Function(c) Math.Round(CDbl(Value("SELECT " & c & " FROM " & Zdroj & "=@ID", ID)), 2))
        Assert.Equal({2.0, 25.0, 25.0, Castka, CastkaCizi}, Cisla("DOKLADY WHERE ID", {"ID_Mena_Cizi", "Kurz2", "Kurz_Ucto2", "Castka", "Castka_Cizi"}))
        Assert.Equal({Cena, CenaCizi}, Cisla("DOKLADY_Polozky WHERE ID_Doklad", {"Cena_MJ", "Cena_MJ_Cizi"}))
    End Sub

    ''' <summary>
    ''' The same rate button twice: the invoice of 2 x 150 at 21 % to EUR at 25/25, then back to CZK at
    ''' 1/1, is domestic again (Je_Zahranicni 0, all four rates 1) with 363 CZK = 363 CZK, items 150 = 150.
    ''' </summary>
    <Fact>
    Public Sub ZmenaKurzu_BackToCZKIsDomestic()
        Dim ID = Faktura("T052E-18", ProduktSDPH())
        MainWindow.RunModule("VYDANE_DOKL_SEZNAM")
        Application.DoEvents()
        Dim Mena = Function(IDMena As Integer, Kurz As Double) New Action(Of Form)(
            Sub(Dlg)
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "cboMenaNova").Value = IDMena
                Find(Of Ixleza.Controls.INumericEditor)(Dlg, "nm_Kurz2").Value = Kurz
                Find(Of Ixleza.Controls.INumericEditor)(Dlg, "nm_Kurz_Ucetni2").Value = Kurz
                Klik(Find(Of Control)(Dlg, "BtnOK"))
            End Sub)
        Using F = Application.OpenForms.OfType(Of IxleZa.Vydej.Seznam_Doklady).Last
            Otevrit(F, Najit(F, "T052E-18"),
                    Sub(Editor)
                        Dim Tlacitko = Find(Of Control)(Find(Of IxleZa.Vydej.Rozpis_DPH)(Editor, "Rozpis_DPH1"), "UltraButton1")
                        Klik(Tlacitko)
                        Klik(Tlacitko)
                        Klik(Find(Of Control)(Editor, "BtnStorno"))
                    End Sub, Mena(2, 25), Mena(1, 1))
        End Using
        Assert.Empty(Shown)
        Dim Cisla = Function(Zdroj As String, Sloupce As String()) Sloupce.Select(Function(c) Math.Round(CDbl(Value("SELECT " & c & " FROM " & Zdroj & "=@ID", ID)), 2))
        Assert.Equal({1.0, 0.0, 1.0, 1.0, 1.0, 1.0, 363.0, 363.0}, Cisla("DOKLADY WHERE ID", {"ID_Mena_Cizi", "Je_Zahranicni", "Kurz", "Kurz_Ucto", "Kurz2", "Kurz_Ucto2", "Castka", "Castka_Cizi"}))
        Assert.Equal({150.0, 150.0}, Cisla("DOKLADY_Polozky WHERE ID_Doklad", {"Cena_MJ", "Cena_MJ_Cizi"}))
    End Sub

    ''' <summary>
    ''' The credit note's items tool AddEditor (frmVydejka_Editor, in the credit note opened from the
    ''' list) lists the customer's sold item of 2 ks at 150 (21 %); Přidat (mínusem, with the percentage)
    ''' copies it with its quantity and unit, the price changed by the percentage, and closing the tool
    ''' reloads the credit note's items without an error box: -2 ks at 150, -363 with VAT; at 10 % 135.
    ''' </summary>
    <Theory>
    <InlineData(0, 150.0, -363.0)>
    <InlineData(10, 135.0, -326.7)>
    Public Sub AddEditor_CopiesTheSoldItemsQuantityUnitAndPercentage(Procenta As Integer, Cena As Double, SDPH As Double)
        Dim Prodej = Faktura("T052E-15", ProduktSDPH())
        ' The item was issued on an issue note (the editor lists issued items).
        Dim Vydejka = Core.NETCore.Warehouse.Vydejka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Partner, Partner, Core.NETCore.Warehouse.Enums.DruhVydeje.VydejkaMaterial, 1, False, -1)
        Core.NETCore.Doklady.Vydane.Polozka.IDDokladSkladovy(CInt(Value("SELECT ID FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", Prodej))) = Vydejka
        Dim Dobropis = Core.NETCore.Doklady.Vydane.Doklad.Create(New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions With {.DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Dobropis, .IDPartner = Partner, .IDPrijemce = Partner})
        Value("UPDATE DOKLADY SET Cislo_Dokladu=N'T052E-16' WHERE ID=@ID", Dobropis)
        Dim Radky As Double() = Nothing
        MainWindow.RunModule("VYDANE_DOKL_SEZNAM")
        Application.DoEvents()
        Using F = Application.OpenForms.OfType(Of IxleZa.Vydej.Seznam_Doklady).Last
            Otevrit(F, Najit(F, "T052E-16"),
                    Sub(Editor)
                        Dim Polozky = Find(Of IxleZa.Vydej.ctlPolozkyDokladu)(Editor, "Polozky")
                        VydejkaEditorTests.ClickTool(Polozky, "AddEditor")
                        Dim Grd = Find(Of Core.IxleZaGrid)(Polozky, "Grd")
                        Cekej(Function() Grd.Rows.Count = 1)
                        Radky = {CDbl(Grd.Rows(0).Cells("Mnozstvi_Vydej").Value), CDbl(Grd.Rows(0).Cells("Cena_MJ_PoSleve").Value)}
                        Klik(Find(Of Control)(Editor, "BtnStorno"))
                    End Sub,
                    Sub(Vyber)
                        Dim Prodane = Find(Of Core.IxleZaGrid)(Vyber, "Grd")
                        Cekej(Function() Prodane.Rows.Count = 1)
                        Prodane.Rows(0).Selected = True
                        Find(Of Ixleza.Controls.INumericEditor)(Vyber, "nmProcenta").Value = Procenta
                        Klik(Find(Of Control)(Vyber, "btnAdd"))
                        Klik(Find(Of Control)(Vyber, "BtnStorno"))
                    End Sub)
        End Using
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID=@ID", Vydejka)
        Assert.Empty(Shown)
        Assert.Equal({-2.0, Cena}, Radky)
        Assert.Equal(3, CInt(Value("SELECT ID_MJednotka FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", Dobropis)))
        Assert.Equal(CDbl(Procenta), CDbl(Value("SELECT isnull(Sleva_Procenta,0) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", Dobropis)))
        Assert.Equal(SDPH, Math.Round(CDbl(Value("SELECT Cena_Celkem_PoSleve + Cena_Celkem_DPH FROM DOKLADY_Polozky WHERE ID_Doklad=@ID", Dobropis)), 2))
    End Sub
End Class
