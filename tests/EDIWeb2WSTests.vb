Imports System.IO
Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 023 against the program's own exchange service Web2WS (stubs/Web2WS; the supplier's WEB2_URL points
''' at it, the binding is the endpoint of the program's configuration): the supplier order sent
''' through the service. Each test fills the stand-in's store.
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

    ''' <summary>The service's port follows the run's database port, so runs in several checkouts do not share one.</summary>
    Private Shared ReadOnly Port As Integer = 24000 + CInt(If(Environment.GetEnvironmentVariable("IXLEZA_SQL_PORT"), "14330")) Mod 1000

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(New NoMainForm)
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
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Supplier)
        Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID", Product)
        Directory.Delete(Store, True)
        Ixleza.Controls.TSaver.ActiveLanguage = Language
    End Sub

#Region "Web2WS"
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
        Value("UPDATE SYSTEM_Kontakty SET EDISupplierWSType=1 WHERE ID=@ID", Supplier)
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
#End Region

End Class
