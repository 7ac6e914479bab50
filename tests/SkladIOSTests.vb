Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 008 Sklad's IOS_MGM on the SQL Server stand-in: frmIOS, opened as RunModuleInternal does, asks for
''' the supplier, shows its pairing settings and its manufacturer rules; the minicross window
''' (frmCreateMinicross) pairs the supplier's price list to product groups by the manufacturer rules
''' (cut characters) and the pairing rules (translate a pattern), and the items left unpaired and
''' the brands no rule knows show on their tabs.
''' </summary>
<Collection("Start")>
Public Class SkladIOSTests
    Implements IDisposable

    Private Const Brand As Integer = 900081
    Private ReadOnly Dodavatel As Integer
    Private ReadOnly Skupina As Integer

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        Dodavatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, Je_Provozovna, JeOdberatel, JeDodavatel, Dodavatel_PouzivatVyrobce, Dodavatel_PouzivatPrefix, Dodavatel_Procenta) VALUES (N'T008I Dodavatel', 0, 0, 1, 1, 0, 5); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO TECDOC_Brands (TecDoc_ID, Name) VALUES (@ID, 'T008I')", Brand)
        Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, TecDoc_BrandName) VALUES ('12345', 1, 'T008I'); SELECT SCOPE_IDENTITY()"))
        For Each Polozka In {"'BO-12345X', 'BOS'", "'BO-999X', 'BOS'", "'ZZ-1', 'T008I NEZNAMA'"}
            Value("INSERT INTO SYSTEM_Kontakty_Cenik (ID_Kontakt, Cizi_Kod, Znacka, Cizi_Nazev) VALUES (@ID, " & Polozka & ", N'Filtr')", Dodavatel)
        Next
        ' Brand BOS is our manufacturer T008I: two characters are cut at the start, one at the end,
        ' and the pairing rule drops the dash.
        Value("INSERT INTO IOS_PravidlaVyrobcu (ID_Kontakt, Typ, Prefix, Znacka, Cizi_Kod, ID_Vyrobce, Odrezat, OdrezatZa) VALUES (@ID, 'v', '', 'BOS', '', " & Brand & ", '2', '1')", Dodavatel)
        Value("INSERT INTO IOS_PravidlaParovaci (ID_Kontakt, ID_Vyrobce, Typ, Vzor, Preklad) VALUES (@ID, " & Brand & ", 's', '-', '')", Dodavatel)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Assembly Is GetType(IxleZa.Sklad.frmIOS).Assembly).ToList
            f.Dispose()
        Next
        For Each t In {"SYSTEM_Kontakty_Cross", "SYSTEM_Kontakty_Cenik", "IOS_PravidlaVyrobcu", "IOS_PravidlaParovaci", "IOS_Nesparovano"}
            Value("DELETE FROM " & t & " WHERE ID_Kontakt=@ID", Dodavatel)
        Next
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Dodavatel)
        Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID", Skupina)
        Value("DELETE FROM TECDOC_Brands WHERE TecDoc_ID=@ID", Brand)
    End Sub

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    Private Shared Function Radky(Grd As UltraGrid, Sloupec As String) As List(Of String)
        Return Grd.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells(Sloupec).Value & "")).ToList
    End Function

    ''' <summary>Clicks a button as the mouse does (PerformClick needs it on the screen).</summary>
    Private Shared Sub Klik(b As Button)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Opens frmIOS as RunModuleInternal does for IOS_MGM and picks the supplier in the partner list it asks with.</summary>
    Private Function Otevrit() As IxleZa.Sklad.frmIOS
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(224))
        Dim F As New IxleZa.Sklad.frmIOS With {.ModuleKey = "IOS_MGM"}
        Dim Konec = Now.AddMinutes(2)
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick, Sub()
                                      ' The list is handled once loaded; after two minutes it is cancelled (and the supplier is not chosen).
                                      Dim d = Application.OpenForms.OfType(Of Ixleza.Partneri.UI_Seznam).FirstOrDefault(Function(x) x.Visible AndAlso x.Tag Is Nothing)
                                      If d Is Nothing OrElse Prosle(Konec) OrElse Not Pripraven(d) Then Return
                                      d.Tag = -1
                                      Dim Grd = Find(Of Core.IxleZaGrid)(d, "Grd")
                                      Grd.Selected.Rows.Clear()
                                      Grd.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = Dodavatel).Selected = True
                                      Find(Of Button)(d, "BtnOK").PerformClick()
                                  End Sub
            Tick.Start()
            F.Show()
            WaitFor(Function() F.IDDodavatel = Dodavatel)
        End Using
        Return F
    End Function

    ''' <summary>
    ''' IOS_MGM: the chosen supplier's name and pairing settings show, and the manufacturer rules tab
    ''' lists its rule.
    ''' </summary>
    <Fact>
    Public Sub IOS_MGM_ShowsSupplierAndItsRules()
        Dim F = Otevrit()
        Assert.Equal("T008I Dodavatel", Find(Of Control)(F, "lblNazevDodavatele").Text)
        Assert.True(Find(Of CheckBox)(F, "chkPouzivatVyrobce").Checked)
        Assert.False(Find(Of CheckBox)(F, "chkPouzivatPrefix").Checked)
        Dim Taby = Find(Of Ixleza.Controls.ITabControl)(F, "tbMain")
        Taby.SelectedTab = Taby.Tabs("PravidlaVyrobci")
        Dim Grd = Find(Of Core.IxleZaGrid)(F, "GrdPV")
        WaitFor(Function() Grd.Rows.Count = 1)
        Assert.Equal("BOS", Radky(Grd, "Znacka").Single)
        Assert.Equal("T008I", Radky(Grd, "name").Single)
    End Sub

    ''' <summary>IOS_MGM: 'Add' on the manufacturer rules tab opens the new rule with no error box.</summary>
    <Fact>
    Public Sub IOS_MGM_AddOpensANewManufacturerRule()
        Dim F = Otevrit()
        Dim Ctl = Find(Of Control)(F, "CtlPravidla1")
        Dim Bar = CType(Ctl.GetType.GetProperty("TmPravidlaVyrobcu", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Ctl), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        Dim Otevreno As Form = Nothing
        Assert.Empty(ErrorBoxes(Sub() GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {Bar.Tools("Add")}),
                                Sub(d)
                                    Otevreno = d
                                    d.Close()
                                End Sub))
        Assert.IsType(Of IxleZa.Sklad.FDPravidloVyrobce)(Otevreno)
    End Sub

    ''' <summary>
    ''' The minicross run pairs BO-12345X (brand BOS: cut to -12345, the dash dropped) to group 12345;
    ''' BO-999X (999) has no group and is listed unpaired, and the brand no rule knows is listed unidentified.
    ''' </summary>
    <Fact>
    Public Sub Minicross_PairsByRulesAndListsTheRest()
        Dim F = Otevrit()
        Klik(Find(Of Button)(F, "IButton3"))
        Dim M = Application.OpenForms.OfType(Of IxleZa.Sklad.frmCreateMinicross).Last
        Klik(Find(Of Button)(M, "btnStart"))
        WaitFor(Function() Find(Of Control)(M, "txtResults").Text.Contains("Spárováno"))
        Assert.Contains("Spárováno: 1 z 3", Find(Of Control)(M, "txtResults").Text)
        Assert.Equal(Skupina, CInt(Value("SELECT ID_Produkt FROM SYSTEM_Kontakty_Cross WHERE ID_Kontakt=@ID AND Cizi_Kod='BO-12345X'", Dodavatel)))
        Dim Taby = Find(Of Ixleza.Controls.ITabControl)(F, "tbMain")
        Taby.SelectedTab = Taby.Tabs("NotPairedItems")
        Dim Nesparovane = Find(Of Core.IxleZaGrid)(F, "GrdNP")
        WaitFor(Function() Nesparovane.Rows.Count = 2)
        Assert.Equal({"999", "ZZ-1"}, Radky(Nesparovane, "Cizi_Kod_Upraveny").OrderBy(Function(x) x))
        Taby.SelectedTab = Taby.Tabs("UnidentifiedBrands")
        Dim Znacky = Find(Of Core.IxleZaGrid)(Find(Of Control)(F, "CtlUnidentifiedBrands1"), "IxleZaGrid1")
        WaitFor(Function() Znacky.Rows.Count = 1)
        Assert.Equal("T008I NEZNAMA", Radky(Znacky, "Znacka").Single)
    End Sub
End Class
