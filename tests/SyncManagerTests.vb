' Drives the central-sync window and its configuration class against the test database. Each test
' seeds contacts, allowed suppliers or products through the Value helper, prepares base profile
' -1, opens the window and polls with WaitFor while the message queue is pumped. Profile -1 is
' state shared by all tests, so tests that rewrite it read its Configuration first and write it
' back in Finally. Rows a test creates are deleted by their IDs afterwards.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinListView

''' <summary>
''' Menu key SyncCentral (IxleZa._7.SyncManager.frmSyncManager) through 029's own code: the saved
''' profile connects to the central server (the SQL Server stand-in answers as it), lists the
''' suppliers allowed to the customer, and Start takes the products of the selected central
''' supplier over to its local partner.
''' </summary>
<Collection("Start")>
Public Class SyncManagerTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so the admin user is set again before each one
    ''' runs.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
    End Sub

    Private Shared Function Value(Sql As String, ParamArray Args As Object()) As Object
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Sql, cn)
            For i As Integer = 0 To Args.Length - 1
                cm.Parameters.AddWithValue("@p" & i, Args(i))
            Next
            Return cm.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Checks Done every 20 ms and calls DoEvents between checks, so timers and handlers on the UI
    ''' thread keep running. After 60 seconds it stops waiting, and the final Assert fails the test
    ''' if Done is still false.
    ''' </summary>
    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    ''' <summary>The base profile pointing at the central stand-in with the sync user.</summary>
    Private Shared Sub SaveBaseProfile(Login As String, CentralSupplier As Integer, LocalPartner As Integer)
        ' Loads base profile -1 and points its connection at the test server, database and login.
        ' The sync user gets the given login with the fixed password "sync".
        Dim c As New Core.IxlezaSyncManagerConfiguration(-1)
        With c.ConnectionSetting
            .Server = StandInConnectFile.Server : .Database = StandInConnectFile.Database
            .User = StandInConnectFile.Login : .Pwd = StandInConnectFile.Password
            .SyncServerLogin = Login : .SyncServerPwd = "sync"
        End With
        c.chkSynchronizovatDodavatele = True
        c.Suppliers.Clear()
        ' The only listed supplier maps the central ID to the local partner and is marked
        ' Selected. The first test expects the window to show this as a checked item.
        c.Suppliers.Add(New Core.IxlezaSyncManagerConfiguration.SupplierConfig With {.IDOnCentral = CentralSupplier, .IDOnLocal = LocalPartner, .Selected = True})
        c.Save(False)
        ' This runs after Save, so any IsDefault flag the save sets is cleared as well.
        Value("UPDATE GLOBAL_CentralSyncConfiguration SET IsDefault=0")
    End Sub

    <Fact>
    Public Sub StartTakesTheCentralSuppliersProductsOver()
        ' The first eight hex digits of a new GUID keep partner names and product codes unique
        ' between runs, giving names such as "C" plus those eight digits.
        Dim Tag As String = Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim Central As Integer = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel_Zbozi, JeDodavatel_Zkratka) VALUES (@p0, 1, @p1); SELECT SCOPE_IDENTITY()", "Centrální " & Tag, "C" & Tag))
        Dim Local As Integer = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy) VALUES (@p0); SELECT SCOPE_IDENTITY()", "Místní " & Tag))
        Value("INSERT INTO SYSTEM_Kontakty_AllowSupplier (ID_Customer, ID_Supplier, ID_Typ) VALUES (1, @p0, 0)", Central)
        ' There are two central products with different brands and weights. After Start the local
        ' partner must own both, and the BOSCH product's weight of 1.5 must have been copied.
        Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, DINFO_Vaha, ID_Dodavatel) VALUES (@p0, 'BOSCH', 1.5, @p1)", "A" & Tag, Central)
        Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, DINFO_Vaha, ID_Dodavatel) VALUES (@p0, 'FEBI', 2.5, @p1)", "B" & Tag, Central)
        SaveBaseProfile("sync", Central, Local)

        Dim f As New IxleZa._7.SyncManager.frmSyncManager()
        Try
            f.Show()
            Dim Suppliers = TestHelpers.Find(Of UltraListView)(f, "lstDodavatele")
            ' List items are keyed by the central ID as text. The Tag of the item must hold the
            ' local partner ID from the saved profile.
            WaitFor(Function() Suppliers.Items.Exists(CStr(Central)))
            Dim Item = Suppliers.Items(CStr(Central))
            Assert.Equal(CheckState.Checked, Item.CheckState)
            Assert.Equal(Local, CInt(Item.Tag))

            Dim Start = TestHelpers.Find(Of Control)(f, "btnStart")
            ' Find returns a Control here, so it is cast to UltraButton to use PerformClick.
            CType(Start, Infragistics.Win.Misc.UltraButton).PerformClick()
            ' The wait ends only when Start is enabled again and the local partner owns exactly 2
            ' products, one per central product.
            WaitFor(Function() Start.Enabled AndAlso CInt(Value("SELECT count(*) FROM SKLAD_Produkty WHERE ID_Dodavatel=@p0", Local)) = 2)
            Assert.Equal(1.5, CDbl(Value("SELECT DINFO_Vaha FROM SKLAD_Produkty WHERE ID_Dodavatel=@p0 AND Kod_Zbozi=@p1 AND TecDoc_BrandName='BOSCH'", Local, "A" & Tag)))
            ' The results box must report 2 created products before the test passes.
            WaitFor(Function() TestHelpers.Find(Of Control)(f, "txtResults").Text.Contains("založeno 2"))
        Finally
            ' The window is closed and disposed in Finally, so a failed assertion does not leave
            ' it open for later tests.
            f.Close()
            f.Dispose()
            ' The partners and products this test made (the central ones and those taken over) go again.
            Value("DELETE FROM SKLAD_Produkty WHERE ID_Dodavatel IN (@p0, @p1); DELETE FROM SYSTEM_Kontakty_AllowSupplier WHERE ID_Supplier=@p0; DELETE FROM SYSTEM_Kontakty WHERE ID IN (@p0, @p1)", Central, Local)
        End Try
    End Sub

    ''' <summary>
    ''' A new database's base profile names no server: the window that the main window's tool opens
    ''' reports the failed connect with the options and Start disabled, and its connection button
    ''' opens frmConectionConfig, whose typed server, database, login and sync user connect (saved
    ''' in the profile) and list the allowed supplier.
    ''' </summary>
    <Fact>
    Public Sub TheConnectionButtonConnectsABaseProfileWithNoServer()
        Dim Tag As String = Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim Central As Integer = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeDodavatel_Zbozi, JeDodavatel_Zkratka) VALUES (@p0, 1, @p1); SELECT SCOPE_IDENTITY()", "Centrální " & Tag, "C" & Tag))
        Value("INSERT INTO SYSTEM_Kontakty_AllowSupplier (ID_Customer, ID_Supplier, ID_Typ) VALUES (1, @p0, 0)", Central)
        ' The stored Configuration of profile -1 is kept here so that Finally can restore it. The
        ' next statement sets it to NULL, leaving a profile with no server.
        Dim Saved As Object = Value("SELECT Configuration FROM GLOBAL_CentralSyncConfiguration WHERE ID=-1")
        Value("UPDATE GLOBAL_CentralSyncConfiguration SET IsDefault=0; UPDATE GLOBAL_CentralSyncConfiguration SET Configuration=NULL WHERE ID=-1")
        Dim f As IxleZa._7.SyncManager.frmSyncManager = Nothing
        Try
            ' The window is opened through the main window's tool. Last picks the newest instance
            ' if more than one is open.
            MainFormTests.ClickTool("SyncCentral")
            f = Application.OpenForms.OfType(Of IxleZa._7.SyncManager.frmSyncManager).Last
            Dim State = TestHelpers.Find(Of Control)(f, "lblStateInfo")
            Dim Start = TestHelpers.Find(Of Control)(f, "btnStart")
            WaitFor(Function() State.Text.StartsWith("Nelze se připojit k serveru: ."))
            Assert.False(TestHelpers.Find(Of Control)(f, "tbSyncOptions").Enabled)
            Assert.False(Start.Enabled)

            Dim Answered As Boolean = False
            ' The connection dialog is modal, so PerformClick on btnConnectionConfig blocks until
            ' it closes. This WinForms timer still fires inside the dialog's message loop. It
            ' finds the visible modal frmConectionConfig, stops itself, fills the fields and
            ' clicks BtnOK. Answered shows that the handler really reached the dialog.
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          Dim Dlg = Application.OpenForms.OfType(Of IxleZa._7.SyncManager.frmConectionConfig).FirstOrDefault(Function(d) d.Modal AndAlso d.Visible)
                                          If Dlg Is Nothing Then Return
                                          Tick.Stop()
                                          Answered = True
                                          ' Each pair is a control name and its text. TxtLogin and
                                          ' txtPwd take the sync user; the other four take the
                                          ' database connection.
                                          For Each Field In {({"txtDBServer", StandInConnectFile.Server}), ({"txtDBName", StandInConnectFile.Database}), ({"txtDBLogin", StandInConnectFile.Login}), ({"txtDBPwd", StandInConnectFile.Password}), ({"TxtLogin", "sync"}), ({"txtPwd", "sync"})}
                                              TestHelpers.Find(Of Control)(Dlg, Field(0)).Text = Field(1)
                                          Next
                                          TestHelpers.Find(Of Infragistics.Win.Misc.UltraButton)(Dlg, "BtnOK").PerformClick()
                                      End Sub
                Tick.Start()
                TestHelpers.Find(Of Infragistics.Win.Misc.UltraButton)(f, "btnConnectionConfig").PerformClick()
            End Using
            Assert.True(Answered)

            Dim Suppliers = TestHelpers.Find(Of UltraListView)(f, "lstDodavatele")
            WaitFor(Function() Suppliers.Items.Exists(CStr(Central)))
            ' The expected text has no space after the colon and ends with one space.
            Assert.Equal("Připojeno k serveru:" & StandInConnectFile.Server & " ", State.Text)
            Assert.True(Start.Enabled)
            ' Loading profile -1 anew shows that the typed server was saved in it.
            Assert.Equal(StandInConnectFile.Server, New Core.IxlezaSyncManagerConfiguration(-1).ConnectionSetting.Server)
        Finally
            ' f stays Nothing if the tool opened no window, so Close is called only on a window
            ' that exists.
            If f IsNot Nothing Then f.Close() : f.Dispose()
            ' The supplier this test made goes again and the base profile is as it was.
            Value("DELETE FROM SYSTEM_Kontakty_AllowSupplier WHERE ID_Supplier=@p0; DELETE FROM SYSTEM_Kontakty WHERE ID=@p0", Central)
            ' If Saved was DBNull.Value, AddWithValue passes NULL and the column returns to NULL.
            Value("UPDATE GLOBAL_CentralSyncConfiguration SET Configuration=@p0 WHERE ID=-1", Saved)
        End Try
    End Sub

    ''' <summary>
    ''' The saved profile's remove-spaces option shows on its own box, not on the reindex box, and
    ''' the profile's Save tool stores it from there.
    ''' </summary>
    <Fact>
    Public Sub TheRemoveSpacesOptionIsLoadedAndSavedOnItsOwnBox()
        Dim Saved As Object = Value("SELECT Configuration FROM GLOBAL_CentralSyncConfiguration WHERE ID=-1")
        Dim c As New Core.IxlezaSyncManagerConfiguration(-1)
        ' The two options get opposite values, so a box bound to the wrong option would show the
        ' mismatch.
        c.RemoveSpaces = False
        c.chkReindex = True
        c.Save(False)
        Value("UPDATE GLOBAL_CentralSyncConfiguration SET IsDefault=0")
        Dim f As New IxleZa._7.SyncManager.frmSyncManager()
        Try
            f.Show()
            Assert.False(TestHelpers.Find(Of Ixleza.Controls.IStandardCheckBox)(f, "chkRemoveSpace").Checked)
            Assert.True(TestHelpers.Find(Of Ixleza.Controls.IStandardCheckBox)(f, "chkReindex").Checked)
            ' tbProfiles is not public, so reflection reads it. The protected OnToolClick is then
            ' invoked with the Save tool, as a user's click would trigger it.
            Dim Bar = CType(GetType(IxleZa._7.SyncManager.frmSyncManager).GetProperty("tbProfiles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {Bar.Tools("Save")})
            ' A freshly loaded profile shows what Save stored from chkRemoveSpace.
            Assert.False(New Core.IxlezaSyncManagerConfiguration(-1).RemoveSpaces)
        Finally
            f.Close()
            f.Dispose()
            Value("UPDATE GLOBAL_CentralSyncConfiguration SET Configuration=@p0 WHERE ID=-1", Saved)
        End Try
    End Sub

    <Fact>
    Public Sub AnUnknownSyncUserIsNotRegistered()
        ' The same configuration is changed in place between checks, and each check builds a new
        ' manager. The expected return values are -1 for the unknown login, 1 for "sync" with its
        ' password and -4 once the password is empty.
        Dim c As New Core.IxlezaSyncManagerConfiguration(-1)
        c.ConnectionSetting.Server = StandInConnectFile.Server : c.ConnectionSetting.Database = StandInConnectFile.Database
        c.ConnectionSetting.User = StandInConnectFile.Login : c.ConnectionSetting.Pwd = StandInConnectFile.Password
        c.ConnectionSetting.SyncServerLogin = "nobody" : c.ConnectionSetting.SyncServerPwd = "sync"
        Assert.Equal(-1, New Core.IxlezaSyncManager(c).VerifyUser())
        c.ConnectionSetting.SyncServerLogin = "sync"
        Assert.Equal(1, New Core.IxlezaSyncManager(c).VerifyUser())
        c.ConnectionSetting.SyncServerPwd = ""
        Assert.Equal(-4, New Core.IxlezaSyncManager(c).VerifyUser())
    End Sub

End Class
