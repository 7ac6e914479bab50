Imports System.IO
Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 023 against the program's own exchange service Web2WS (stubs/Web2WS; the supplier's WEB2_URL points
''' at it, the binding is the endpoint of the program's configuration): the full EDI transfer (order,
''' delivery note at the supplier, received on stock), the supplier order sent through the service and
''' the supplier's automated EDI task (its delivery notes taken on stock);
''' and the MotoProfil delivery-note import (ImportPrijDodListyMP) through the endpoint WSMotoKlientSoap
''' of the program's configuration, pointed at stubs/MotoprofilWS. Each test fills the stand-in's store.
''' </summary>
<Collection("Start")>
Public Class EDIWeb2WSTests
    Implements IDisposable

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    Private ReadOnly Store As String = Path.Combine(Path.GetTempPath, "web2ws_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Supplier As Integer
    Private ReadOnly Product As Integer
    ''' <summary>Our product's code, made for the test.</summary>
    Private ReadOnly Code As String = "W2W-" & Guid.NewGuid.ToString("N").Substring(0, 8)

    ''' <summary>The services' ports follow the run's database port, so runs in several checkouts do not share one.</summary>
    Friend Shared Function Port(Optional n As Integer = 0) As Integer
        Return 24000 + (CInt(If(Environment.GetEnvironmentVariable("IXLEZA_SQL_PORT"), "14330")) Mod 1000) * 2 + n
    End Function

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Directory.CreateDirectory(Store)
        Web2WS.Server.Start(Port, Store)
        Supplier = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, JeDodavatel_Zkratka, WEB2_URL, WEB2_Login, WEB2_Pass) VALUES (N'WEB2WS dodavatel', 0, N'W2W', N'http://127.0.0.1:" & Port & "', N'zak1', N'heslo1'); SELECT SCOPE_IDENTITY()"))
        ' Our product of the brand BOSCH; the supplier's code MP-100 is it too (minicross).
        Product = CInt(Value("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, TecDoc_BrandName) VALUES (1, N'" & Code & "', N'BOSCH'); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SYSTEM_Kontakty_Cross (ID_Kontakt, ID_Produkt, Cizi_Kod) VALUES (@ID, " & Product & ", N'MP-100')", Supplier)
        File.WriteAllText(Path.Combine(Store, "ucty.txt"), "zak1;heslo1")
    End Sub

    Private Context As Threading.SynchronizationContext, ContextSaved As Boolean

    Public Sub Dispose() Implements IDisposable.Dispose
        If ContextSaved Then
            WindowsFormsSynchronizationContext.AutoInstall = True
            Threading.SynchronizationContext.SetSynchronizationContext(Context)
        End If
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
        Value("DELETE FROM GLOBAL_Tasks WHERE EDI_IDPartner=@ID", Supplier)
        Value("DELETE FROM SYSTEM_Kontakty_Settings WHERE IDPartner=@ID", Supplier)
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Supplier)
        Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID", Product)
        Value("DELETE FROM PROVOZOVNY_CIS_Sklady WHERE Name=N'W2W vratky'")
        Directory.Delete(Store, True)
        Ixleza.Controls.TSaver.ActiveLanguage = Language
    End Sub

    ''' <summary>The received document of the supplier with that number: its items' product (-1 none) and quantity.</summary>
    Private Function Items(Cislo As String) As List(Of Tuple(Of Integer, Double))
        Dim l As New List(Of Tuple(Of Integer, Double))
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlClient.SqlCommand("SELECT isnull(p.ID_Produkt,-1), p.Mnozstvi_Prijem FROM DOKLADY_Polozky p JOIN DOKLADY d ON d.ID=p.ID_Doklad WHERE d.ID_Kontakt=@ID AND d.Cislo_Dokladu LIKE @Cislo ORDER BY p.ID", cn)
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

#Region "Web2WS"
    ' Under Mono a WCF call made on a thread whose synchronization context is the windows' one may
    ' wait for its own reply until the timeout (the reply is posted to the waiting thread); the
    ' screens that call their service on the window's thread are therefore driven without it.

    ''' <summary>Drives the test's windows without the windows' synchronization context (Dispose restores it).</summary>
    Private Sub WithoutWindowsContext()
        Context = Threading.SynchronizationContext.Current
        ContextSaved = True
        WindowsFormsSynchronizationContext.AutoInstall = False
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
    End Sub

    ''' <summary>The service's delivery note of today for the login zak1: 3 pcs of MP-100 at 40 (120 without VAT).</summary>
    Private Sub DeliveryNote(Number As String)
        Dim Note As New InterfaceDefinition.RALMETECInformation.DeliveryNote With {.DeliveryNoteID = 1, .Number = Number, .DateCreated = Date.Today, .CurrencyOfPayment = "CZK"}
        Note.Items.Add("MP-100", New InterfaceDefinition.RALMETECInformation.DeliveryNoteItem(1, 1, -1, -1, "MP-100", "MP-100", "", 3, 0, 40, 48, 120, 145, 120, "ks", "Filtr", "", 21, "", ""))
        Directory.CreateDirectory(Path.Combine(Store, "dodaci", "zak1"))
        Using s = File.Create(Path.Combine(Store, "dodaci", "zak1", "1.xml"))
            Call New Runtime.Serialization.DataContractSerializer(Note.GetType).WriteObject(s, Note)
        End Using
    End Sub

    ''' <summary>
    ''' The full EDI transfer as Core's EDIOnline runs it (PCL.FullEDITransport): its dialog orders
    ''' the products at the supplier's service, has the order made a delivery note there, downloads it
    ''' and receives it on stock. Returns whether the dialog closed with OK, and its log when not.
    ''' </summary>
    Private Function FullTransfer(Qty As Double) As Tuple(Of Boolean, String)
        Dim Log As String = ""
        Using Tick As New Timer With {.Interval = 200}
            ' A run that ends in a warning or error leaves the dialog open with its buttons.
            AddHandler Tick.Tick, Sub()
                                      Dim F = Application.OpenForms.OfType(Of IxleZa.EDI.EDIFullTransfer).FirstOrDefault
                                      If F Is Nothing OrElse Not Find(Of Control)(F, "pnOptions").Visible Then Return
                                      Log = Find(Of Control)(F, "lblText").Text
                                      F.Close()
                                  End Sub
            Tick.Start()
            Core.NETCore.EDI.EDIOnline.SetNew(IxleZa.EDI.PCL.GetInterface)
            Dim Saved = Threading.SynchronizationContext.Current
            WindowsFormsSynchronizationContext.AutoInstall = False
            Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
            Try
                Dim Ok = Core.NETCore.EDI.EDIOnline.GetInterface.FullEDITransport(New List(Of Core.NETCore.EDI.FullEDIProduct) From {New Core.NETCore.EDI.FullEDIProduct With {.IDSkupina = Product, .Qty = Qty}}, Supplier)
                Return Tuple.Create(Ok, Log)
            Finally
                WindowsFormsSynchronizationContext.AutoInstall = True
                Threading.SynchronizationContext.SetSynchronizationContext(Saved)
            End Try
        End Using
    End Function

    ''' <summary>
    ''' EDIFullTransfer: 3 pcs of our product go to the supplier, whose stock (5) drops to 2; its
    ''' delivery note comes back as a received delivery note of our product, taken on stock and locked.
    ''' </summary>
    <Fact>
    Public Sub FullTransfer_OrdersAtTheSupplierAndReceivesItsDeliveryNoteOnStock()
        File.WriteAllText(Path.Combine(Store, "sklad.txt"), Code & ";BOSCH;5;80;Filtr")
        Dim R = FullTransfer(3)
        Assert.True(R.Item1, R.Item2)
        Assert.Equal({Tuple.Create(Product, 3.0)}, Items("DL%"))
        Assert.Equal(Code & ";BOSCH;2;80;Filtr", File.ReadAllText(Path.Combine(Store, "sklad.txt")).Trim)
        Assert.Equal(1, CInt(Value("SELECT isnull(Uzamceno,0) FROM DOKLADY WHERE ID_Kontakt=@ID", Supplier)))
    End Sub

    ''' <summary>A product the supplier does not have makes no order there and no document here; the dialog says so.</summary>
    <Fact>
    Public Sub FullTransfer_ProductNotAtTheSupplierMakesNoDocument()
        File.WriteAllText(Path.Combine(Store, "sklad.txt"), Code & ";BOSCH;0;80;Filtr")
        Dim R = FullTransfer(3)
        Assert.False(R.Item1)
        Assert.Contains("nebyla vytvořena žádná objednávka", R.Item2)
        Assert.Empty(Items("%"))
    End Sub

    ''' <summary>
    ''' OBJED_DODAV's EDI send for a supplier on the Web2WS service (EDI type 1), opened as 053's order
    ''' editor does (EDIOnline.OnlineExportOrder): the items are checked, the order goes to the service
    ''' as an ordinary order (the order type the service lists), which takes it from its stock; our
    ''' order is marked sent.
    ''' </summary>
    <Fact>
    Public Sub SendForm_SendsTheSupplierOrderThroughWeb2WS()
        File.WriteAllText(Path.Combine(Store, "sklad.txt"), "MP-100;;10;50;Filtr")
        File.WriteAllText(Path.Combine(Store, "typy.txt"), "BezneObjednani")
        Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISupplierWSType(Supplier) = 1
        Dim Order = CInt(Value("INSERT INTO OBJEDNAVKY (ID_Typ, Datum, ID_Kontakt, Cislo_Objednavky) VALUES (2, getdate(), @ID, N'WEB2WS-OBJ'); SELECT SCOPE_IDENTITY()", Supplier))
        Value("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, Cizi_Kod, Mnozstvi) VALUES (@ID, " & Product & ", N'MP-100', 4)", Order)
        Core.NETCore.EDI.EDIOnline.SetNew(IxleZa.EDI.PCL.GetInterface)
        Dim Parent As New Ixleza.Controls.IForm
        Parent.Show()
        Core.NETCore.EDI.EDIOnline.GetInterface.OnlineExportOrder(Parent, Order, Supplier)
        Using F = Application.OpenForms.OfType(Of IxleZa.EDI.frmOdeslatObjednavky).Last
            Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
            Find(Of Ixleza.Controls.IStandardButton)(F, "btnGetEdiOnline").PerformClick()
            Dim Till = Now.AddSeconds(30)
            Do
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop Until F.Finished OrElse Now > Till
            Assert.Contains("Odeslání úspěšné", Find(Of Control)(F, "txtResult").Text)
        End Using
        Assert.Equal("MP-100;;6;50;Filtr", File.ReadAllText(Path.Combine(Store, "sklad.txt")).Trim)
        Assert.True(File.Exists(Path.Combine(Store, "objednavky", "zak1", "1.xml")))
        Assert.Equal(1, CInt(Value("SELECT Je_Odeslano FROM OBJEDNAVKY WHERE ID=@ID", Order)))
    End Sub

    ''' <summary>
    ''' The supplier's EDI task (GLOBAL_Tasks type 5 as frmEDITask saves it: the centre's delivery notes
    ''' of the last day, taken on stock) run with the tool RunTask of the task list in the EDI window
    ''' that the partner card opens (frmEDIConfig): the service's delivery note, fetched with the
    ''' centre's login, becomes a received delivery note of our product, taken on stock and locked.
    ''' </summary>
    <Fact>
    Public Sub AutomatedTask_RunFromThePartnersEDIWindowReceivesTheServicesDeliveryNoteOnStock()
        Dim Centre = Core.NETCore.Strediska.UI.BranchList.First
        Value("UPDATE SYSTEM_Kontakty SET EDIAvailability=1, EDIUseStrediskoLogin=1 WHERE ID=@ID", Supplier)
        Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISupplierWSType(Supplier) = 1
        Value("INSERT INTO SYSTEM_Kontakty_EDISettings (IDPartner, IDStredisko, Login, Pass) VALUES (@ID, " & Centre & ", N'zak1', N'heslo1')", Supplier)
        DeliveryNote("W2W-AUTO")
        Value("INSERT INTO GLOBAL_Tasks (Popis, IDTaskType, EDI_IDPartner, EDI_IDStredisko, EDI_GetDeliveryNotes, EDI_GetInvoices, EDI_AutoCommit, EDI_DaysBack, EDI_ErrBehavior) " &
              "VALUES (N'W2W', 5, @ID, " & Centre & ", 1, 0, 1, 1, 2)", Supplier)
        Core.NETCore.EDI.EDIOnline.SetNew(IxleZa.EDI.PCL.GetInterface)
        ' The service is called on the window's thread (see above).
        WithoutWindowsContext()
        Dim Messages As New List(Of String)
        Using Tick = CloseBoxes(Messages), F As New Ixleza.Partneri.frmEDIConfig(Supplier)
            F.Show()
            Dim Tasks = Find(Of Ixleza.Partneri.ctlEDIAutomatedTasks)(F, "CtlEDIAutomatedTasks1")
            Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(Tasks, "Grd").Rows.Single.Selected = True
            Dim Bar = Tasks.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Tasks)
            GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {CType(Bar, Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools("RunTask")})
        End Using
        Assert.Empty(Messages)
        Assert.Equal({Tuple.Create(Product, 3.0)}, Items("W2W-AUTO"))
        Assert.Equal(1, CInt(Value("SELECT isnull(Uzamceno,0) FROM DOKLADY WHERE ID_Kontakt=@ID", Supplier)))
    End Sub

    ''' <summary>
    ''' The same task taking negative notes into a warehouse of their own: the service's return note
    ''' (-1 pc, fetched first) goes there, its next note (3 pcs) still into the centre's warehouse.
    ''' </summary>
    <Fact>
    Public Sub AutomatedTask_OnlyTheNegativeNoteGoesToTheNegativeWarehouse()
        Dim Centre = Core.NETCore.Strediska.UI.BranchList.First
        Dim Main = Core.NETCore.Warehouse.Sklady.IDHlavniSkladStrediska(Centre)
        Dim Negative = CInt(Value("INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Stredisko, Name) VALUES (@ID, N'W2W vratky'); SELECT SCOPE_IDENTITY()", Centre))
        Value("UPDATE SYSTEM_Kontakty SET EDIAvailability=1, EDIUseStrediskoLogin=1 WHERE ID=@ID", Supplier)
        Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISupplierWSType(Supplier) = 1
        Value("INSERT INTO SYSTEM_Kontakty_EDISettings (IDPartner, IDStredisko, Login, Pass) VALUES (@ID, " & Centre & ", N'zak1', N'heslo1')", Supplier)
        DeliveryNote("W2W-PLUS")
        Dim Minus As New InterfaceDefinition.RALMETECInformation.DeliveryNote With {.DeliveryNoteID = 2, .Number = "W2W-MINUS", .DateCreated = Date.Today, .CurrencyOfPayment = "CZK", .Value = -40}
        Minus.Items.Add("MP-100", New InterfaceDefinition.RALMETECInformation.DeliveryNoteItem(1, 1, -1, -1, "MP-100", "MP-100", "", -1, 0, 40, 48, -40, -48, -40, "ks", "Filtr", "", 21, "", ""))
        Using s = File.Create(Path.Combine(Store, "dodaci", "zak1", "0.xml"))
            Call New Runtime.Serialization.DataContractSerializer(Minus.GetType).WriteObject(s, Minus)
        End Using
        Value("INSERT INTO GLOBAL_Tasks (Popis, IDTaskType, EDI_IDPartner, EDI_IDStredisko, EDI_GetDeliveryNotes, EDI_GetInvoices, EDI_AutoCommit, EDI_DaysBack, EDI_ErrBehavior, EDI_Negative, EDI_NegativeIDSklad) " &
              "VALUES (N'W2W', 5, @ID, " & Centre & ", 1, 0, 1, 1, 2, 1, " & Negative & ")", Supplier)
        Core.NETCore.EDI.EDIOnline.SetNew(IxleZa.EDI.PCL.GetInterface)
        WithoutWindowsContext()
        Using Tick = CloseBoxes(New List(Of String)), F As New Ixleza.Partneri.frmEDIConfig(Supplier)
            F.Show()
            Dim Tasks = Find(Of Ixleza.Partneri.ctlEDIAutomatedTasks)(F, "CtlEDIAutomatedTasks1")
            Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(Tasks, "Grd").Rows.Single.Selected = True
            Dim Bar = Tasks.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Tasks)
            GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {CType(Bar, Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools("RunTask")})
        End Using
        Dim Sklady = Core.NETCore.Database.Tabulka("SELECT d.Cislo_Dokladu, k.ID_Sklad FROM DOKLADY d JOIN DOKLADY_Polozky p ON p.ID_Doklad=d.ID JOIN SKLAD_Karty k ON k.ID=p.ID_SkladKarta WHERE d.ID_Kontakt=@ID ORDER BY d.Cislo_Dokladu", "@ID", Supplier)
        Assert.Equal({"W2W-MINUS " & Negative, "W2W-PLUS " & Main}, Sklady.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)))
    End Sub

    ''' <summary>
    ''' A Czech supplier, VAT payer, set to Ixleza Web2 on its card's EDI window (frmEDIConfig: EDI on,
    ''' the type, the service's URL; saved) is offered by the EDI receipt (ImportEDI); "Načíst data"
    ''' lists the service's delivery note and "Spustit import" writes it, domestic, with VAT.
    ''' </summary>
    <Fact>
    Public Sub ImportEDI_SupplierSetToWeb2OnItsCardHasItsDeliveryNoteFetchedAndImported()
        Value("UPDATE SYSTEM_Kontakty SET Stat=5, PlatceDPH=1, WEB2_URL=NULL WHERE ID=@ID", Supplier)
        Value("UPDATE SKLAD_Produkty SET ID_SazbaDPH=(SELECT ID FROM GLOBAL_DPH_Sazby WHERE IDKey=1) WHERE ID=@ID", Product)
        DeliveryNote("W2W-EDI")
        ' The service is called on the window's thread (see above).
        WithoutWindowsContext()
        Dim Messages As New List(Of String)
        Using Tick = CloseBoxes(Messages)
            Using C As New Ixleza.Partneri.frmEDIConfig(Supplier)
                C.Show()
                Find(Of Ixleza.Controls.IStandardCheckBox)(C, "chkUseEDI").Checked = True
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(C, "cboEdiWSType").Value = Core.NETCore.EDI.EDIOnline.EdiWSTypes.Ixleza_Web2_ws
                Find(Of Control)(C, "txtWEB2Url").Text = "http://127.0.0.1:" & Port
                InventuraTests.Klik(Find(Of Control)(C, "btnAccept"))
            End Using
            Using F As New IxleZa.EDI.ImportEDI(IxleZa.EDI.ImportEDI.ImportType.DeliveryNote)
                F.Show()
                Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(F, "tbDefault").Tabs("Online").Selected = True
                Dim Dodavatele = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "cboDodavatel")
                Dim Nazvy = Dodavatele.Items.Cast(Of Infragistics.Win.ValueListItem).Select(Function(i) i.DisplayText).ToList
                Assert.Contains("WEB2WS dodavatel", Nazvy)
                Dodavatele.SelectedIndex = Nazvy.IndexOf("WEB2WS dodavatel")
                Find(Of Ixleza.Controls.IStandardButton)(F, "btnGetEdiOnline").PerformClick()
                Assert.Equal(1, Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(F, "grd").Rows.Count)
                Find(Of Ixleza.Controls.IStandardButton)(F, "btn_ImportStart").PerformClick()
            End Using
        End Using
        Assert.Empty(Messages)
        Assert.Equal({Tuple.Create(Product, 3.0)}, Items("W2W-EDI"))
        Dim Doklad = Core.NETCore.Database.Tabulka("SELECT Castka_Zaklad, Castka_DPH, Je_Zahranicni FROM DOKLADY WHERE ID_Kontakt=@ID", "@ID", Supplier).Rows.Cast(Of DataRow).Single.ItemArray
        Assert.Equal({120, 25.2, 0}, Doklad.Select(Function(x) Math.Round(CDbl(x), 2)))
    End Sub
