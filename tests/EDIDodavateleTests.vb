Imports System.IO
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 023's on-line exchange with suppliers: the imports of a supplier's delivery notes
''' (ImportPrijDodListyGALLENEX, ImportPrijDodListyPolcar, ImportPrijDodListyACI) and invoices
''' (ImportDokladyGALLENEX, ImportDokladyACI) from its web service, which 009's received-documents
''' lists open (009's are not in the build), against the suppliers' stand-in services on this
''' machine (stubs/GallenexWS, PolcarWS, AciWS), whose store each test fills.
''' </summary>
<Collection("Start")>
Public Class EDIDodavateleTests
    Implements IDisposable

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    Private ReadOnly Store As String = Path.Combine(Path.GetTempPath, "edionline_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Supplier As Integer
    Private ReadOnly Product As Integer

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Directory.CreateDirectory(Store)
        Supplier = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, JeDodavatel_Zkratka) VALUES (N'EDIONLINE dodavatel', 0, N'EDO'); SELECT SCOPE_IDENTITY()"))
        Product = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi) VALUES (1, N'EDIONLINE-1'); SELECT SCOPE_IDENTITY()"))
        ' The supplier's code SUP-100 is our product (minicross); SUP-999 is nobody's.
        Value("INSERT INTO SYSTEM_Kontakty_Cross (ID_Kontakt, ID_Produkt, Cizi_Kod) VALUES (@ID, " & Product & ", N'SUP-100')", Supplier)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F In Application.OpenForms.OfType(Of Ixleza.Controls.IForm).ToList
            F.Dispose()
        Next
        Value("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka IN (SELECT ID FROM OBJEDNAVKY WHERE ID_Kontakt=@ID)", Supplier)
        Value("DELETE FROM OBJEDNAVKY WHERE ID_Kontakt=@ID", Supplier)
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Prijemka IN (SELECT ID FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID)", Supplier)
        Value("DELETE FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", Supplier)
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt=@ID", Product)
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=@ID)", Supplier)
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", Supplier)
        Value("DELETE FROM SYSTEM_Kontakty_Cross WHERE ID_Kontakt=@ID", Supplier)
        Value("DELETE FROM SYSTEM_Kontakty_EDISettings WHERE IDPartner=@ID", Supplier)
        Value("DELETE FROM SYSTEM_Kontakty_Settings WHERE IDPartner=@ID", Supplier)
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Supplier)
        Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID OR Kod_Zbozi=N'EDIONLINE-2'", Product)
        Directory.Delete(Store, True)
        Ixleza.Controls.TSaver.ActiveLanguage = Language
    End Sub

#Region "Helpers"
    ''' <summary>The services' ports follow the run's database port, four apart for each, so runs in several checkouts (database ports one apart) do not share one.</summary>
    Private Shared Function Port(n As Integer) As Integer
        Return 20000 + (CInt(If(Environment.GetEnvironmentVariable("IXLEZA_SQL_PORT"), "14330")) Mod 1000) * 4 + n
    End Function

    ' Each service answers on one port for the whole run; a test hands it its own store.
    Private Shared ReadOnly GallenexPort As Integer = Port(1)
    Private Shared ReadOnly PolcarPort As Integer = Port(2)
    Private Shared ReadOnly AciPort As Integer = Port(3)

    ''' <summary>The supplier's service settings for the centre, as the supplier's card keeps them.</summary>
    Private Function Configuration(Xml As String) As Action(Of Integer)
        Return Sub(IDStredisko) Value("INSERT INTO SYSTEM_Kontakty_EDISettings (IDPartner, IDStredisko, OnlineWSConfiguration) VALUES (@ID, " & IDStredisko & ", N'" & Xml & "')", Supplier)
    End Function

    Private Sub Save(Of T)(RelPath As String, Doc As T)
        Dim f = Path.Combine(Store, RelPath)
        Directory.CreateDirectory(Path.GetDirectoryName(f))
        Using w = File.Create(f)
            Call New XmlSerializer(GetType(T)).Serialize(w, Doc)
        End Using
    End Sub

    ''' <summary>Fetches the notes, ticks them in the grid and imports them, as the user does; returns the import's log.</summary>
    Private Function FetchAndImport(F As Ixleza.Controls.IForm, Configure As Action(Of Integer), Optional Rows As Integer = 1) As String
        ' A message box the screen shows (a failed fetch) is closed and its text fails the test.
        Dim Messages As New List(Of String)
        Using Tick = CloseBoxes(Messages, F)
            F.Show()
            Application.DoEvents()
            ' The centre whose login to the service is used.
            Dim Centre = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "CboStredisko")
            Centre.SelectedIndex = 0
            Configure(CInt(Centre.Value))
            ' Yesterday and today.
            Find(Of Infragistics.Win.UltraWinEditors.UltraDateTimeEditor)(F, "dtDateFrom").Value = Date.Today.AddDays(-1)
            Find(Of Infragistics.Win.UltraWinEditors.UltraDateTimeEditor)(F, "dtDateTo").Value = Date.Today
            Find(Of Ixleza.Controls.IStandardButton)(F, "btnGetEdiOnline").PerformClick()
            Assert.Empty(Messages)
            Dim Grid = Find(Of UltraGrid)(F, "grd")
            Assert.Equal(Rows, Grid.Rows.Count)
            For Each Row As UltraGridRow In Grid.Rows
                Row.Cells("Selected").Value = True
            Next
            Find(Of Ixleza.Controls.IStandardButton)(F, "btn_ImportStart").PerformClick()
            Assert.Empty(Messages)
        End Using
        Return Find(Of Ixleza.Controls.ITextEditor)(F, "txtResult").Text
    End Function

    ''' <summary>The received document of the supplier with that number: its items' product (-1 none) and quantity.</summary>
    Private Function Items(Cislo As String) As List(Of Tuple(Of Integer, Double))
        Dim l As New List(Of Tuple(Of Integer, Double))
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlClient.SqlCommand("SELECT isnull(p.ID_Produkt,-1), p.Mnozstvi_Prijem FROM DOKLADY_Polozky p JOIN DOKLADY d ON d.ID=p.ID_Doklad WHERE d.ID_Kontakt=@ID AND d.Cislo_Dokladu=@Cislo ORDER BY p.ID", cn)
            cm.Parameters.AddWithValue("@ID", Supplier)
            cm.Parameters.AddWithValue("@Cislo", Cislo)
            Using r = cm.ExecuteReader
                While r.Read
                    l.Add(Tuple.Create(CInt(r(0)), CDbl(r(1))))
                End While
            End Using
        End Using
        Return l
    End Function

    ''' <summary>009's EDI receipt (ImportEDI, opened for Type) of the documents saved as a file in the program's own XML, imported as the user does; returns its log.</summary>
    Private Function ImportEDI(Type As IxleZa.EDI.ImportEDI.ImportType, Doc As Xml.XmlDocument) As String
        Dim FileName = Path.Combine(Store, "edi.xml")
        Doc.Save(FileName)
        Using F As New IxleZa.EDI.ImportEDI(Type)
            F.Show()
            ' The centre the documents are received for (a control the tabs share), and the file the user picks in the window's file dialog.
            CType(Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(F, "tbDefault").SharedControls("CboStredisko"), Infragistics.Win.UltraWinEditors.UltraComboEditor).SelectedIndex = 0
            Find(Of Control)(F, "txtNazevSouboru").Text = FileName
            F.GetType.GetMethod("ValidateFile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, Nothing)
            Assert.Equal(2, Find(Of UltraGrid)(F, "grd").Rows.Count)
            Find(Of Ixleza.Controls.IStandardButton)(F, "btn_ImportStart").PerformClick()
            Return Find(Of Control)(F, "txtResult").Text
        End Using
    End Function
#End Region

    ''' <summary>
    ''' GALLENEX: today's delivery note of the supplier's service becomes a received document with its
    ''' items; the line whose code is in no minicross is kept without a product and the log says so.
    ''' </summary>
    <Fact>
    Public Sub Gallenex_DeliveryNotesOfTheServiceAreImported()
        Dim Port = GallenexPort
        GallenexWS.Server.Start(Port, Store)
        Environment.SetEnvironmentVariable("IXLEZA_GALLENEX_URL", "http://127.0.0.1:" & Port & "/")
        File.WriteAllText(Path.Combine(Store, "ucty.txt"), "zak1;heslo1;EDIONLINE zákazník")
        Dim Conf = Configuration("<Configuration GallenexLogin=""zak1"" GallenexPassword=""heslo1""/>")
        Save("dodaci/DL1.xml", New Core.wsGallenex2.doklad With {.cislo = "EDIONLINE-DL1", .datum = Date.Today, .polozky = {
             New Core.wsGallenex2.dokladPolozky With {.APMid = "SUP-100", .nazev = "Filtr", .pocetKs = 2, .cena = 300},
             New Core.wsGallenex2.dokladPolozky With {.APMid = "SUP-999", .nazev = "Neznámý", .pocetKs = 1, .cena = 50}}})

        Dim Log As String
        Using F As New IxleZa.EDI.ImportPrijDodListyGALLENEX(Supplier)
            Log = FetchAndImport(F, Conf)
        End Using

        Assert.Equal({Tuple.Create(Product, 2.0), Tuple.Create(-1, 1.0)}, Items("EDIONLINE-DL1"))
        Assert.Contains("SUP-999 Položka nenalezena v převodníku MiniCROSS", Log)
    End Sub

    ''' <summary>
    ''' Polcar: the service's shipping note for our delivery address becomes a received delivery note;
    ''' a second import of the same note makes no second document.
    ''' </summary>
    <Fact>
    Public Sub Polcar_ShippingNotesOfTheServiceAreImportedOnce()
        Dim Port = PolcarPort
        PolcarWS.Server.Start(Port, Store)
        Environment.SetEnvironmentVariable("IXLEZA_POLCAR_URL", "http://127.0.0.1:" & Port & "/")
        File.WriteAllText(Path.Combine(Store, "ucty.txt"), "zak2;heslo2;D1;C77")
        Dim Conf = Configuration("<Configuration PolcarLogin=""zak2"" PolcarPassword=""heslo2"" PolcarWZDistributorCode=""D1"" PolcarWZCustomerNumber=""C77"" PolcarWZLanguageID=""1"" PolcarWZShippingAddressCode=""A1"" PolcarBrand=""POLCAR"" PolcarWZWriteComment=""True""/>")
        Save("wz/C77_1.xml", New Core.wsPolcarEcarOrderService.ShippingNote With {.ShippingNoteNumber = "EDIONLINE-WZ1", .ReleaseDate = Date.Today, .Completed = True, .AddressSymbol = "A1", .ShippingNoteItems = {
             New Core.wsPolcarEcarOrderService.ShippingNoteItem With {.PartNumber = "SUP-100", .Price = 120, .QuantityOrdered = 3, .QuantityCollected = 3}}})

        For i = 1 To 2
            Using F As New IxleZa.EDI.ImportPrijDodListyPolcar(Supplier)
                FetchAndImport(F, If(i = 1, Conf, Sub(x) Return))
            End Using
        Next

        Assert.Equal({Tuple.Create(Product, 3.0)}, Items("EDIONLINE-WZ1"))
    End Sub

    ''' <summary>
    ''' GALLENEX invoices: an invoice of the service becomes a received invoice, its quantity counted in
    ''' the supplier's packs (minicross: 10 a pack), a credit note a received credit note with the
    ''' quantities negative; a line of no quantity is left out.
    ''' </summary>
    <Fact>
    Public Sub Gallenex_InvoicesAndCreditNotesOfTheServiceAreImported()
        Dim Port = GallenexPort
        GallenexWS.Server.Start(Port, Store)
        Environment.SetEnvironmentVariable("IXLEZA_GALLENEX_URL", "http://127.0.0.1:" & Port & "/")
        File.WriteAllText(Path.Combine(Store, "ucty.txt"), "zak3;heslo3;EDIONLINE zákazník")
        Value("UPDATE SYSTEM_Kontakty_Cross SET UnitPerPackage=10 WHERE ID_Kontakt=@ID", Supplier)
        Dim Conf = Configuration("<Configuration GallenexLogin=""zak3"" GallenexPassword=""heslo3""/>")
        Save("faktury/FA1.xml", New Core.wsGallenex2.doklad2 With {.cislo = "EDIONLINE-FA1", .datum = Date.Today, .polozky = {
             New Core.wsGallenex2.dokladPolozky2 With {.APMid = "SUP-100", .pocetKs = 2, .cena = 1000},
             New Core.wsGallenex2.dokladPolozky2 With {.APMid = "SUP-999", .pocetKs = 0, .cena = 0}}})
        Save("dobropisy/DB1.xml", New Core.wsGallenex2.doklad2 With {.cislo = "EDIONLINE-DB1", .datum = Date.Today, .polozky = {
             New Core.wsGallenex2.dokladPolozky2 With {.APMid = "SUP-100", .pocetKs = 1, .cena = 500}}})

        Using F As New IxleZa.EDI.ImportDokladyGALLENEX(Supplier)
            FetchAndImport(F, Conf, 2)
        End Using

        Assert.Equal({Tuple.Create(Product, 20.0)}, Items("EDIONLINE-FA1"))
        ' The line keeps its total: 20 pcs at 50.
        Assert.Equal(1000.0, CDbl(Value("SELECT p.Cena_Celkem_Cizi FROM DOKLADY_Polozky p JOIN DOKLADY d ON d.ID=p.ID_Doklad WHERE d.ID_Kontakt=@ID AND d.Cislo_Dokladu='EDIONLINE-FA1'", Supplier)))
        Assert.Equal({Tuple.Create(Product, -10.0)}, Items("EDIONLINE-DB1"))
        Assert.Equal(1, CInt(Value("SELECT ID_DruhDokladu FROM DOKLADY WHERE ID_Kontakt=@ID AND Cislo_Dokladu='EDIONLINE-FA1'", Supplier)))
        Assert.Equal(8, CInt(Value("SELECT ID_DruhDokladu FROM DOKLADY WHERE ID_Kontakt=@ID AND Cislo_Dokladu='EDIONLINE-DB1'", Supplier)))
    End Sub

    ''' <summary>
    ''' ACI: the service's delivery note for one of our delivery addresses becomes a received delivery
    ''' note; a note for an address that is not ours is not listed.
    ''' </summary>
    <Fact>
    Public Sub Aci_DeliveryNotesForOurDeliveryAddressesAreImported()
        Dim Port = AciPort
        AciWS.Server.Start(Port, Store)
        Environment.SetEnvironmentVariable("IXLEZA_ACIWS_URL", "http://127.0.0.1:" & Port & "/I6WebService/")
        File.WriteAllText(Path.Combine(Store, "ucty.txt"), "zak4;heslo4")
        Dim Conf = Configuration("<Configuration AciLogin=""zak4"" AciPassword=""heslo4"" DeliveryAdress=""P1;P2""/>")
        Directory.CreateDirectory(Path.Combine(Store, "doklady"))
        For Each d In {Tuple.Create("EDIONLINE-ACI1", "P2"), Tuple.Create("EDIONLINE-ACI2", "P9")}
            Call New XElement("Delivery", New XAttribute("Id", d.Item1.Last), New XAttribute("Code", d.Item1), New XAttribute("DateAcc", Date.Today.ToString("yyyy-MM-dd")),
                 New XAttribute("ValCur", "360"), New XAttribute("CstId", d.Item2),
                 New XElement("StoOper", New XAttribute("Id", "11"), New XAttribute("StiCode", "SUP-100"), New XAttribute("StiName", "Filtr"), New XAttribute("Qty", "3"), New XAttribute("PrcCur", "120"))).Save(Path.Combine(Store, "doklady", d.Item1 & ".xml"))
        Next

        Using F As New IxleZa.EDI.ImportPrijDodListyACI(Supplier)
            FetchAndImport(F, Conf)
        End Using

        Assert.Equal({Tuple.Create(Product, 3.0)}, Items("EDIONLINE-ACI1"))
        Assert.Empty(Items("EDIONLINE-ACI2"))
    End Sub

    ''' <summary>
    ''' ACI invoices: an invoice of the service becomes a received invoice, a document of a negative
    ''' total a received credit note; the supplier a Czech VAT payer, the invoice is domestic, with VAT.
    ''' </summary>
    <Fact>
    Public Sub Aci_InvoicesAndCreditNotesOfTheServiceAreImported()
        Value("UPDATE SYSTEM_Kontakty SET Stat=5, PlatceDPH=1, DIC=N'CZ12345678' WHERE ID=@ID", Supplier)
        Value("UPDATE SKLAD_Produkty SET ID_SazbaDPH=(SELECT ID FROM GLOBAL_DPH_Sazby WHERE IDKey=1) WHERE ID=@ID", Product)
        Dim Port = AciPort
        AciWS.Server.Start(Port, Store)
        Environment.SetEnvironmentVariable("IXLEZA_ACIWS_URL", "http://127.0.0.1:" & Port & "/I6WebService/")
        File.WriteAllText(Path.Combine(Store, "ucty.txt"), "zak5;heslo5")
        Dim Conf = Configuration("<Configuration AciLogin=""zak5"" AciPassword=""heslo5"" DeliveryAdress=""P1""/>")
        Directory.CreateDirectory(Path.Combine(Store, "doklady"))
        For Each d In {Tuple.Create("EDIONLINE-ACIFA", 3), Tuple.Create("EDIONLINE-ACIDB", -1)}
            Call New XElement("Invoice", New XAttribute("Id", "7"), New XAttribute("Code", d.Item1), New XAttribute("DateAcc", Date.Today.ToString("yyyy-MM-dd")),
                 New XAttribute("ValCur", CStr(d.Item2 * 120)), New XAttribute("CstId", "P1"),
                 New XElement("InvItem", New XAttribute("Id", "71"), New XAttribute("StiCode", "SUP-100"), New XAttribute("StiName", "Filtr"), New XAttribute("Qty", CStr(d.Item2)),
                              New XAttribute("TaxRate", "21"), New XAttribute("PrcCur", "120"), New XAttribute("PrcTaxCur", "145"), New XAttribute("Currency", "CZK"))).Save(Path.Combine(Store, "doklady", d.Item1 & ".xml"))
        Next

        Using F As New IxleZa.EDI.ImportDokladyACI(Supplier, IxleZa.EDI.ImportDokladyACI.ImportType.Invoices)
            FetchAndImport(F, Conf, 2)
        End Using

        Assert.Equal({Tuple.Create(Product, 3.0)}, Items("EDIONLINE-ACIFA"))
        Assert.Equal({Tuple.Create(Product, -1.0)}, Items("EDIONLINE-ACIDB"))
        Assert.Equal(1, CInt(Value("SELECT ID_DruhDokladu FROM DOKLADY WHERE ID_Kontakt=@ID AND Cislo_Dokladu='EDIONLINE-ACIFA'", Supplier)))
        Assert.Equal(8, CInt(Value("SELECT ID_DruhDokladu FROM DOKLADY WHERE ID_Kontakt=@ID AND Cislo_Dokladu='EDIONLINE-ACIDB'", Supplier)))
        Dim Doklad = Core.NETCore.Database.Tabulka("SELECT Je_Zahranicni, Je_Zahranicni_BezDPH, Castka_Zaklad, Castka_DPH FROM DOKLADY WHERE ID_Kontakt=@ID AND Cislo_Dokladu='EDIONLINE-ACIFA'", "@ID", Supplier).Rows(0).ItemArray
        Assert.Equal({0, 0, 360, 75.6}, Doklad.Select(Function(x) Math.Round(CDbl(x), 2)))
    End Sub

#Region "The received documents' lists"
    ''' <summary>Starts the GALLENEX service with a customer's login to it, makes our supplier the one of the GALLENEX service type and opens the list of the menu key; returns the list's control.</summary>
    Private Function GallenexList(Of T As Control)(Key As String, Name As String) As T
        GallenexWS.Server.Start(GallenexPort, Store)
        Environment.SetEnvironmentVariable("IXLEZA_GALLENEX_URL", "http://127.0.0.1:" & GallenexPort & "/")
        File.WriteAllText(Path.Combine(Store, "ucty.txt"), "zak8;heslo8;EDIONLINE zákazník")
        Value("UPDATE SYSTEM_Kontakty SET OnlineWSType=5 WHERE ID=@ID", Supplier)
        MainWindow.RunModule(Key)
        Return Find(Of T)(Application.OpenForms.Cast(Of Form).Last(Function(f) f.Controls.Find(Name, True).Any), Name)
    End Function

    ''' <summary>The list's tool opens the import; the service's documents are fetched and imported in it, and it is closed.</summary>
    Private Sub ImportFrom(List As Control, Tool As String)
        Dialogy(Sub() Nastroj(List, Tool),
                Sub(F)
                    FetchAndImport(CType(F, Ixleza.Controls.IForm), Configuration("<Configuration GallenexLogin=""zak8"" GallenexPassword=""heslo8""/>"))
                    F.DialogResult = DialogResult.Cancel
                End Sub)
    End Sub

    ''' <summary>PRIJ_DOD_LIST's AddGallenexWS: the service's delivery note, imported, shows in the list of received delivery notes.</summary>
    <Fact>
    Public Sub Gallenex_DeliveryNoteImportedFromTheListShowsInIt()
        Dim List = GallenexList(Of IxleZa.Prijem.Seznam_Doklady_DodaciListy)("PRIJ_DOD_LIST", "Seznam_Doklady_DodaciListy1")
        Save("dodaci/DL2.xml", New Core.wsGallenex2.doklad With {.cislo = "EDIONLINE-DL2", .datum = Date.Today, .polozky = {
             New Core.wsGallenex2.dokladPolozky With {.APMid = "SUP-100", .nazev = "Filtr", .pocetKs = 2, .cena = 300}}})
        ImportFrom(List, "AddGallenexWS")
        Nastroj(List, "Aktualizovat")
        Dim Grid = Find(Of UltraGrid)(List, "Grd")
        Cekej(Function() Grid.Rows.Cast(Of UltraGridRow).Any(Function(r) CStr(r.Cells("Cislo_Dokladu").Value) = "EDIONLINE-DL2"))
    End Sub

    ''' <summary>
    ''' PRIJATE_DOKL_SEZNAM's AddGALLENEXWs, in Mono's Czech number data as the program runs: an
    ''' invoice whose line names no brand (TecomDod) is imported.
    ''' </summary>
    <Fact>
    Public Sub Gallenex_InvoiceWithALineWithoutBrandIsImported()
        Dim List = GallenexList(Of IxleZa.Prijem.Seznam_Doklady)("PRIJATE_DOKL_SEZNAM", "Seznam_Doklady1")
        Save("faktury/FA2.xml", New Core.wsGallenex2.doklad2 With {.cislo = "EDIONLINE-FA2", .datum = Date.Today, .polozky = {
             New Core.wsGallenex2.dokladPolozky2 With {.APMid = "SUP-100", .pocetKs = 2, .cena = 1000, .TecomDod = ""}}})
        MonoCulture(Sub() ImportFrom(List, "AddGALLENEXWs"))
        Assert.Equal({Tuple.Create(Product, 2.0)}, Items("EDIONLINE-FA2"))
    End Sub
#End Region

#Region "PCL: sending an order, the EDI automater"
    ''' <summary>
    ''' A supplier order (053) of our product under the supplier's codes, 4 pcs each, for a GALLENEX
    ''' supplier whose service settings allow its stock 3 (delivery by 23:59); the supplier has 10 of
    ''' SUP-100 there and 99 in stock 5. Opens the send form as 053's order editor does
    ''' (EDIOnline.OnlineExportOrder, with PCL as MapClasses hands it in).
    ''' </summary>
    Private Function OpenSendForm(ParamArray Codes As String()) As Tuple(Of IxleZa.EDI.frmOdeslatObjednavky, Integer)
        GallenexWS.Server.Start(GallenexPort, Store)
        Environment.SetEnvironmentVariable("IXLEZA_GALLENEX_URL", "http://127.0.0.1:" & GallenexPort & "/")
        File.WriteAllText(Path.Combine(Store, "ucty.txt"), "zak6;heslo6;EDIONLINE zákazník")
        File.WriteAllText(Path.Combine(Store, "sklad.txt"), "3;SUP-100;10" & vbLf & "5;SUP-100;99")
        Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISupplierWSType(Supplier) = 5
        Configuration("<Configuration GallenexLogin=""zak6"" GallenexPassword=""heslo6""><Stock StockID=""3"" Poradi=""1"" Rozvoz=""2"" Cas=""23:59""/></Configuration>")(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        Dim Order = CInt(Value("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Kontakt, Cislo_Objednavky) VALUES (2, getdate(), @ID, N'EDIONLINE-OBJ'); SELECT SCOPE_IDENTITY()", Supplier))
        For Each c In Codes
            Value("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Cizi_Kod, Mnozstvi) VALUES (@ID, " & Product & ", N'" & c & "', 4)", Order)
        Next
        Core.NETCore.EDI.EDIOnline.SetNew(IxleZa.EDI.PCL.GetInterface)
        Dim Parent As New Ixleza.Controls.IForm
        Parent.Show()
        Core.NETCore.EDI.EDIOnline.GetInterface.OnlineExportOrder(Parent, Order, Supplier)
        Return Tuple.Create(Application.OpenForms.OfType(Of IxleZa.EDI.frmOdeslatObjednavky).Last, Order)
    End Function

    ''' <summary>Clicks the send or check button and waits (the form's workers report on the window's thread) until Done.</summary>
    Private Shared Function Run(F As IxleZa.EDI.frmOdeslatObjednavky, Button As String, Done As Func(Of Boolean)) As String
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
        Find(Of Ixleza.Controls.IStandardButton)(F, Button).PerformClick()
        Dim Till = Now.AddSeconds(30)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until Done() OrElse Now > Till
        Return Find(Of Control)(F, "txtResult").Text
    End Function

    ''' <summary>
    ''' OBJED_DODAV's EDI send: the order goes to the supplier's service from the chosen stock; the
    ''' service takes it (its stock drops), the order is marked sent and its item locked as ordered.
    ''' </summary>
    <Fact>
    Public Sub SendForm_SendsTheSupplierOrderToTheSuppliersService()
        Dim S = OpenSendForm("SUP-100")
        Using F = S.Item1
            Assert.Contains("Odeslání úspěšné", Run(F, "btnGetEdiOnline", Function() F.Finished))
        End Using
        Dim Taken = Directory.GetFiles(Path.Combine(Store, "objednavky")).Single
        Dim Lines = CType(New XmlSerializer(GetType(Core.wsGallenex2.orderDef2())).Deserialize(New StringReader(File.ReadAllText(Taken))), Core.wsGallenex2.orderDef2())
        Assert.Equal({"3 SUP-100 4"}, Lines.Select(Function(l) l.wareId & " " & l.article & " " & l.quantity))
        Assert.Contains("3;SUP-100;6", File.ReadAllLines(Path.Combine(Store, "sklad.txt")))
        Assert.Equal("1 1", CStr(Value("SELECT cast(Je_Odeslano as varchar) + ' ' + cast(EDISent as varchar) FROM OBJEDNAVKY WHERE ID=@ID", S.Item2)))
        Assert.Equal("1 4", CStr(Value("SELECT cast(EDILocked as varchar) + ' ' + cast(cast(Objednano as int) as varchar) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", S.Item2)))
    End Sub

    ''' <summary>
    ''' The availability check (OnlineWSController against the supplier's service) counts only the
    ''' chosen stock: SUP-100 is confirmed from stock 3's 10 pcs (not the 99 of stock 5, which the
    ''' settings do not allow); SUP-999, which the supplier does not keep, is not found. A check
    ''' sends nothing.
    ''' </summary>
    <Fact>
    Public Sub SendForm_ChecksAvailabilityAtTheChosenStock()
        Dim S = OpenSendForm("SUP-100", "SUP-999")
        Using F = S.Item1
            Dim List = Find(Of Infragistics.Win.UltraWinListView.UltraListView)(F, "lstItems")
            Run(F, "btnVerifyOnline", Function() List.Items.Cast(Of Infragistics.Win.UltraWinListView.UltraListViewItem).All(Function(i) i.SubItems("stav").Value & "" <> ""))
            Dim Rows = List.Items.Cast(Of Infragistics.Win.UltraWinListView.UltraListViewItem).OrderBy(Function(i) CInt(i.Key)).Select(Function(i) i.SubItems("stav").Value & "|" & i.SubItems("potvrzeno").Value).ToList
            Assert.Equal({"V pořádku|4,00", "Položka nenalezena|"}, Rows)
        End Using
        Assert.Equal("10 0", CStr(Value("SELECT cast(max(EDI_QTY_Primary) as varchar) + ' ' + cast(min(EDI_QTY_Primary) as varchar) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", S.Item2)))
        Assert.False(Directory.Exists(Path.Combine(Store, "objednavky")))
    End Sub

    ''' <summary>The EDI automater's delivery-note pass for a Polcar supplier (IEDI.EDIAutomatedImport, PCL as the program hands it in) over the service's shipping note with these part numbers.</summary>
    Private Function Automate(Behaviour As Core.NETCore.EDI.EDIAutomaterErrBehavior, ParamArray Parts As String()) As Boolean
        PolcarWS.Server.Start(PolcarPort, Store)
        Environment.SetEnvironmentVariable("IXLEZA_POLCAR_URL", "http://127.0.0.1:" & PolcarPort & "/")
        File.WriteAllText(Path.Combine(Store, "ucty.txt"), "zak7;heslo7;D1;C78")
        Value("UPDATE SYSTEM_Kontakty SET EDIAvailability=1 WHERE ID=@ID", Supplier)
        Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISupplierWSType(Supplier) = 4
        Dim Centre = Core.NETCore.Strediska.UI.BranchList.First
        Value("DELETE FROM SYSTEM_Kontakty_EDISettings WHERE IDPartner=@ID", Supplier)
        Configuration("<Configuration PolcarLogin=""zak7"" PolcarPassword=""heslo7"" PolcarWZDistributorCode=""D1"" PolcarWZCustomerNumber=""C78"" PolcarWZLanguageID=""1"" PolcarWZShippingAddressCode=""A1""/>")(Centre)
        Save("wz/C78_1.xml", New Core.wsPolcarEcarOrderService.ShippingNote With {.ShippingNoteNumber = "EDIONLINE-AUTO", .ReleaseDate = Date.Today, .Completed = True, .AddressSymbol = "A1",
             .ShippingNoteItems = Parts.Select(Function(p) New Core.wsPolcarEcarOrderService.ShippingNoteItem With {.PartNumber = p, .Price = 50, .QuantityOrdered = 2, .QuantityCollected = 2}).ToArray})
        Core.NETCore.EDI.EDIOnline.SetNew(IxleZa.EDI.PCL.GetInterface)
        Return Core.NETCore.EDI.EDIOnline.GetInterface.EDIAutomatedImport(Supplier, New Core.NETCore.EDI.EDIAutomaterConfiguration With {
            .iGetDeliveryNotes = True, .iAutoCommit = True, .iDaysBack = 1, .IDStredisko = Centre, .ErrorBehavior = Behaviour})
    End Function

    ''' <summary>How many items of the received delivery note went on stock, and whether it is locked.</summary>
    Private Function Received() As String
        Return CStr(Value("SELECT cast((SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=D.ID AND ID_Prijemka>0) as varchar) + ' ' + cast(isnull(D.Uzamceno,0) as varchar) FROM DOKLADY D WHERE D.ID_Kontakt=@ID AND D.Cislo_Dokladu='EDIONLINE-AUTO'", Supplier))
    End Function

    ''' <summary>The automater makes the shipping note a received delivery note, takes it on stock and locks it.</summary>
    <Fact>
    Public Sub Automater_ReceivesTheSuppliersDeliveryNoteOnStock()
        Assert.True(Automate(Core.NETCore.EDI.EDIAutomaterErrBehavior.ReceiveNothing, "SUP-100"))
        Assert.Equal({Tuple.Create(Product, 2.0)}, Items("EDIONLINE-AUTO"))
        Assert.Equal("1 1", Received())
    End Sub

    ''' <summary>
    ''' A line whose part is in no minicross keeps the note off stock under ReceiveNothing (the pass
    ''' fails); ReceiveOnlyOk takes the good line on stock and leaves the note open.
    ''' </summary>
    <Fact>
    Public Sub Automater_ALineWithoutProductFollowsTheErrorBehaviour()
        Assert.False(Automate(Core.NETCore.EDI.EDIAutomaterErrBehavior.ReceiveNothing, "SUP-100", "SUP-999"))
        Assert.Equal({Tuple.Create(Product, 2.0), Tuple.Create(-1, 2.0)}, Items("EDIONLINE-AUTO").OrderByDescending(Function(t) t.Item1))
        Assert.Equal("0 0", Received())
        Value("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=@ID)", Supplier)
        Value("DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", Supplier)
        Assert.True(Automate(Core.NETCore.EDI.EDIAutomaterErrBehavior.ReceiveOnlyOk, "SUP-100", "SUP-999"))
        Assert.Equal("1 0", Received())
    End Sub
    ''' <summary>
    ''' 009's EDI receipt (ImportEDI) of a delivery-note file in the program's own XML: the note of
    ''' our supplier (found by its ICO) becomes a received delivery note, its line in no minicross
    ''' kept without a product and logged; a note whose ICO is nobody's is not imported.
    ''' </summary>
    <Fact>
    Public Sub ImportEDI_DeliveryNotesOfAFileAreImportedForTheSupplierOfTheirICO()
        Value("UPDATE SYSTEM_Kontakty SET ICO=N'99887766' WHERE ID=@ID", Supplier)
        Dim Notes As New InterfaceDefinition.RALMETECInformation.DeliveryNoteList
        For Each n In {Tuple.Create(1L, "EDIONLINE-XML1", "99887766"), Tuple.Create(2L, "EDIONLINE-XML2", "11111111")}
            Dim Note As New InterfaceDefinition.RALMETECInformation.DeliveryNote With {.DeliveryNoteID = n.Item1, .Number = n.Item2, .DistributorRegNo1 = n.Item3, .DateCreated = Date.Today, .CurrencyOfPayment = "CZK"}
            For Each Code In {"SUP-100", "SUP-999"}
                Note.Items.Add(Code, New InterfaceDefinition.RALMETECInformation.DeliveryNoteItem(Note.Items.Count + 1, 1, -1, -1, Code, Code, "", 3, 0, 40, 48, 120, 145, 120, "ks", "Filtr", "", 21, "", ""))
            Next
            Notes.Add(Note)
        Next
        Dim Log = ImportEDI(IxleZa.EDI.ImportEDI.ImportType.DeliveryNote, Notes.SaveToXML_Ixleza())

        Assert.Equal({Tuple.Create(Product, 3.0), Tuple.Create(-1, 3.0)}, Items("EDIONLINE-XML1").OrderByDescending(Function(t) t.Item1))
        Assert.Contains("SUP-999 Položka nenalezena v převodníku MiniCROSS", Log)
        Assert.Contains("Nenalezena vazba na dodavatele", Log)
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY WHERE Cislo_Dokladu=N'EDIONLINE-XML2'")))
    End Sub

    ''' <summary>
    ''' ImportEDI of an invoice file in the program's own XML: both invoices of our supplier come with
    ''' their goods lines (ItemTypeID 1) on the products of the minicross, each at its product's VAT:
    ''' 180 at 21 % and 160 at 12 % make 397.
    ''' </summary>
    <Fact>
    Public Sub ImportEDI_InvoicesOfAFileAreImportedWithTheirItems()
        Value("UPDATE SYSTEM_Kontakty SET ICO=N'99887766' WHERE ID=@ID", Supplier)
        Value("UPDATE SKLAD_Produkty SET ID_SazbaDPH=(SELECT ID FROM GLOBAL_DPH_Sazby WHERE IDKey=1) WHERE ID=@ID", Product)
        Dim Product12 = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, ID_SazbaDPH) SELECT 1, N'EDIONLINE-2', ID FROM GLOBAL_DPH_Sazby WHERE IDKey=2; SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SYSTEM_Kontakty_Cross (ID_Kontakt, ID_Produkt, Cizi_Kod) VALUES (@ID, " & Product12 & ", N'SUP-120')", Supplier)
        Dim Invoices As New InterfaceDefinition.RALMETECInformation.InvoiceList
        For Each n In {Tuple.Create(1L, "EDIONLINE-FA1"), Tuple.Create(2L, "EDIONLINE-FA2")}
            Dim Invoice As New InterfaceDefinition.RALMETECInformation.Invoice(n.Item1, "", 1, n.Item2, Date.Today, Date.Today, Date.Today, "", "", "", 340, 397, 0, 397, False, "CZK", "CZK", 1, "") With {.DistributorRegNo1 = "99887766"}
            Invoice.Items.Add("SUP-100", New InterfaceDefinition.RALMETECInformation.InvoiceItem(1, 1, -1, -1, "SUP-100", "SUP-100", "", 2, 0, 90, 108.9, 180, 217.8, 180, "ks", "Filtr", "", "", -1, 21, "", "", ""))
            Invoice.Items.Add("SUP-120", New InterfaceDefinition.RALMETECInformation.InvoiceItem(2, 1, -1, -1, "SUP-120", "SUP-120", "", 1, 0, 160, 179.2, 160, 179.2, 160, "ks", "Olej", "", "", -1, 12, "", "", ""))
            Invoices.Add(Invoice)
        Next
        ImportEDI(IxleZa.EDI.ImportEDI.ImportType.Invoices, Invoices.SaveToXML_Ixleza())

        For Each Cislo In {"EDIONLINE-FA1", "EDIONLINE-FA2"}
            Dim Radky = Core.NETCore.Database.Tabulka("SELECT p.ID_Produkt, p.ID_Typ, p.DPHSazba FROM DOKLADY_Polozky p JOIN DOKLADY d ON d.ID=p.ID_Doklad WHERE d.ID_Kontakt=@ID AND d.Cislo_Dokladu=@Cislo ORDER BY p.ID", "@ID", Supplier, "@Cislo", Cislo)
            Assert.Equal({Product, 1, 21, Product12, 1, 12}, Radky.Rows.Cast(Of DataRow).SelectMany(Function(r) r.ItemArray.Select(Function(x) CInt(x))))
            Assert.Equal(397, Math.Round(CDbl(Core.NETCore.Database.Scalar("SELECT Castka_Zaklad + Castka_DPH FROM DOKLADY WHERE ID_Kontakt=@ID AND Cislo_Dokladu=@Cislo", "@ID", Supplier, "@Cislo", Cislo)), 2))
        Next
    End Sub

    ''' <summary>
    ''' ImportEDI of an invoice file whose items carry no item ID (-1): both invoices are listed and
    ''' come with both their lines.
    ''' </summary>
    <Fact>
    Public Sub ImportEDI_InvoicesWhoseItemsHaveNoIDAreImportedWhole()
        Value("UPDATE SYSTEM_Kontakty SET ICO=N'99887766' WHERE ID=@ID", Supplier)
        Dim Invoices As New InterfaceDefinition.RALMETECInformation.InvoiceList
        For Each Cislo In {"EDIONLINE-FA3", "EDIONLINE-FA4"}
            Dim Invoice As New InterfaceDefinition.RALMETECInformation.Invoice(Invoices.Count + 1, "", 1, Cislo, Date.Today, Date.Today, Date.Today, "", "", "", 360, 435.6, 0, 435.6, False, "CZK", "CZK", 1, "") With {.DistributorRegNo1 = "99887766"}
            For Each Klic In {"A", "B"}
                Invoice.Items.Add(Klic, New InterfaceDefinition.RALMETECInformation.InvoiceItem(-1, 1, -1, -1, "SUP-100", "SUP-100", "", 2, 0, 90, 108.9, 180, 217.8, 180, "ks", "Filtr", "", "", -1, 21, "", "", ""))
            Next
            Invoices.Add(Invoice)
        Next
        ImportEDI(IxleZa.EDI.ImportEDI.ImportType.Invoices, Invoices.SaveToXML_Ixleza())

        Assert.Equal(4, CInt(Value("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=@ID)", Supplier)))
    End Sub

#End Region

End Class
