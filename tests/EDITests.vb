Imports System.IO
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' Menu keys ImportFromOtherIS (IxleZa.EDI.FrmImport: payments from another system's file booked
''' against the issued invoices they name) and ExportToOtherIS (IxleZa.EDI.FrmExport: the period's
''' documents written to a file in another system's format), through 023's own code on the SQL
''' Server stand-in.
''' </summary>
<Collection("Start")>
Public Class EDITests
    Implements IDisposable

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    Private ReadOnly Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private ReadOnly Files As New List(Of String)

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        ' A Czech user: the import's worker thread reads dates and amounts in the Czech culture.
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("cs-CZ")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each t In {"DOKLADY_Uhrady", "DOKLADY_DPH", "DOKLADY_Polozky", "DOKLADY_CustomInfo"}
            Value("DELETE FROM " & t & " WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE Cislo_Dokladu LIKE 'EDITEST%')")
        Next
        Value("DELETE FROM DOKLADY WHERE Cislo_Dokladu LIKE 'EDITEST%'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy=N'EDITEST partner'; DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi=N'EDITEST'; DELETE FROM DOKLADY_Prijemky WHERE Cislo LIKE 'EDITEST%'")
        For Each f In Files
            If File.Exists(f) Then File.Delete(f)
        Next
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        Threading.Thread.CurrentThread.CurrentCulture = Culture
        Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
    End Sub