#End Region

#Region "MotoProfil"
    ''' <summary>
    ''' Points the program's endpoint WSMotoKlientSoap (its configuration file) at the MotoProfil
    ''' stand-in of this run, started on its port with this test's store and the supplier's login to it.
    ''' </summary>
    Private Function Motoprofil() As Action(Of Integer)
        ' The screen makes its client and calls the service on the window's thread (see Web2WS above).
        WithoutWindowsContext()
        MotoprofilWS.Server.Start(Port(1), Store)
        Dim Map As New Configuration.ExeConfigurationFileMap With {.ExeConfigFilename = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile}
        Dim Config = Configuration.ConfigurationManager.OpenMappedExeConfiguration(Map, Configuration.ConfigurationUserLevel.None)
        Dim Client = CType(Config.GetSection("system.serviceModel/client"), ServiceModel.Configuration.ClientSection)
        Dim Endpoint = Client.Endpoints.Cast(Of ServiceModel.Configuration.ChannelEndpointElement).Single(Function(x) x.Name = "WSMotoKlientSoap")
        If Endpoint.Address.Port <> Port(1) Then
            Endpoint.Address = New Uri("http://127.0.0.1:" & Port(1) & "/")
            Config.Save()
            Configuration.ConfigurationManager.RefreshSection("system.serviceModel/client")
        End If
        File.WriteAllText(Path.Combine(Store, "ucty.txt"), "FIKS1;K77")
        Return Sub(IDStredisko) Value("INSERT INTO SYSTEM_Kontakty_EDISettings (IDPartner, IDStredisko, OnlineWSConfiguration) VALUES (@ID, " & IDStredisko & ", N'<Configuration fiks=""FIKS1"" nr_kontrahenta_motonet=""K77""/>')", Supplier)
    End Function

    ''' <summary>
    ''' PRIJATE_DOKL_SEZNAM's AddMP (ImportDokladyMP, for the supplier of the MotoProfil service type):
    ''' the fetch logs in with the centre's fiks and customer number, and the service's invoice of
    ''' today becomes a received invoice of our product, its item with the product's VAT (21 %) in our
    ''' currency and the document's, shown in the document's totals and VAT rows.
    ''' </summary>
    <Fact>
    Public Sub Motoprofil_InvoicesOfTheServiceAreImported()
        Dim Conf = Motoprofil()
        Value("UPDATE SYSTEM_Kontakty SET OnlineWSType=3 WHERE ID=@ID", Supplier)
        Value("UPDATE SKLAD_Produkty SET ID_SazbaDPH=(SELECT ID FROM GLOBAL_DPH_Sazby WHERE IDKey=1) WHERE ID=@ID", Product)
        Directory.CreateDirectory(Path.Combine(Store, "faktury"))
        File.WriteAllLines(Path.Combine(Store, "faktury", "MPFA-1.txt"), {Date.Today.ToString("yyyy-MM-dd") & "|340", "|MP-100|M100|4|85|Filtr"})
        MainWindow.RunModule("PRIJATE_DOKL_SEZNAM")
        Dim List = Find(Of IxleZa.Prijem.Seznam_Doklady)(Application.OpenForms.OfType(Of IxleZa.Prijem.FrmPrijateDoklady).Last, "Seznam_Doklady1")
        Dim Messages = ErrorBoxes(Sub() Nastroj(List, "AddMP"),
                                  Sub(F)
                                      Conf(CInt(Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "CboStredisko").Value))
                                      Find(Of Infragistics.Win.UltraWinEditors.UltraDateTimeEditor)(F, "dtDateFrom").Value = Date.Today.AddDays(-1)
                                      Find(Of Infragistics.Win.UltraWinEditors.UltraDateTimeEditor)(F, "dtDateTo").Value = Date.Today
                                      Find(Of Ixleza.Controls.IStandardButton)(F, "btnGetEdiOnline").PerformClick()
                                      For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(F, "grd").Rows
                                          Row.Cells("Selected").Value = True
                                      Next
                                      Find(Of Ixleza.Controls.IStandardButton)(F, "btn_ImportStart").PerformClick()
                                      F.DialogResult = DialogResult.Cancel
                                  End Sub)
        Assert.Empty(Messages)
        Assert.Equal({Tuple.Create(Product, 4.0)}, Items("MPFA-1"))
        Dim Castky = Core.NETCore.Database.Tabulka("SELECT d.Castka_Zaklad, d.Castka_DPH, d.Castka_Zaklad_Cizi, d.Castka_DPH_Cizi, v.Sazba, v.Zaklad, v.Dan, v.Zaklad_Cizi, v.Dan_Cizi " &
                                                    "FROM DOKLADY d JOIN DOKLADY_DPH v ON v.ID_Doklad=d.ID WHERE d.ID_Kontakt=@ID", "@ID", Supplier).Rows.Cast(Of DataRow).Single.ItemArray
        Assert.Equal({340, 71.4, 340, 71.4, 21, 340, 71.4, 340, 71.4}, Castky.Select(Function(x) Math.Round(CDbl(x), 2)))
    End Sub

    ''' <summary>
    ''' ImportDokladyMP's tool that ticks the selected rows passes over a selected item row (the
    ''' invoice's child band, which has no tick) and ticks a selected invoice row.
    ''' </summary>
    <Fact>
    Public Sub Motoprofil_TickingTheSelectedRowsPassesOverAnItemRow()
        Dim Conf = Motoprofil()
        Directory.CreateDirectory(Path.Combine(Store, "faktury"))
        File.WriteAllLines(Path.Combine(Store, "faktury", "MPFA-1.txt"), {Date.Today.ToString("yyyy-MM-dd") & "|340", "|MP-100|M100|4|85|Filtr"})
        Dim Messages As New List(Of String)
        Using Tick = CloseBoxes(Messages), F As New IxleZa.EDI.ImportDokladyMP(Supplier, IxleZa.EDI.ImportDokladyMP.ImportType.Incomming)
            F.Show()
            Application.DoEvents()
            Conf(CInt(Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "CboStredisko").Value))
            Find(Of Infragistics.Win.UltraWinEditors.UltraDateTimeEditor)(F, "dtDateFrom").Value = Date.Today.AddDays(-1)
            Find(Of Infragistics.Win.UltraWinEditors.UltraDateTimeEditor)(F, "dtDateTo").Value = Date.Today
            Find(Of Ixleza.Controls.IStandardButton)(F, "btnGetEdiOnline").PerformClick()
            Dim Grid = Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(F, "grd")
            Assert.True(Grid.Rows.Count = 1, String.Join(" | ", Messages))
            Dim Bar = F.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)
            For Each Row In {Grid.Rows(0).ChildBands(0).Rows(0), Grid.Rows(0)}
                Row.Selected = True
                GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {CType(Bar, Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools("CheckSelected")})
            Next
            Assert.Equal(True, Grid.Rows(0).Cells("Selected").Value)
        End Using
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' ImportPrijDodListyMP: the service's delivery note of today becomes a received delivery note of
    ''' our product (its code in the minicross); its line priced "*" is left out.
    ''' </summary>
    <Fact>
    Public Sub Motoprofil_DeliveryNotesOfTheServiceAreImported()
        Dim Conf = Motoprofil()
        Directory.CreateDirectory(Path.Combine(Store, "dodaci"))
        File.WriteAllLines(Path.Combine(Store, "dodaci", "31.txt"), {Date.Today.ToString("yyyy-MM-dd") & "|MPDL-1", "|MP-100|ks|80|23|3", "|MP-999|ks|*|23|1"})
        ' A message box the screen shows (a failed fetch) is closed and its text fails the test.
        Dim Messages As New List(Of String)
        Using Tick = CloseBoxes(Messages), F As New IxleZa.EDI.ImportPrijDodListyMP(Supplier)
            F.Show()
            Application.DoEvents()
            Dim Centre = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "CboStredisko")
            Centre.SelectedIndex = 0
            Conf(CInt(Centre.Value))
            Find(Of Ixleza.Controls.IStandardButton)(F, "btnGetEdiOnline").PerformClick()
            Dim Grid = Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(F, "grd")
            Assert.True(Grid.Rows.Count = 1, String.Join(" | ", Messages))
            Grid.Rows(0).Cells("Selected").Value = True
            Find(Of Ixleza.Controls.IStandardButton)(F, "btn_ImportStart").PerformClick()
        End Using
        Assert.Empty(Messages)
        Assert.Equal({Tuple.Create(Product, 3.0)}, Items("MPDL-1"))
    End Sub
#End Region

End Class
