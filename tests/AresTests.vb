' Checks company lookups against a local server started on a free port. The shared Port field
' starts Ares.Server once for the class. The constructor sets an admin user and the main window,
' and points IXLEZA_ARES_URL, IXLEZA_VIES_URL and IXLEZA_CRPDPH_URL at that port. Each test then
' runs a lookup and asserts the parsed fields and the validation state. Lookup wraps
' ARESInfo.ProcessData and requires that it raise WorkCompleted once before returning.
Imports Core.Login.Enums

''' <summary>
''' 033 Core.Ares against the registers' stand-in (stubs/Ares), started on a port of its own and
''' reached through IXLEZA_ARES_URL, IXLEZA_VIES_URL and IXLEZA_CRPDPH_URL.
''' </summary>
<Collection("Start")>
Public Class AresTests

    ''' <summary>
    ''' A shared initializer runs once before the class is first used, so every test instance reuses
    ''' the same server and port.
    ''' </summary>
    Private Shared ReadOnly Port As Integer = StartServer()

    Private Shared Function StartServer() As Integer
        ' Binding to port 0 lets the system pick a free loopback port, which is read back from
        ' LocalEndpoint. The listener is stopped to release that port before the server is started
        ' on it.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim p As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Ares.Server.Start(p)
        Return p
    End Function

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' These variables are set per test instance, but all three point at the one shared server.
        ' VIES and CRPDPH are reached under their own paths on the same port.
        Environment.SetEnvironmentVariable("IXLEZA_ARES_URL", "http://127.0.0.1:" & Port)
        Environment.SetEnvironmentVariable("IXLEZA_VIES_URL", "http://127.0.0.1:" & Port & "/vies")
        Environment.SetEnvironmentVariable("IXLEZA_CRPDPH_URL", "http://127.0.0.1:" & Port & "/crpdph")
    End Sub

    Private Shared Function Lookup(IC As String) As Core.Ares.ARESInfo
        Dim A As New Core.Ares.ARESInfo
        Dim Completed As Integer = 0
        ' The count is checked as soon as ProcessData returns, so the event must be raised
        ' synchronously and exactly once.
        AddHandler A.WorkCompleted, Sub() Completed += 1
        A.ProcessData(IC, -1)
        Assert.Equal(1, Completed)
        Return A
    End Function

    <Fact>
    Public Sub Ares_FindsCompanyWithItsDicReliabilityAndAccounts()
        ' The number is passed with spaces, yet the expected DIC "CZ27074358" carries none, so the
        ' lookup tolerates the grouping.
        Dim A = Lookup("270 74 358")
        Assert.Equal("", A.ErrorText)
        Assert.True(A.isValid)
        Assert.Equal(1, A.ValidationColor)
        Assert.True(A.AllowTransfer)
        With A.OutputData
            Assert.Equal("Auto Díly Morava s.r.o.", .Nazev)
            Assert.Equal("Kounicova 688/26", .AdresaUlice)
            Assert.Equal("Brno", .AdresaMesto)
            Assert.Equal("60200", .AdresaPSC)
            Assert.Equal(Core.Ares.PravniForma.SpolecnostsRucenimOmezenym, .PravniForma)
            Assert.Equal("Krajský soud v Brně C45123", .Spis)
            Assert.False(.Insolvence)
            Assert.Equal("CZ27074358", .DIC)
            Assert.True(.overeniPlatceStatus)
            Assert.False(.NespolehlivyPlatce)
            Assert.Equal({"19-123456789/0800", "2400112233/2010"}, .BankUcty.ToArray)
        End With
    End Sub

    <Fact>
    Public Sub Ares_InsolventUnreliablePayerIsFlagged()
        With Lookup("45317054").OutputData
            Assert.True(.Insolvence)
            Assert.True(.NespolehlivyPlatce)
            Assert.Equal(Core.Ares.PravniForma.AkciovaSpolecnost, .PravniForma)
            Assert.Equal("Na Příkopě 1021", .AdresaUlice)
        End With
    End Sub

    <Fact>
    Public Sub Ares_TraderWithoutStreetOrDicIsSplitIntoNames()
        Dim A = Lookup("69876543")
        Assert.Equal(1, A.ValidationColor)
        With A.OutputData
            Assert.Equal(Core.Ares.PravniForma.FyzickaOsobaNazapsanavOR, .PravniForma)
            Assert.Equal("Jan", .Jmeno)
            Assert.Equal("Dvořák", .Prijmeni)
            Assert.Equal("Lhota", .AdresaUlice)
            Assert.Equal("", .DIC)
            Assert.False(.overeniPlatceStatus)
            Assert.Null(.Spis)
        End With
    End Sub

    <Fact>
    Public Sub Ares_UnknownNumberIsNotValidAndBadInputIsAFormatError()
        Dim A = Lookup("12345678")
        Assert.False(A.isValid)
        Assert.Equal("", A.ErrorText)
        ' As these tests assert, ValidationColor is 1 for a found number, 2 for a well-formed but
        ' unknown one, and 3 for malformed input.
        Assert.Equal(2, A.ValidationColor)
        Assert.False(A.AllowTransfer)

        Dim B = Lookup("abc")
        Assert.Equal(3, B.ValidationColor)
        Assert.Equal("Nesprávný vstupní formát IČ pro ověření!", B.ValidationText)
    End Sub

    <Fact>
    Public Sub Vies_ChecksCzechVatNumberAndSplitsTheAddress()
        Dim V As New Core.Ares.VIESInfo
        ' The space after the country code is dropped, giving VATNum "CZ27074358".
        V.ProcessData("CZ 27074358")
        Assert.True(V.isValid)
        Assert.Equal(1, V.ValidationColor)
        Assert.True(V.AllowTransfer)
        With V.OutputData
            Assert.Equal("CZ27074358", .VATNum)
            Assert.Equal("AUTO DÍLY MORAVA S.R.O.", .Name)
            Assert.Equal("KOUNICOVA 688/26", .Ulice)
            Assert.Equal("BRNO", .Mesto)
            Assert.Equal("60200", .PSC)
            Assert.Equal(5, .CountryID)
            Assert.Equal(2, .BankUcty.Count)
        End With

        Dim N As New Core.Ares.VIESInfo
        ' An unknown VAT number behaves like an unknown IČ in the ARES test: not valid, colour 2.
        N.ProcessData("CZ99999999")
        Assert.False(N.isValid)
        Assert.Equal(2, N.ValidationColor)
    End Sub

End Class
