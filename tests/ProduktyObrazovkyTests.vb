' The tests open the main window's Produkty screens: frmStruktura under the SKLAD_STRUKTURA module
' key, and frmAkceInfo for one price action. Each test seeds rows named or coded with T022E, finds
' grid rows through Radek, and clicks toolbar tools through Nastroj. Where a tool opens a dialog,
' ErrorBoxes receives the action plus a callback that fills the dialog, and its result is compared
' with the expected error texts. The import test instead waits for the result form and reads its
' summary. Dispose deletes action items before their actions, then the cards and the groups.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 022 Produkty's screens that the main window opens: the catalogue structure (SKLAD_STRUKTURA,
''' frmStruktura) with its groups, subgroups and card counts, its lock tool and its new groups and
''' subgroups, and the price action's info window (frmAkceInfo, opened by 020's ctlInfoPanel_Akce)
''' with the action's items.
''' </summary>
<Collection("Start")>
Public Class ProduktyObrazovkyTests
    Implements IDisposable

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Items are deleted through their action's name before the actions themselves, and the
        ' T022E cards are deleted before the groups they belong to.
        Value("DELETE FROM SKLAD_Produkty_Akce_Polozky WHERE ID_Akce IN (SELECT ID FROM SKLAD_Produkty_Akce WHERE Nazev LIKE 'T022E%')")
        Value("DELETE FROM SKLAD_Produkty_Akce WHERE Nazev LIKE 'T022E%'")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022E%'")
        Value("DELETE FROM SKLAD_CIS_ProduktoveSkupiny WHERE Nazev LIKE 'T022E%'")
    End Sub

    Private Shared Function Radek(Grid As UltraGrid, Nazev As String, Optional Sloupec As String = "Nazev") As UltraGridRow
        ' Single requires exactly one row with that text in the column, Nazev by default, so the
        ' seeded names must be unique in the grid.
        Return Grid.Rows.Cast(Of UltraGridRow).Single(Function(r) CStr(r.Cells(Sloupec).Value) = Nazev)
    End Function

    <Fact>
    Public Sub SkladStruktura_GroupShownWithCountsAndLocked()
        Dim Sk = CInt(Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev) VALUES (1, 0, 'T022E Sk'); SELECT SCOPE_IDENTITY()"))
        ' The subgroup is level 2 under the new group, and one card is placed in the group through
        ' ID_Skupina, so both counts below are 1.
        Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev) VALUES (2, " & Sk & ", 'T022E Pod')")
        Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Skupina) VALUES ('T022E1', 1, " & Sk & ")")
        Using F As New IxleZa.Produkty.frmStruktura With {.ModuleKey = "SKLAD_STRUKTURA"}
            F.Show()
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            Dim Skupina = Radek(Grid, "T022E Sk")
            Assert.Equal(1, CInt(Skupina.Cells("Pocet").Value))
            Assert.Equal(1, CInt(Skupina.Cells("PocetPodskupin").Value))
            Skupina.Selected = True
            Grid.ActiveRow = Skupina
            ' SetLocked acts on the selected and active group row, and Locked is then 1 in the
            ' database.
            Nastroj(F, "SetLocked")
        End Using
        Assert.Equal(1, CInt(Value("SELECT Locked FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=@ID", Sk)))
    End Sub

    ''' <summary>
    ''' A new group or subgroup given a name that its level already holds is refused with a message;
    ''' the dialog, then cancelled, leaves no row behind.
    ''' </summary>
    <Fact>
    Public Sub SkladStruktura_NewGroupAndSubgroupOfATakenNameRefused()
        Dim Sk = CInt(Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev) VALUES (1, 0, 'T022E Sk'); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev) VALUES (2, " & Sk & ", 'T022E Pod')")
        Using F As New IxleZa.Produkty.frmStruktura With {.ModuleKey = "SKLAD_STRUKTURA"}
            F.Show()
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            Dim Skupina = Radek(Grid, "T022E Sk")
            Skupina.Selected = True
            Grid.ActiveRow = Skupina
            ' Each step gives the tool key, a name its level already holds, and the one message
            ' expected, so the group name is refused first and then the subgroup name.
            For Each Krok In {("AddGroup", "T022E Sk", "Taková skupina již existuje."), ("AddSubgroup", "T022E Pod", "Taková podskupina již existuje.")}
                Assert.Equal({Krok.Item3}, ErrorBoxes(Sub() Nastroj(F, Krok.Item1),
                                                      Sub(d)
                                                          Find(Of Control)(d, "txtNazev").Text = Krok.Item2
                                                          ' After OK the dialog is closed; if it is still
                                                          ' visible because the name was refused, it is
                                                          ' cancelled so the step ends.
                                                          d.DialogResult = DialogResult.OK : d.Close()
                                                          If d.Visible Then d.DialogResult = DialogResult.Cancel : d.Close()
                                                      End Sub))
            Next
        End Using
        ' Rows with an ID of at least Sk are counted, which gives 2 when only the seeded group and
        ' subgroup exist, provided any new row would get a larger ID.
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID >= @ID", Sk)))
    End Sub

    ''' <summary>Clicks the structure's tool, as its toolbar does.</summary>
    Private Shared Sub Nastroj(F As Form, Klic As String)
        Dim Lista = DirectCast(F.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(F), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Lista, {Lista.Tools(Klic)})
    End Sub

    ''' <summary>
    ''' The structure's ExportIntrastat (frmExportIntrastat) runs with no error box and writes the
    ''' groups, each subgroup under its group's name, with their customs codes to the file chosen.
    ''' </summary>
    <Fact>
    Public Sub SkladStruktura_IntrastatExportWritesGroupsAndSubgroups()
        Dim Sk = CInt(Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev, CelniKod) VALUES (1, 0, 'T022E Sk', '8708'); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev, CelniKod) VALUES (2, " & Sk & ", 'T022E Pod', '870830')")
        ' A GUID in the file name keeps each run's export apart in the temp folder.
        Dim Soubor = IO.Path.Combine(IO.Path.GetTempPath(), "intrastat-" & Guid.NewGuid.ToString("N") & ".xlsx")
        Using F As New IxleZa.Produkty.frmStruktura With {.ModuleKey = "SKLAD_STRUKTURA"}
            F.Show()
            Assert.Empty(ErrorBoxes(Sub() Nastroj(F, "ExportIntrastat"),
                                    Sub(d)
                                        ' Mono's dialog lists its folder on a worker thread that must finish before it closes.
                                        Dim Until = Now.AddSeconds(1.5)
                                        Do While Now < Until
                                            Application.DoEvents()
                                            Threading.Thread.Sleep(20)
                                        Loop
                                        ' The name box first shows Export.xlsx; it is replaced
                                        ' with the full temp path before Save is clicked.
                                        d.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "Export.xlsx").Text = Soubor
                                        d.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                    End Sub))
        End Using
        Using Pkg As New OfficeOpenXml.ExcelPackage(New IO.FileInfo(Soubor))
            Dim Ws = Pkg.Workbook.Worksheets(1)
            ' Reading starts at row 2 so the header is skipped; the three cells are joined with
            ' slashes, and a group row has an empty subgroup cell, giving "T022E Sk//8708".
            Dim Radky = Enumerable.Range(2, Ws.Dimension.End.Row - 1).Select(Function(r) Ws.Cells(r, 1).Text & "/" & Ws.Cells(r, 2).Text & "/" & Ws.Cells(r, 3).Text).ToList
            Assert.Contains("T022E Sk//8708", Radky)
            Assert.Contains("T022E Sk/T022E Pod/870830", Radky)
        End Using
        IO.File.Delete(Soubor)
    End Sub

    ''' <summary>
    ''' The structure's ImportCelniKody (Import_CelniKody) stores each row's customs code on its group
    ''' or subgroup, and its summary counts the stored rows and the row without a code as ignored.
    ''' </summary>
    <Fact>
    Public Sub SkladStruktura_CustomsCodeImportStoresCodesAndCountsRows()
        Dim Vysledek As String = ""
        Using F As New IxleZa.Produkty.frmStruktura With {.ModuleKey = "SKLAD_STRUKTURA"}
            F.Show()
            Nastroj(F, "ImportCelniKody")
            Using I = Application.OpenForms.OfType(Of IxleZa.Produkty.Import_CelniKody).Last
                Dim Zdroj = Find(Of Core.ctlDataSource)(I, "CtlDataSource1")
                ' The source holds three data rows, the last with no code, and is written through
                ' Zapsat in the data source's own import file type.
                ProduktyTests.Zapsat("Skupina;Podskupina;Kod" & vbCrLf & "T022E C1;;8708" & vbCrLf & "T022E C1;T022E C2;870830" & vbCrLf & "T022E C3;;" & vbCrLf, Zdroj.ImportFileType)
                Zdroj.SelectDataFile(ProduktyTests.Soubor)
                ' Each entry pairs a combo name with the header it must map to, and the index is
                ' found by display text.
                For Each m In {"cboSkupina:Skupina", "cboPodskupina:Podskupina", "cboCelniKod:Kod"}
                    Dim Combo = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(I, m.Split(":"c)(0))
                    Combo.SelectedIndex = Combo.Items.Cast(Of Infragistics.Win.ValueListItem).ToList.FindIndex(Function(v) v.DisplayText = m.Split(":"c)(1))
                Next
                Find(Of Button)(I, "BtnStart").PerformClick()
                ' Pumps messages for up to 60 seconds until the result form opens, so the import
                ' can finish in the background.
                Dim Until = Now.AddSeconds(60)
                Do While Not Application.OpenForms.OfType(Of IxleZa.Produkty.Import_CelniSkupinyResult).Any AndAlso Now < Until
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                Loop
                Using R = Application.OpenForms.OfType(Of IxleZa.Produkty.Import_CelniSkupinyResult).Single
                    Vysledek = R.Controls.OfType(Of TextBox).Single.Text
                End Using
            End Using
        End Using
        IO.File.Delete(ProduktyTests.Soubor)
        ' The group and subgroup codes are joined with |, so both must have been stored on the
        ' right level and parent.
        Assert.Equal("8708|870830", CStr(Value("SELECT G.CelniKod + '|' + P.CelniKod FROM SKLAD_CIS_ProduktoveSkupiny G JOIN SKLAD_CIS_ProduktoveSkupiny P ON P.ID_Parent=G.ID AND P.ID_Level=2 WHERE G.Nazev='T022E C1' AND G.ID_Level=1 AND P.Nazev='T022E C2'")))
        ' The two coded rows are counted as imported, and the row without a code is counted as
        ' ignored.
        Assert.Contains("Úspěšně importováno: 2", Vysledek)
        Assert.Contains("Ignorováno: 1", Vysledek)
    End Sub

    <Fact>
    Public Sub AkceInfo_ActionWithItsItemShown()
        Dim Akce = CInt(Value("INSERT INTO SKLAD_Produkty_Akce (Nazev, Popis, Datum_Od, Datum_Do) VALUES ('T022E Akce', 'Jarni sleva', '2026-03-01', '2026-03-31'); SELECT SCOPE_IDENTITY()"))
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level) VALUES ('T022E2', 1); SELECT SCOPE_IDENTITY()"))
        ' The action gets a single item, the new card priced 99.
        Value("INSERT INTO SKLAD_Produkty_Akce_Polozky (ID_Akce, ID_Produkt, Cena, Poznamka) VALUES (" & Akce & ", " & Produkt & ", 99, 'T022E')")
        Using F As New IxleZa.Produkty.frmAkceInfo(Akce)
            F.Show()
            ' The caption starts with the action's name followed by "(od ", after which come its
            ' dates.
            Assert.StartsWith("T022E Akce (od ", Find(Of Core.IxlezaCaption)(F, "IxlezaCaption1").Caption)
            Dim Polozka = Radek(Find(Of UltraGrid)(F, "Grd"), "T022E2", "Kod_Zbozi")
            Assert.Equal(99.0, CDbl(Polozka.Cells("Cena").Value))
        End Using
    End Sub

End Class
