Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 008 Sklad's group screens on the SQL Server stand-in: SKLAD_KARTY, the list of stock groups of
''' the session's warehouse (frmList_Skupiny: the stock of the group's cards summed), and WHSSTUDIO,
''' the stock proposal wizard (WHSWizard: groups of the checked brands with their minimum and stock).
''' </summary>
<Collection("Start")>
Public Class SkladSkupinyTests
    Implements IDisposable

    Private ReadOnly Skupina As Integer

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_WORKING
        Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, TecDoc_BrandName) VALUES ('T008S-1', 1, 'T008S'); SELECT SCOPE_IDENTITY()"))
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Parent) VALUES ('T008S-2', 2, @ID); SELECT SCOPE_IDENTITY()", Skupina))
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, Minimum_MJ) VALUES (1, @ID, 5, 2)", Produkt)
        Value("INSERT INTO SKLAD_Produkty_MinMax (ID_Skupina, ID_Sklad, MJ_Min, MJ_Max, HOLDMIN) VALUES (@ID, 1, 3, 8, 0)", Skupina)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM SKLAD_Produkty_MinMax WHERE ID_Skupina=@ID", Skupina)
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T008S%')")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T008S%'")
    End Sub

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    Private Shared Function Radek(Grd As Core.IxleZaGrid, Sloupec As String, ID As Integer) As UltraGridRow
        Return Grd.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CInt(r.Cells(Sloupec).Value) = ID)
    End Function

    ''' <summary>SKLAD_KARTY (right 26, frmList_Skupiny) lists the group with its cards' stock and its minimum.</summary>
    <Fact>
    Public Sub SkladKarty_ListsGroupsWithStock()
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(26))
        Using F As New IxleZa.Sklad.frmList_Skupiny With {.ModuleKey = "SKLAD_KARTY"}
            F.Show()
            F.sRefresh()
            Dim Grd = Find(Of Core.IxleZaGrid)(F, "Grd")
            WaitFor(Function() Radek(Grd, "ID", Skupina) IsNot Nothing)
            Dim R = Radek(Grd, "ID", Skupina)
            Assert.Equal("T008S-1", CStr(R.Cells("Kod_Zbozi").Value))
            Assert.Equal(5.0, CDbl(R.Cells("MJ_Skladem").Value))
            Assert.Equal(3.0, CDbl(R.Cells("Skupiny_Minimum_MJ").Value))
        End Using
    End Sub

    ''' <summary>
    ''' WHSSTUDIO (right 366, WHSWizard): the checked brand's group comes with its cards' minimum and
    ''' stock; a minimum typed for a warehouse left out of the sync list is not copied to the ones in it.
    ''' </summary>
    <Fact>
    Public Sub WhsStudio_LoadsGroupsOfCheckedBrand()
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(366))
        Dim Sklad = CInt(Value("INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Stredisko, Number, Name, IsMainStock) VALUES (1, N'T008S', N'T008S sklad', 1); SELECT SCOPE_IDENTITY()"))
        Try
            Using F As New IxleZa.Sklad.WHSWizard With {.ModuleKey = "WHSSTUDIO"}
                F.Show()
                Application.DoEvents()
                Dim Vyrobci = Find(Of Infragistics.Win.UltraWinListView.UltraListView)(F, "lstBrands")
                Vyrobci.Items("T008S").CheckState = CheckState.Checked
                ' btnNacist is an NButton, a label: a click is its OnClick.
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of Control)(F, "btnNacist"), {EventArgs.Empty})
                Dim Grd = Find(Of Core.IxleZaGrid)(F, "GrdData")
                WaitFor(Function() Radek(Grd, "ID", Skupina) IsNot Nothing)
                Dim R = Radek(Grd, "ID", Skupina)
                Assert.Equal(2.0, CDbl(R.Cells("Min_1").Value))
                Assert.Equal(5.0, CDbl(R.Cells("MJSkladem_1").Value))

                Find(Of Infragistics.Win.UltraWinListView.UltraListView)(F, "lstSyncGroups").Items("WHS_1").CheckState = CheckState.Checked
                R.Cells("Min_" & Sklad).Activate()
                Grd.BeginEdit(True)
                Grd.EditingControl.Text = "7"
                ' The grid's CellChange of the key typed (Mono's DataGridView reports no dirty cell).
                DirectCast(GetType(UltraGrid).GetField("CellChangeEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Grd), EventHandler(Of CellEventArgs)).Invoke(Grd, New CellEventArgs(Grd.ActiveCell))
                Grd.EndEdit()
                Application.DoEvents()
                Assert.Equal(7.0, CDbl(R.Cells("Min_" & Sklad).Value))
                Assert.Equal(2.0, CDbl(R.Cells("Min_1").Value))
            End Using
        Finally
            Value("DELETE FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID", Sklad)
        End Try
    End Sub
End Class