#Region "Helpers"
    ''' <summary>An issued invoice (type 2, kind 1) in CZK (a_Ciselnik 1).</summary>
    Private Shared Function Invoice(Cislo As String, VS As String, Castka As Double, Datum As Date, Optional Storno As Integer = 0) As Integer
        Return CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Cislo_Dokladu, VariabilniSymbol, Castka, ID_Mena, Datum, Datum_Splatnost, Datum_ZdanPlneni, Je_Storno) " &
                          "VALUES (2, 1, '" & Cislo & "', '" & VS & "', " & Castka.ToString(Globalization.CultureInfo.InvariantCulture) & ", 1, '" & Datum.ToString("yyyyMMdd") & "', '" & Datum.ToString("yyyyMMdd") & "', '" & Datum.ToString("yyyyMMdd") & "', " & Storno & "); SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>A partner in the Czech Republic (state 5, in the group Tuzemsko).</summary>
    Private Shared Function Partner() As Integer
        Return CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, ID_Mena, Stat) VALUES (N'EDITEST partner', 0, 1, 5); SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>Runs the export of type Typ for all centres over Od to [Do] into FileName as the user does, until Done.</summary>
    Private Shared Sub Export(Typ As IxleZa.EDI.Export.ExportType, Od As Date, [Do] As Date, FileName As String, Done As Func(Of Boolean))
        ' As MainForm's RunModuleInternal opens ExportToOtherIS.
        Using F As New IxleZa.EDI.FrmExport
            F.Show()
            Application.DoEvents()
            Find(Of UltraComboEditor)(F, "cboExportType").Value = Typ
            Find(Of UltraComboEditor)(F, "cboStrediska").Value = -1
            Find(Of UltraDateTimeEditor)(F, "dtmOd").Value = Od
            Find(Of UltraDateTimeEditor)(F, "dtmDo").Value = [Do]
            Find(Of Ixleza.Controls.ITextEditor)(F, "txtFile").Text = FileName
            Dim Start = Find(Of Ixleza.Controls.IFormButton)(F, "btnStart")
            GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Start, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            WaitFor(Function() File.Exists(FileName) AndAlso Done())
        End Using
    End Sub

    Private Function TempFile(Ext As String) As String
        Dim f = Path.Combine(Path.GetTempPath, "editest_" & Guid.NewGuid.ToString("N") & Ext)
        Files.Add(f)
        Return f
    End Function

    ''' <summary>A Money S4 payments file: one invoice element per (symbol, total paid).</summary>
    Private Function MoneyS4File(ParamArray Payments() As Tuple(Of String, String)) As String
        Return MoneyS4File("CZK", Payments)
    End Function

    ''' <summary>A Money S4 payments file of payments in the currency Mena.</summary>
    Private Function MoneyS4File(Mena As String, ParamArray Payments() As Tuple(Of String, String)) As String
        Dim f = TempFile(".xml")
        Dim x As New XElement("S5Data", New XElement("FakturaVydanaList",
            Payments.Select(Function(p) New XElement("FakturaVydana",
                New XElement("VariabilniSymbol", p.Item1), New XElement("Uhrady", p.Item2),
                New XElement("Mena", New XElement("Kod", Mena)), New XElement("DatumUhrady", "2026-12-15")))))
        x.Save(f)
        Return f
    End Function

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        While Not Done() AndAlso Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Runs the import of the file as the user does, closing the result window it shows at the end.</summary>
    Private Shared Sub Import(FileName As String)
        Dim Shown As Boolean = False
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      Dim Dlg = Application.OpenForms.OfType(Of IxleZa.EDI.FrmImportResult).LastOrDefault()
                                      If Dlg Is Nothing OrElse Not Dlg.Visible Then Return
                                      Shown = True
                                      Dlg.Close()
                                  End Sub
            Tick.Start()
            ' As MainForm's RunModuleInternal opens ImportFromOtherIS.
            Using F As New IxleZa.EDI.FrmImport
                F.Show()
                Application.DoEvents()
                Find(Of UltraComboEditor)(F, "cboTypDoc").Value = 1
                Find(Of UltraComboEditor)(F, "cboImportType").Value = IxleZa.EDI.Import.ImportType.MoneyS4
                Find(Of Ixleza.Controls.ITextEditor)(F, "txtFile").Text = FileName
                Find(Of Ixleza.Controls.IStandardButton)(F, "BtnOK").PerformClick()
                WaitFor(Function() Shown)
            End Using
        End Using
        Assert.True(Shown, "the import's result window did not appear")
    End Sub

    Private Shared Function Paid(ID As Integer) As Double
        Return CDbl(Value("SELECT isnull(sum(Castka), 0) FROM DOKLADY_Uhrady WHERE ID_Doklad=@ID", ID))
    End Function
#End Region

    <Fact>
    Public Sub ImportFromOtherIS_APaymentIsBookedAgainstTheInvoiceOfItsSymbol()
        Dim ID = Invoice("EDITEST1", "99000001", 1210, New Date(2026, 12, 1))
        Import(MoneyS4File(Tuple.Create("99000001", "1210.00")))
        Assert.Equal(1210.0, Paid(ID))
        Assert.Equal(New Date(2026, 12, 15), CDate(Value("SELECT Datum FROM DOKLADY_Uhrady WHERE ID_Doklad=@ID", ID)))
        ' Booked in the document's currency too, and the invoice is paid.
        Assert.Equal(1210.0, CDbl(Value("SELECT sum(Castka_Cizi) FROM DOKLADY_Uhrady WHERE ID_Doklad=@ID", ID)))
        Assert.Equal(1, CInt(Value("SELECT Je_Uhrazeno FROM DOKLADY WHERE ID=@ID", ID)))
    End Sub

    ''' <summary>The file holds what is paid in total: only the rest is booked, and a symbol of no document books nothing.</summary>
    <Fact>
    Public Sub ImportFromOtherIS_OnlyWhatIsNotYetPaidIsBooked()
        Dim ID = Invoice("EDITEST2", "99000002", 1000, New Date(2026, 12, 1))
        Value("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka, Castka_Uhrady) VALUES (@ID, '20261205', 200, 200)", ID)
        Dim FileName = MoneyS4File(Tuple.Create("99000002", "1000.00"), Tuple.Create("99000999", "50.00"))
        Import(FileName)
        Assert.Equal(1000.0, Paid(ID))
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM DOKLADY_Uhrady WHERE ID_Doklad=@ID", ID)))
        ' The same file again: the invoice is paid, nothing more is booked.
        Import(FileName)
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM DOKLADY_Uhrady WHERE ID_Doklad=@ID", ID)))
    End Sub

    ''' <summary>A payment in the foreign currency of an invoice (EUR 100 at 25) is booked in that currency: 2 500 in ours.</summary>
    <Fact>
    Public Sub ImportFromOtherIS_APaymentInTheInvoicesForeignCurrencyIsBookedAtItsRate()
        Dim ID = Invoice("EDITEST13", "99000013", 2500, New Date(2026, 12, 1))
        Value("UPDATE DOKLADY SET ID_Mena_Cizi=2, Castka_Cizi=100, Kurz=25 WHERE ID=@ID", ID)
        Import(MoneyS4File("EUR", Tuple.Create("99000013", "100.00")))
        Assert.Equal(2500.0, Paid(ID))
        Assert.Equal(100.0, CDbl(Value("SELECT sum(Castka_Cizi) FROM DOKLADY_Uhrady WHERE ID_Doklad=@ID", ID)))
    End Sub

    <Fact>
    Public Sub ExportToOtherIS_TheIssuedDocumentsOfThePeriodAreWrittenToTheFile()
        Invoice("EDITEST3", "99000003", 2420, New Date(2026, 11, 10))
        Invoice("EDITEST4", "99000004", 500, New Date(2026, 11, 20), Storno:=1)
        Invoice("EDITEST5", "99000005", 999, New Date(2026, 10, 31))
        Dim FileName = TempFile(".csv")
        Export(IxleZa.EDI.Export.ExportType.AlfaSoftVydaneDokladyCSV, New Date(2026, 11, 1), New Date(2026, 11, 30), FileName, Function() File.ReadAllText(FileName).Contains("EDITEST4"))
        ' Read back: a header, then one line per document of the period in the file's own columns.
        Dim Lines = File.ReadAllLines(FileName)
        Dim Head = Lines(0).Split(";"c).ToList
        Dim Rows = Lines.Skip(1).Select(Function(l) l.Split(";"c)).Where(Function(r) r(Head.IndexOf("CisloDokladu")).StartsWith("EDITEST")).ToList
        Assert.Equal({"EDITEST3", "EDITEST4"}, Rows.Select(Function(r) r(Head.IndexOf("CisloDokladu"))).OrderBy(Function(c) c).ToArray)
        Dim Faktura = Rows.Single(Function(r) r(Head.IndexOf("CisloDokladu")) = "EDITEST3")
        Assert.Equal("F", Faktura(Head.IndexOf("Typ")))
        Assert.Equal(2420.0, CDbl(Faktura(Head.IndexOf("CastkaCelkem"))))
        Assert.Equal("10.11.2026", Faktura(Head.IndexOf("Datum")))
        ' A cancelled invoice is listed as such, with no amounts.
        Dim Storno = Rows.Single(Function(r) r(Head.IndexOf("CisloDokladu")) = "EDITEST4")
        Assert.Equal("FS", Storno(Head.IndexOf("Typ")))
        Assert.Equal(0.0, CDbl(Storno(Head.IndexOf("CastkaCelkem"))))
    End Sub

    ''' <summary>
    ''' Symfonia's issued documents: an invoice made through Core (300 at 21 %, recalculated) is written
    ''' with its VAT row, the tax and the base each in the main and in the document's currency.
    ''' </summary>
    <Fact>
    Public Sub ExportToOtherIS_SymfoniaWritesAnIssuedInvoiceWithItsVATRow()
        Dim IDPartner = Partner()
        Dim Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, ID_SazbaDPH) VALUES (1, N'EDITEST', 1) SELECT SCOPE_IDENTITY()"))
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, ID_Parent, Kod_Zbozi) VALUES (2, @ID, N'EDITEST') SELECT SCOPE_IDENTITY()", Skupina))
        Dim ID = Core.NETCore.Doklady.Vydane.Doklad.Create(New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions With {.IDPartner = IDPartner, .IDPrijemce = IDPartner, .CisloDokladu = "EDITEST9"})
        Core.NETCore.Doklady.Vydane.Polozka.CreateItemOtherCurrency(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, Produkt, -1, -1, 1, "", 0, 300, 300, 1, 0, True, -1, False, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1)
        Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(ID)
        ' A month no other test's documents fall in.
        Value("UPDATE DOKLADY SET Datum='20260715' WHERE ID=@ID", ID)
        Dim FileName = TempFile(".csv")
        Export(IxleZa.EDI.Export.ExportType.SymfoniaVydaneDokladyCSV, New Date(2026, 7, 1), New Date(2026, 7, 31), FileName, Function() File.ReadAllLines(FileName).Count(Function(l) l.Contains("EDITEST9")) = 3)
        ' The invoice's line (an invoice, FW, of 363 in total), then its VAT row's tax and base lines: amount, amount in the currency, currency, rate, VAT rate.
        Dim Lines = File.ReadAllLines(FileName).Where(Function(l) l.Contains("EDITEST9")).ToList
        Assert.Contains("|FW|", Lines(0))
        Assert.Contains("|363|363|CZK|1|", Lines(0))
        Assert.Contains("|63|63|CZK|1|21|", Lines(1))
        Assert.Contains("|300|300|CZK|1|21|", Lines(2))
    End Sub

    ''' <summary>
    ''' Symfonia's issued documents: a domestic invoice with no foreign currency and a corrective document (a storno
    ''' of an invoice) are written, each line of theirs with all 34 fields.
    ''' </summary>
    <Fact>
    Public Sub ExportToOtherIS_SymfoniaWritesADomesticInvoiceAndACorrectiveDocumentWithAllTheirFields()
        Dim IDPartner = Partner()
        For Storno = 0 To 1
            Dim ID = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, StornoDoklad, Cislo_Dokladu, Castka, Castka_Celkem, ID_Mena, Kurz2, Datum, Datum_Splatnost, Datum_ZdanPlneni, ID_Kontakt) " &
                                "VALUES (2, 1, " & Storno & ", 'EDITEST-S" & Storno & "', 100, 121, 1, 1, '20290215', '20290215', '20290215', @ID); SELECT SCOPE_IDENTITY()", IDPartner))
            Value("INSERT INTO DOKLADY_DPH (ID_Doklad, Sazba, Zaklad, Dan, SDani) VALUES (@ID, 21, 100, 21, 121)", ID)
        Next
        Dim FileName = TempFile(".csv")
        Export(IxleZa.EDI.Export.ExportType.SymfoniaVydaneDokladyCSV, New Date(2029, 2, 1), New Date(2029, 2, 28), FileName, Function() File.ReadAllText(FileName).Contains("EDITEST-S1"))
        ' Each document's line and its VAT row's two lines, every field followed by "|".
        For Each Cislo In {"EDITEST-S0", "EDITEST-S1"}
            Dim Lines = File.ReadAllLines(FileName).Where(Function(l) l.Contains(Cislo)).ToList
            Assert.Equal(3, Lines.Count)
            Assert.All(Lines, Sub(l) Assert.Equal(35, l.Split("|"c).Length))
        Next
    End Sub

    ''' <summary>
    ''' Pohoda's received documents: a received invoice made through Core gets the next internal number of
    ''' the received invoices' series, which the file carries as the number beside the supplier's number.
    ''' </summary>
    <Fact>
    Public Sub ExportToOtherIS_PohodaWritesAReceivedInvoiceWithItsInternalNumber()
        Dim IDPartner = Partner()
        Dim Dalsi = CInt(Value("SELECT Posledni + 1 FROM DOKLADY_CiselneRady WHERE DruhDokladu=700071"))
        Dim Datum = New Date(2026, 7, 15)
        Dim ID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.FakturaPrijata, IDPartner, IDPartner, 1, "EDITEST10", Datum, Datum, Datum, Datum, False, False, False, 2026, 7, 1, 1, 1)
        Assert.Equal("PFA" & Dalsi.ToString("000000"), Core.NETCore.Doklady.Prijate.Doklad.CisloInterni(ID))
        Dim FileName = TempFile(".xml")
        Export(IxleZa.EDI.Export.ExportType.PohodaPrijateDokladyXML, New Date(2026, 7, 1), New Date(2026, 7, 31), FileName, Function() File.ReadAllText(FileName).Contains("</dat:dataPack>"))
        Dim Faktura = XDocument.Load(FileName).Descendants.Single(Function(x) x.Name.LocalName = "originalDocument" AndAlso x.Value = "EDITEST10").Parent
        Assert.Equal(Core.NETCore.Doklady.Prijate.Doklad.CisloInterni(ID), Faktura.Descendants.Single(Function(x) x.Name.LocalName = "numberRequested").Value)
    End Sub

    ''' <summary>
    ''' Pohoda's received documents: a received invoice made in 009 (frmAddDoklad, as PCLDoklady adds one) for a
    ''' domestic supplier without a currency of its own, with an item of 2 x 150 at 21 % typed in its editor, is
    ''' written in the home currency with its VAT row, not as a foreign-currency one with an empty currency.
    ''' </summary>
    <Fact>
    Public Sub ExportToOtherIS_PohodaWritesAReceivedInvoiceMadeIn009InTheHomeCurrency()
        Dim IDPartner = Partner()
        Value("UPDATE SYSTEM_Kontakty SET ID_Mena=NULL WHERE ID=@ID", IDPartner)
        Core.NETCore.Doklady.Prijate.Doklad.SetNew(IxleZa.Prijem.PCLDoklady.GetNew)
        Dim ID As Integer = -1
        Dim Texty = Dialogy(Sub() ID = Core.NETCore.Doklady.Prijate.Doklad.GetNew.Add(Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.Fakura, IDPartner),
                            Sub(Dlg)
                                Find(Of UltraComboEditor)(Dlg, "CboDruhDokladu").Value = 1
                                Find(Of Ixleza.Controls.ITextEditor)(Dlg, "TxtCisloDokladu").Text = "EDITEST11"
                                DirectCast(Dlg, Ixleza.Controls.NForm).ConfirmDialog()
                            End Sub,
                            Sub(Editor)
                                Dim Polozky = Find(Of IxleZa.Prijem.AX_Prijem_Polozky)(Editor, "AX_Prijem_Polozky1")
                                Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(Polozky, "Grd").ContextMenuStrip.Items("mnPridat_7").PerformClick()
                                Klik(Find(Of Control)(Editor, "BtnOK"))
                            End Sub,
                            AddressOf PrijemPrijateDokladyTests.PolozkaLoziska)
        Assert.True(ID > 0, String.Join(" | ", Texty))
        Dim FileName = TempFile(".xml")
        Export(IxleZa.EDI.Export.ExportType.PohodaPrijateDokladyXML, Now.Date, Now.Date, FileName, Function() File.ReadAllText(FileName).Contains("</dat:dataPack>"))
        Dim Faktura = XDocument.Load(FileName).Descendants.Single(Function(x) x.Name.LocalName = "originalDocument" AndAlso x.Value = "EDITEST11").Parent.Parent
        Dim Souhrn = Faktura.Elements.Single(Function(x) x.Name.LocalName = "invoiceSummary")
        Assert.Equal({"homeCurrency"}, Souhrn.Elements.Select(Function(x) x.Name.LocalName))
        Assert.Equal({"300", "63"}, {"priceHigh", "priceHighVAT"}.Select(Function(n) Souhrn.Descendants.Single(Function(x) x.Name.LocalName = n).Value))
    End Sub

    ''' <summary>
    ''' Pohoda's received documents: payables imported in the received list (009) from another system's file, its
    ''' unknown IČ and bad date refused, get the next internal numbers of the received invoices' series and are written.
    ''' </summary>
    <Fact>
    Public Sub ExportToOtherIS_PohodaWritesPayablesImportedFromAnotherIS()
        Value("UPDATE SYSTEM_Kontakty SET ICO=N'99104004' WHERE ID=@ID", Partner())
        Dim Dalsi = CInt(Value("SELECT Posledni + 1 FROM DOKLADY_CiselneRady WHERE DruhDokladu=700071"))
        Dim Soubor = TempFile(".csv")
        File.WriteAllLines(Soubor, {"EDITEST-Z-1;99104004;1.12.2026;15.12.2026;1210,50", "EDITEST-Z-2;99104004;2.12.2026;16.12.2026;500",
                                    "EDITEST-Z-3;99104999;2.12.2026;16.12.2026;100", "EDITEST-Z-4;99104004;32.12.2026;16.12.2026;100"})
        Using F As New IxleZa.Prijem.FrmPrijateDoklady
            F.Show()
            Application.DoEvents()
            Dialogy(Sub() Nastroj(Find(Of IxleZa.Prijem.Seznam_Doklady)(F, "Seznam_Doklady1"), "ImportZavazkuMimoIS"),
                    Sub(Dlg)
                        Find(Of Control)(Dlg, "TxtSoubor").Text = Soubor
                        Find(Of Button)(Dlg, "BtnImport").PerformClick()
                        Assert.Equal(3, Find(Of ListBox)(Dlg, "LstVysledek").Items.Count)
                        Dlg.Close()
                    End Sub)
        End Using
        Dim FileName = TempFile(".xml")
        Export(IxleZa.EDI.Export.ExportType.PohodaPrijateDokladyXML, New Date(2026, 12, 1), New Date(2026, 12, 31), FileName, Function() File.ReadAllText(FileName).Contains("</dat:dataPack>"))
        Dim Cisla = XDocument.Load(FileName).Descendants.Where(Function(x) x.Name.LocalName = "originalDocument" AndAlso x.Value.StartsWith("EDITEST-Z")).
                    Select(Function(x) x.Value & " " & x.Parent.Descendants.Single(Function(n) n.Name.LocalName = "numberRequested").Value)
        Assert.Equal({"EDITEST-Z-1 PFA" & Dalsi.ToString("000000"), "EDITEST-Z-2 PFA" & (Dalsi + 1).ToString("000000")}, Cisla.OrderBy(Function(c) c).ToArray)
    End Sub

    ''' <summary>
    ''' Pohoda's receipts: a receipt with lines at both reduced rates (12 % and a second one of 10 %) is written
    ''' once, with their bases and taxes summed in the reduced-rate fields.
    ''' </summary>
    <Fact>
    Public Sub ExportToOtherIS_PohodaWritesAReceiptWithBothReducedRatesSummed()
        Value("INSERT INTO GLOBAL_DPH_Sazby (IDKey, Hodnota) VALUES (5, 10)")
        Try
            Dim ID = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Cislo_Dokladu, Castka, ID_Mena, Datum) VALUES (2, 6, 'EDITEST-P1', 167, 1, '20260615'); SELECT SCOPE_IDENTITY()"))
            Value("INSERT INTO DOKLADY_DPH (ID_Doklad, Sazba, Zaklad, Dan, SDani) VALUES (@ID, 12, 100, 12, 112), (@ID, 10, 50, 5, 55)", ID)
            Dim FileName = TempFile(".xml")
            Export(IxleZa.EDI.Export.ExportType.PohodaVydaneParagonyXML, New Date(2026, 6, 1), New Date(2026, 6, 30), FileName, Function() File.ReadAllText(FileName).Contains("</dat:dataPack>"))
            Dim Prodejka = XDocument.Load(FileName).Descendants.Single(Function(x) x.Name.LocalName = "numberRequested" AndAlso x.Value = "EDITEST-P1").Parent.Parent.Parent
            Dim Souhrn = Prodejka.Descendants.Single(Function(x) x.Name.LocalName = "homeCurrency")
            Assert.Equal({"150", "17", "167"}, {"priceLow", "priceLowVAT", "priceLowSum"}.Select(Function(n) Souhrn.Elements.Single(Function(x) x.Name.LocalName = n).Value))
        Finally
            Value("DELETE FROM GLOBAL_DPH_Sazby WHERE IDKey=5")
        End Try
    End Sub

    ''' <summary>
    ''' IxleZa EDI of issued documents: the documents chosen in 052's list, and a partner's documents of a period,
    ''' are written to the file with the invoice.
    ''' </summary>
    <Fact>
    Public Sub IxlezaEDI_TheChosenInvoicesAndAPartnersInvoicesOfAPeriodAreWritten()
        Dim IDPartner = Partner()
        Dim ID = Invoice("EDITEST12", "99000012", 1210, New Date(2026, 5, 20))
        Value("UPDATE DOKLADY SET ID_Mena_Cizi=1, ID_Sklad=1, ID_Kontakt=" & IDPartner & " WHERE ID=@ID", ID)
        Dim Vybrane = TempFile(".xml"), Obdobi = TempFile(".xml")
        IxleZa.EDI.Export.IxlezaNET.VydaneDoklady.ExportToIxlezaXML(New List(Of Integer) From {ID}, Vybrane)
        IxleZa.EDI.Export.IxlezaNET.VydaneDoklady.ExportToIxlezaXML(IDPartner, New Date(2026, 5, 1), New Date(2026, 5, 31), Obdobi)
        For Each f In {Vybrane, Obdobi}
            Assert.Equal({"EDITEST12"}, XDocument.Load(f).Descendants("Invoice").Select(Function(x) x.Attribute("Number").Value))
        Next
    End Sub

    ''' <summary>
    ''' ProCAD XML of the delivery notes chosen in 052's list: two notes are both written, each as its DODACI_LIST.
    ''' </summary>
    <Fact>
    Public Sub ProCAD_TheChosenDeliveryNotesAreWritten()
        Dim IDs = {"EDITEST-DL1", "EDITEST-DL2"}.Select(Function(c) CInt(Value("INSERT INTO DOKLADY_Prijemky (ID_Typ, Cislo, Datum) VALUES (2, '" & c & "', '20260520'); SELECT SCOPE_IDENTITY()"))).ToList
        Dim Soubor = TempFile(".xml")
        IxleZa.EDI.Export.ProCAD.DodaciListy.ExportToProcadXML(IDs, Soubor)
        Assert.Equal({"EDITEST-DL2", "EDITEST-DL1"}, XDocument.Load(Soubor).Descendants("DODACI_LIST").Select(Function(x) x.Element("HLAVICKA").Element("CISLO_DL").Value))
    End Sub

    ''' <summary>
    ''' ExportToOtherIS from the main window, with no export type saved: the window opens on its default
    ''' (Helios Orange), and its buttons follow it (that system's export takes no file).
    ''' </summary>
    <Fact>
    Public Sub ExportToOtherIS_TheWindowOpensOnItsDefaultExportType()
        Dim Conf As New Core.NETCore.Accounting.Config.Export.GlobalExportSet
        Dim Saved = Conf.SelectedAccounting
        Conf.SelectedAccounting = 0
        Try
            MainWindow.RunModule("ExportToOtherIS")
            Using F = Application.OpenForms.OfType(Of IxleZa.EDI.FrmExport).Last
                Dim Typ = Find(Of UltraComboEditor)(F, "cboExportType").SelectedItem
                Assert.NotNull(Typ)
                Assert.Equal(IxleZa.EDI.Export.ExportType.HeliosOrange, Typ.DataValue)
                Assert.False(Find(Of Control)(F, "btnSelectFile").Enabled)
            End Using
        Finally
            Conf.SelectedAccounting = Saved
        End Try
    End Sub

    ''' <summary>
    ''' The settings of the MKSoft received-documents export (its type's settings button): the default
    ''' export folder and the domestic VAT account on the MD side are each saved as entered. The
    ''' settings of Symfonia's issued and received documents save the default folder too, which they
    ''' share: the received documents' settings open on the folder that the issued ones saved.
    ''' </summary>
    <Fact>
    Public Sub ExportToOtherIS_SettingsSaveTheFolderAndTheVATAccountApart()
        Dim Slozka = Path.Combine(Path.GetTempPath, "editest_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Slozka)
        Dim Otevreno As String = ""
        Using F As New IxleZa.EDI.FrmExport
            F.Show()
            Application.DoEvents()
            For Each Krok In {(IxleZa.EDI.Export.ExportType.MKSoftPrijateDodaciListyXML, Path.GetTempPath), (IxleZa.EDI.Export.ExportType.SymfoniaVydaneDokladyCSV, Path.GetTempPath), (IxleZa.EDI.Export.ExportType.SymfoniaPrijateDokladyCSV, Slozka)}
                Find(Of UltraComboEditor)(F, "cboExportType").Value = Krok.Item1
                Assert.Empty(ErrorBoxes(Sub() GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of Control)(F, "btnSettings"), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)}),
                                        Sub(D)
                                            Otevreno = Find(Of Ixleza.Controls.ITextEditor)(D, "txtDefaultFolder").Text
                                            Find(Of Ixleza.Controls.ITextEditor)(D, "txtDefaultFolder").Text = Krok.Item2
                                            If Krok.Item1 = IxleZa.EDI.Export.ExportType.MKSoftPrijateDodaciListyXML Then Find(Of Ixleza.Controls.ITextEditor)(D, "txtTuzemskoDPH_MD").Text = "343100"
                                            Find(Of Ixleza.Controls.IStandardButton)(D, "BtnOK").PerformClick()
                                        End Sub))
            Next
        End Using
        Dim Ulozeno = IxleZa.EDI.Settings.Export.Pohoda.Shared.DefaultExportFolder(IxleZa.EDI.Export.ExportType.SymfoniaPrijateDokladyCSV)
        Directory.Delete(Slozka)
        Assert.Equal(Path.GetTempPath, IxleZa.EDI.Settings.Export.MKSoft.PrijateDoklady.DefaultExportFolder)
        Assert.Equal("343100", IxleZa.EDI.Settings.Export.MKSoft.PrijateDoklady.PredkontaceTuzemskoDPH_MD)
        Assert.Equal(Path.GetTempPath, Otevreno)
        Assert.Equal(Slozka, Ulozeno)
    End Sub

    ''' <summary>
    ''' A supplier's Bosch invoice file (the EDI document 009 reads when a received invoice is added): items
    ''' with the discount between list and net value, each delivery note named once, the surcharges as
    ''' service items.
    ''' </summary>
    <Fact>
    Public Sub EDIDocument_ABoschInvoiceFileIsReadWithItsItemsDiscountsAndDeliveryNotes()
        Dim FileName = TempFile(".xml")
        Dim Item = Function(Matnr As String, Kusy As String, Brutto As String, Netto As String, DL As String) _
            New XElement("ITEM", New XElement("MATNR", Matnr), New XElement("ARKTX", "Díl " & Matnr), New XElement("FKIMG", Kusy),
                         New XElement("KZWI1", Brutto), New XElement("NETWR", Netto), New XElement("WAERK", "CZK"),
                         New XElement("EAN11", "123"), New XElement("VBELN_VL", DL))
        Call New XElement("ROOT", New XElement("FAKTURA",
            New XElement("HEADER", New XElement("VBELN", "FA2026/7"), New XElement("WAERK", "CZK"), New XElement("FKDAT", "20261203"),
                         New XElement("AUDAT_VAUF", "20261201"), New XElement("NETWR", "1500")),
            Item("0986494001", "2", "1000", "800", "DL1"), Item("AB123", "1", "700", "700", "DL1"),
            New XElement("ITEM", New XElement("MATNR", "SLUZBA"), New XElement("ARKTX", "Doprava"), New XElement("FKIMG", "1"),
                         New XElement("KZWI1", "0"), New XElement("NETWR", "0"), New XElement("VBELN_VL", "DL2")))).Save(FileName)

        Dim D = IxleZa.EDI.Import.Doklady.Faktura.Bosch.ImportXML(FileName)
        Assert.True(D.Readed)
        Assert.Equal("FA2026/7", D.Faktura.CisloFaktury)
        Assert.Equal(New Date(2026, 12, 3), D.Faktura.DatumVystaveni)
        Assert.Equal(3, D.Faktura.Polozky.Count)
        ' Codes are cut or padded to ten characters; 2 pieces for 1000 less 20 %.
        Assert.Equal("0986494001", D.Faktura.Polozka(1).CiziKod)
        Assert.Equal(2.0, D.Faktura.Polozka(1).Mnozstvi)
        Assert.Equal(500.0, D.Faktura.Polozka(1).CenaMJBezDPHbezSlevy)
        Assert.Equal(20.0, D.Faktura.Polozka(1).SlevaProcenta)
        Assert.Equal("AB123     ", D.Faktura.Polozka(2).CiziKod)
        Assert.Equal(0.0, D.Faktura.Polozka(2).SlevaProcenta)
        ' An item without EAN is a service.
        Assert.False(D.Faktura.Polozka(2).JeSluzba)
        Assert.True(D.Faktura.Polozka(3).JeSluzba)
        Assert.Equal({"DL1", "DL2"}, Enumerable.Range(1, D.Faktura.DodaciListy.Count).Select(Function(i) D.Faktura.DodaciList(i).CisloDL).ToArray)
        ' A file with no invoice header is not read.
        Call New XElement("ROOT").Save(FileName)
        Assert.False(IxleZa.EDI.Import.Doklady.Faktura.Bosch.ImportXML(FileName).Readed)
    End Sub

    ''' <summary>
    ''' An accounting system's export (here the universal one) writes the period's issued documents to the
    ''' folder its settings name; received documents and documents outside the period stay out.
    ''' </summary>
    <Fact>
    Public Sub ExportToOtherIS_AnAccountingSystemExportWritesToItsFolder()
        Dim Dir = Path.Combine(Path.GetTempPath, "editest_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Dir)
        Dim Conf = Core.NETCore.Accounting.Config.Export.ExportConfig(Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.Universal)
        Dim OldDir = Conf.ExportDir
        Conf.ExportDir = Dir
        Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(False)
        Try
            Invoice("EDITEST6", "99000006", 100, New Date(2026, 9, 10))
            Invoice("EDITEST7", "99000007", 100, New Date(2026, 8, 31))
            Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Cislo_Dokladu, Datum) VALUES (1, 1, 'EDITEST8', '20260911')")
            Using F As New IxleZa.EDI.FrmExport
                F.Show()
                Application.DoEvents()
                Find(Of UltraComboEditor)(F, "cboExportType").Value = IxleZa.EDI.Export.ExportType.Universal
                Find(Of UltraComboEditor)(F, "cmbTypDoc1").Value = CInt(Core.NETCore.Accounting.Config.Export.DOC_TYPES_EXPORTFORM.Vydane)
                Find(Of UltraComboEditor)(F, "cmbZahranicni").Value = CInt(Core.NETCore.Accounting.Config.Export.EXPORT_FOREIGN_DOC.Vse)
                Find(Of UltraComboEditor)(F, "cboStrediska").Value = -1
                Find(Of UltraDateTimeEditor)(F, "dtmOd").Value = New Date(2026, 9, 1)
                Find(Of UltraDateTimeEditor)(F, "dtmDo").Value = New Date(2026, 9, 30)
                Dim Start = Find(Of Ixleza.Controls.IFormButton)(F, "btnStart")
                GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Start, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                WaitFor(Function() Directory.GetFiles(Dir).Length > 0 AndAlso Find(Of Ixleza.Controls.IFormButton)(F, "btnStart").Enabled)
            End Using
            Dim Text = File.ReadAllText(Directory.GetFiles(Dir).Single)
            Assert.Contains("EDITEST6", Text)
            Assert.DoesNotContain("EDITEST7", Text)
            Assert.DoesNotContain("EDITEST8", Text)
        Finally
            Conf.ExportDir = OldDir
            Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(False)
            Directory.Delete(Dir, True)
        End Try
    End Sub

End Class
