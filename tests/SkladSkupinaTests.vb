Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 008 Sklad's group card on the SQL Server stand-in: SKLAD_KARTY's Edit opens frmSkladovaSkupina
''' through PCLSkupiny (as MapClasses hands it to Core): the group's stock in the warehouse, its
''' minimum and maximum (saved on OK, locked by the min/max lock) and its minimum and maximum per
''' season (ctlSeasonMinMax).
''' </summary>
<Collection("Start")>
Public Class SkladSkupinaTests
    Implements IDisposable

    Private ReadOnly Skupina As Integer
    Private ReadOnly Sezona As Integer

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.Warehouse.SkladoveKarty.Skupina.SetNew(IxleZa.Sklad.PCLSkupiny.GetNew)
        Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(1)
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='1' WHERE SET_ID=30000010 AND SET_IDUser=1")
        ' Min and max belong to the group (priority 1, SkupinovaKarta).
        Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=70000002; INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (70000002, '1')")
        Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, TecDoc_BrandName) VALUES ('T008G-1', 1, 'T008G'); SELECT SCOPE_IDENTITY()"))
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Parent) VALUES ('T008G-2', 2, @ID); SELECT SCOPE_IDENTITY()", Skupina))
        Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO, MJ_Rezervace) VALUES (1, @ID, 5, 1)", Produkt)
        Value("INSERT INTO SKLAD_Produkty_MinMax (ID_Skupina, ID_Sklad, MJ_Min, MJ_Max, HOLDMIN) VALUES (@ID, 1, 3, 8, 0)", Skupina)
        Sezona = CInt(Value("INSERT INTO GLOBAL_CIS_Seasons (Name, FromDay, FromMonth, ToDay, ToMonth) VALUES (N'T008G léto', 1, 6, 31, 8); SELECT SCOPE_IDENTITY()"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.OfType(Of IxleZa.Sklad.frmSkladovaSkupina).ToList
            f.Dispose()
        Next
        Value("DELETE FROM SKLAD_Produkty_MinMax_Season WHERE ID_Skupina=@ID", Skupina)
        Value("DELETE FROM GLOBAL_CIS_Seasons WHERE ID=@ID", Sezona)
        Value("DELETE FROM SKLAD_Produkty_MinMax WHERE ID_Skupina=@ID", Skupina)
        Value("DELETE FROM SKLAD_Karty WHERE ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T008G%')")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T008G%'")
        Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=70000002")
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='0' WHERE SET_ID=30000010 AND SET_IDUser=1")
    End Sub

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    ''' <summary>Opens the group card as SKLAD_KARTY's Edit does, from the group's row of frmList_Skupiny.</summary>
    Private Function KartaSkupiny() As IxleZa.Sklad.frmSkladovaSkupina
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(26))
        Using F As New IxleZa.Sklad.frmList_Skupiny With {.ModuleKey = "SKLAD_KARTY"}
            F.Show()
            F.sRefresh()
            Dim Grd = Find(Of Core.IxleZaGrid)(F, "Grd")
            WaitFor(Function() Grd.Rows.Cast(Of UltraGridRow).Any(Function(r) CInt(r.Cells("ID").Value) = Skupina))
            Grd.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = Skupina).Selected = True
            Dim Bar = DirectCast(F.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {Bar.Tools("Edit")})
        End Using
        Return Application.OpenForms.OfType(Of IxleZa.Sklad.frmSkladovaSkupina).Last
    End Function

    ''' <summary>
    ''' SKLAD_KARTY's Edit opens the group card with the group's stock, reservation and what is free;
    ''' a new minimum and maximum are saved on OK.
    ''' </summary>
    <Fact>
    Public Sub SkladKarty_GroupCardSavesMinMax()
        Dim K = KartaSkupiny()
        Assert.Equal(Format(5.0, "#0.0"), Find(Of Control)(K, "lblSkladem").Text)
        Assert.Equal(Format(4.0, "#0.0"), Find(Of Control)(K, "lblkDispozici").Text)
        Dim Min = Find(Of Ixleza.Controls.INumericEditor)(K, "nm_Minimum")
        Dim Max = Find(Of Ixleza.Controls.INumericEditor)(K, "nm_Maximum")
        Assert.Equal(3.0, CDbl(Min.Value))
        Assert.True(Min.Enabled)
        Max.Value = 12
        Min.Value = 6
        Find(Of Button)(K, "BtnOK").PerformClick()
        Assert.Equal(6.0, CDbl(Value("SELECT MJ_Min FROM SKLAD_Produkty_MinMax WHERE ID_Skupina=@ID AND ID_Sklad=1", Skupina)))
        Assert.Equal(12.0, CDbl(Value("SELECT MJ_Max FROM SKLAD_Produkty_MinMax WHERE ID_Skupina=@ID AND ID_Sklad=1", Skupina)))
    End Sub

    ''' <summary>
    ''' The card's seasons tab: a minimum typed for a season raises its maximum to match, and OK
    ''' stores both for the group, warehouse and season with the user who set them.
    ''' </summary>
    <Fact>
    Public Sub SkladKarty_SeasonMinMaxSavedOnOK()
        Dim K = KartaSkupiny()
        Dim Strom = Find(Of Infragistics.Win.UltraWinTree.UltraTree)(K, "treeStructure")
        Dim Uzel = Strom.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).First(Function(n) CInt(n.Key) = Sezona)
        Dim Bunka = Uzel.Cells("Min")
        Bunka.EnterEditMode()
        Bunka.Editor.Text = "4"
        Bunka.ExitEditMode()
        Find(Of Button)(K, "BtnOK").PerformClick()
        Assert.Equal(4.0, CDbl(Value("SELECT MJ_Min FROM SKLAD_Produkty_MinMax_Season WHERE ID_Skupina=@ID AND ID_Sklad=1", Skupina)))
        Assert.Equal(4.0, CDbl(Value("SELECT MJ_Max FROM SKLAD_Produkty_MinMax_Season WHERE ID_Skupina=@ID AND ID_Sklad=1", Skupina)))
        Assert.Equal(Sezona, CInt(Value("SELECT ID_Season FROM SKLAD_Produkty_MinMax_Season WHERE ID_Skupina=@ID", Skupina)))
        Assert.Equal(1, CInt(Value("SELECT ModifiedIDUser FROM SKLAD_Produkty_MinMax_Season WHERE ID_Skupina=@ID", Skupina)))
    End Sub

    ''' <summary>
    ''' OK on a card whose minimum and maximum belong to the other level (not loaded, disabled) keeps
    ''' the stored ones: the group card under priority 2 (SkladovaKarta), the stock card under 1.
    ''' </summary>
    <Fact>
    Public Sub MinMaxOfTheOtherLevelKeptOnOK()
        Value("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='2' WHERE SET_ID=70000002")
        Find(Of Button)(KartaSkupiny(), "BtnOK").PerformClick()
        Assert.Equal(3.0, CDbl(Value("SELECT MJ_Min FROM SKLAD_Produkty_MinMax WHERE ID_Skupina=@ID AND ID_Sklad=1", Skupina)))
        Assert.Equal(8.0, CDbl(Value("SELECT MJ_Max FROM SKLAD_Produkty_MinMax WHERE ID_Skupina=@ID AND ID_Sklad=1", Skupina)))
        Value("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='1' WHERE SET_ID=70000002")
        Dim Karta = CInt(Value("SELECT SKLAD_Karty.ID FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Produkty.ID_Parent=@ID", Skupina))
        Value("UPDATE SKLAD_Karty SET Minimum_MJ=2, Maximum_MJ=6 WHERE ID=@ID", Karta)
        Using K As New IxleZa.Sklad.frmSkladovaKarta(Karta, False)
            K.Show()
            Find(Of Button)(K, "BtnOK").PerformClick()
        End Using
        Assert.Equal(2.0, CDbl(Value("SELECT Minimum_MJ FROM SKLAD_Karty WHERE ID=@ID", Karta)))
        Assert.Equal(6.0, CDbl(Value("SELECT Maximum_MJ FROM SKLAD_Karty WHERE ID=@ID", Karta)))
    End Sub

    ''' <summary>A group whose min/max is locked (HOLDMIN) shows its minimum and maximum but cannot edit them.</summary>
    <Fact>
    Public Sub GroupCard_LockedMinMaxNotEditable()
        Value("UPDATE SKLAD_Produkty_MinMax SET HOLDMIN=1 WHERE ID_Skupina=@ID", Skupina)
        Core.NETCore.Warehouse.SkladoveKarty.Skupina.Open(Skupina)
        Dim K = Application.OpenForms.OfType(Of IxleZa.Sklad.frmSkladovaSkupina).Last
        Dim Min = Find(Of Ixleza.Controls.INumericEditor)(K, "nm_Minimum")
        Assert.Equal(8.0, CDbl(Find(Of Ixleza.Controls.INumericEditor)(K, "nm_Maximum").Value))
        Assert.False(Min.Enabled)
        Assert.False(Find(Of Control)(K, "nm_Maximum").Enabled)
    End Sub

    ''' <summary>
    ''' The card's Oprava tool (supervisor): a movement on a card of the group that names another product
    ''' gets its card's product back.
    ''' </summary>
    <Fact>
    Public Sub GroupCard_OpravaRepairsMovementProduct()
        Dim Karta = CInt(Value("SELECT SKLAD_Karty.ID FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Produkty.ID_Parent=@ID", Skupina))
        Dim Pohyb = CInt(Value("INSERT INTO DOKLADY_Polozky (ID_SkladKarta, ID_Produkt, Mnozstvi_Vydej) VALUES (@ID, -5, 1); SELECT SCOPE_IDENTITY()", Karta))
        Try
            Dim K = KartaSkupiny()
            Dim Bar = DirectCast(K.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(K), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            Using Tick As New Timer With {.Interval = 150}
                AddHandler Tick.Tick, Sub()
                                          Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                          If f IsNot Nothing Then f.DialogResult = DialogResult.OK
                                      End Sub
                Tick.Start()
                GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {Bar.Tools("Oprava")})
                Tick.Stop()
            End Using
            Assert.Equal(CInt(Value("SELECT ID_Produkt FROM SKLAD_Karty WHERE ID=@ID", Karta)), CInt(Value("SELECT ID_Produkt FROM DOKLADY_Polozky WHERE ID=@ID", Pohyb)))
        Finally
            Value("DELETE FROM DOKLADY_Polozky WHERE ID=@ID", Pohyb)
        End Try
    End Sub
End Class
