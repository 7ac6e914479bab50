Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 022 Produkty's jobs through its own screens on the SQL Server stand-in: the archiving of
''' product groups from a file (tool tools_Archivace), both ways, the import of the groups'
''' identifiers (Import_Identif), the correction of their codes and brands (ImportOprava) and the
''' import of the warehouse structure (ImportStrukturaSkladu), the product list by the warehouse
''' structure (SKLAD_SEZNAM_PODCISEL) and its tree's cut and paste and search, the group list
''' (SKLAD_SEZNAM_CISEL) and the imports of groups (ImportSkupinProduktu, ImportSkupiny), of
''' replacements (ImportNahrad) and of linked surcharges (ImportVazanychKaret); the product card
''' (Karta_Produktu) that the list opens, with a new product made through PCLProdukty.
''' </summary>
<Collection("Start")>
Public Class ProduktyTests
    Implements IDisposable

    Friend Shared ReadOnly Soubor As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, "archivace022.csv")

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' The product cards' holder, as the program's MapClasses sets it.
        Core.NETCore.Produkty.Produkt.SetNew(IxleZa.Produkty.PCLProdukty.GetNew)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Const Nase = " IN (SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022%')"
        Value("DELETE FROM SKLAD_Produkty_Nahrady WHERE ID_Produkt" & Nase & " OR ID_Nahrada" & Nase)
        Value("DELETE FROM SKLAD_Produkty_VazaneProdukty WHERE ID_Produkt" & Nase & " OR ID_Produkt_Vazany" & Nase)
        Value("DELETE FROM SKLAD_Produkty_Ceny WHERE ID_Produkt" & Nase)
        ' Products of the test's groups (a product's code is its own ID) and the test's supplier.
        Const Produkty = " IN (SELECT ID FROM SKLAD_Produkty WHERE ID_Parent" & Nase & ")"
        Value("DELETE FROM SKLAD_Produkty_VazaneProdukty WHERE ID_Produkt" & Produkty)
        Value("DELETE FROM SKLAD_Produkty_Ceny WHERE ID_Produkt" & Produkty)
        Value("DELETE FROM SKLAD_Produkty WHERE ID_Parent" & Nase)
        Const Dodavatel = " IN (SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy='T022 Dodavatel')"
        Value("DELETE FROM SYSTEM_Kontakty_Cenik WHERE ID_Kontakt" & Dodavatel)
        Value("DELETE FROM SYSTEM_Kontakty_Cross WHERE ID_Kontakt" & Dodavatel)
        Value("DELETE FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt" & Dodavatel)
        Value("DELETE FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt" & Dodavatel)
        Value("DELETE FROM SYSTEM_Kontakty WHERE NazevFirmy='T022 Dodavatel'")
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE 'T022%'")
        For Each t In {"SKLAD_CIS_Nazvy", "SKLAD_CIS_Sortimenty", "SKLAD_CIS_ProduktoveSkupiny", "GLOBAL_CIS_Countries"}
            Value("DELETE FROM " & t & " WHERE Nazev LIKE 'T022%'")
        Next
        System.IO.File.Delete(Soubor)
    End Sub

    Private Shared Function Skupina(Kod As String, Archivace As Integer) As Integer
        Return CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, Archivace) VALUES ('" & Kod & "', 'TB022', " & Archivace & "); SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>
    ''' Runs the import form F on the file Radky (first line the header), written in the form's own
    ''' file type: each combo of Sloupce ("combo:column") is set to the file's column, each check box
    ''' or option of Zatrhnout checked.
    ''' </summary>
    Friend Shared Sub Importovat(F As Form, Radky As String, Sloupce As String(), ParamArray Zatrhnout As String())
        Using F
            F.Show()
            Dim Zdroj = Find(Of Core.ctlDataSource)(F, "CtlDataSource1")
            Zapsat(Radky, Zdroj.ImportFileType)
            Zdroj.SelectDataFile(Soubor)
            For Each m In Sloupce
                Dim Combo = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, m.Split(":"c)(0))
                Combo.SelectedIndex = Combo.Items.Cast(Of Infragistics.Win.ValueListItem).ToList.FindIndex(Function(i) i.DisplayText = m.Split(":"c)(1))
            Next
            For Each c In Zatrhnout
                Dim Volba = Find(Of Control)(F, c)
                If TypeOf Volba Is RadioButton Then DirectCast(Volba, RadioButton).Checked = True Else DirectCast(Volba, CheckBox).Checked = True
            Next
            Find(Of Button)(F, "BtnStart").PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' Writes Radky (cells split by ";") to Soubor as the type Typ reads it: a workbook (xlsx), a
    ''' dBase III table of text fields in code page 852 (a row whose first cell begins with * is a
    ''' deleted record) or text.
    ''' </summary>
    Friend Shared Sub Zapsat(Radky As String, Typ As Core.ctlDataSource.ImportType)
        Dim Bunky = Radky.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(r) r.Split(";"c)).ToList
        System.IO.File.Delete(Soubor)
        If Typ = Core.ctlDataSource.ImportType.Excel Then
            Using Pkg As New OfficeOpenXml.ExcelPackage(New System.IO.FileInfo(Soubor))
                Dim Ws = Pkg.Workbook.Worksheets.Add("List1")
                For r = 0 To Bunky.Count - 1
                    For c = 0 To Bunky(r).Length - 1
                        If Bunky(r)(c) <> "" Then Ws.Cells(r + 1, c + 1).Value = Bunky(r)(c)
                    Next
                Next
                Pkg.Save()
            End Using
        ElseIf Typ = Core.ctlDataSource.ImportType.DBF Then
            Dim Kod = Text.Encoding.GetEncoding(852), Pole = Bunky(0).Length
            Dim Hlavicka(31) As Byte
            Hlavicka(0) = 3 : Hlavicka(29) = &H64
            BitConverter.GetBytes(Bunky.Count - 1).CopyTo(Hlavicka, 4)
            BitConverter.GetBytes(CShort(33 + 32 * Pole)).CopyTo(Hlavicka, 8)
            BitConverter.GetBytes(CShort(1 + 40 * Pole)).CopyTo(Hlavicka, 10)
            Using W As New System.IO.BinaryWriter(System.IO.File.Create(Soubor))
                W.Write(Hlavicka)
                For Each Nazev In Bunky(0)
                    Dim Popis(31) As Byte
                    Kod.GetBytes(Nazev).CopyTo(Popis, 0)
                    Popis(11) = AscW("C"c) : Popis(16) = 40
                    W.Write(Popis)
                Next
                W.Write(CByte(&HD))
                For Each Radek In Bunky.Skip(1)
                    W.Write(CByte(AscW(If(Radek(0).StartsWith("*"), "*"c, " "c))))
                    For Each Hodnota In Radek
                        W.Write(Kod.GetBytes(Hodnota.TrimStart("*"c).PadRight(40)))
                    Next
                Next
            End Using
        Else
            System.IO.File.WriteAllText(Soubor, Radky, Text.Encoding.UTF8)
        End If
    End Sub

    Private Sub Archivace(Radky As String, Archivovat As Boolean)
        Importovat(New IxleZa.Produkty.Import_Archivace, "Skupina;Znacka" & vbCrLf & Radky, {"cbo_Znacka:Znacka"}, If(Archivovat, "optArchivace", "optAktivace"))
    End Sub

    <Fact>
    Public Sub ToolsArchivace_GroupsInFileArchived()
        Dim A = Skupina("T022A", 0), B = Skupina("T022B", 0)
        ' The second row names a group that does not exist: it is skipped.
        Archivace("T022A;TB022" & vbCrLf & "T022X;TB022" & vbCrLf, True)
        Assert.Equal(1, CInt(Value("SELECT Archivace FROM SKLAD_Produkty WHERE ID=" & A)))
        Assert.Equal(0, CInt(Value("SELECT Archivace FROM SKLAD_Produkty WHERE ID=" & B)))
    End Sub

    <Fact>
    Public Sub ToolsArchivace_ActivationReturnsGroupOnlyWithItsBrand()
        Dim A = Skupina("T022A", 1), B = Skupina("T022B", 1)
        ' A group is found by its code together with its brand; B's row names another brand.
        Archivace("T022A;TB022" & vbCrLf & "T022B;XX" & vbCrLf, False)
        Assert.Equal(0, CInt(Value("SELECT Archivace FROM SKLAD_Produkty WHERE ID=" & A)))
        Assert.Equal(1, CInt(Value("SELECT Archivace FROM SKLAD_Produkty WHERE ID=" & B)))
    End Sub

    <Fact>
    Public Sub ToolsArchivace_FailedRunEndsItsSessionAndLeavesFormReady()
        Using F As New IxleZa.Produkty.Import_Archivace
            F.Show()
            ' Start before a file is read: the run fails and is reported.
            Assert.NotEmpty(ErrorBoxes(Sub() Find(Of Button)(F, "BtnStart").PerformClick()))
            Assert.True(Find(Of Button)(F, "BtnStart").Enabled)
            Assert.False(IsDBNull(Value("SELECT TOP 1 DatumUkonceni FROM IMPORT_Sessions ORDER BY ID DESC")))
        End Using
    End Sub

    <Fact>
    Public Sub ImportIdentif_ChosenIdentifiersWritten()
        Dim A = Skupina("T022A", 0)
        Value("UPDATE SKLAD_Produkty SET IdentB='B0' WHERE ID=" & A)
        ' Identifier B stays on <neimportovat>: the group keeps its B.
        Importovat(New IxleZa.Produkty.Import_Identifikator, "Cislo;Vyrobce;A;B;C" & vbCrLf & "T022A;TB022;A1;B1;C1" & vbCrLf,
                   {"cbo_Vyrobce:Vyrobce", "cbo_IdentA:A", "cbo_IdentC:C"})
        Assert.Equal("A1|B0|C1", CStr(Value("SELECT IdentA + '|' + IdentB + '|' + IdentC FROM SKLAD_Produkty WHERE ID=" & A)))
    End Sub

    <Fact>
    Public Sub ImportOprava_CodeAndBrandCorrectedUnlessTaken()
        Dim A = Skupina("T022A", 0), B = Skupina("T022B", 0), C = Skupina("T022C", 0)
        ' Duplicates refused: A gets a free code, C's new code and brand are B's and C stays.
        Importovat(New IxleZa.Produkty.Import_OpravaProduktu, "Cislo;Znacka;Nove;NovaZnacka" & vbCrLf & "T022A;TB022;T022N;TB022N" & vbCrLf & "T022C;TB022;T022B;TB022" & vbCrLf,
                   {"cbo_Vyrobce:Znacka", "cbo_CisloSkupiny_Nove:Nove", "cbo_Vyrobce_Novy:NovaZnacka"}, "chkNepovolitZdvojeni")
        Assert.Equal("T022N|TB022N", CStr(Value("SELECT Kod_Zbozi + '|' + TecDoc_BrandName FROM SKLAD_Produkty WHERE ID=" & A)))
        Assert.Equal("T022C|TB022", CStr(Value("SELECT Kod_Zbozi + '|' + TecDoc_BrandName FROM SKLAD_Produkty WHERE ID=" & C)))
    End Sub

    <Fact>
    Public Sub ImportStrukturaSkladu_LevelsFoundOrAdded()
        ' The second row repeats the group and subgroup: only a new assortment and name are added. The
        ' third row has no group and the fourth is a deleted record: neither adds a level.
        Importovat(New IxleZa.Produkty.Import_Struktura, "Skupina;Podskupina;Sortiment;Nazev" & vbCrLf & "T022 Šk;T022 Pod;T022 Sort;T022 Nazev" & vbCrLf & "T022 Šk;T022 Pod;T022 Sort2;T022 Nazev2" & vbCrLf &
                   ";T022 Pod3;T022 Sort3;T022 Nazev3" & vbCrLf & "*T022 Sk4;T022 Pod4;T022 Sort4;T022 Nazev4" & vbCrLf,
                   {"cbo_Podskupina:Podskupina", "cbo_Sortiment:Sortiment", "cbo_Nazev:Nazev"})
        Assert.Equal(2, CInt(Value("SELECT COUNT(*) FROM SKLAD_CIS_ProduktoveSkupiny WHERE Nazev LIKE 'T022%'")))
        Assert.Equal("T022 Šk|T022 Pod|T022 Sort2", CStr(Value("SELECT G.Nazev + '|' + P.Nazev + '|' + S.Nazev FROM SKLAD_CIS_Nazvy N JOIN SKLAD_CIS_Sortimenty S ON S.ID=N.ID_Sortiment " &
            "JOIN SKLAD_CIS_ProduktoveSkupiny P ON P.ID=S.ID_Skupina AND P.ID_Level=2 JOIN SKLAD_CIS_ProduktoveSkupiny G ON G.ID=P.ID_Parent AND G.ID_Level=1 WHERE N.Nazev='T022 Nazev2'")))
    End Sub

    <Fact>
    Public Sub SkladSeznamPodcisel_ProductsOfChosenGroupAndFound()
        Dim Sk = CInt(Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, Nazev) VALUES (1, 'T022 Sk'); SELECT SCOPE_IDENTITY()"))
        Dim A = Skupina("T022A", 0), B = Skupina("T022B", 0)
        Value("UPDATE SKLAD_Produkty SET ID_Level=1, ID_Skupina=" & Sk & " WHERE ID=" & A)
        Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level) VALUES ('T022A-1', " & A & ", 2), ('T022B-1', " & B & ", 2)")
        Using F As New IxleZa.Produkty.frmList_Produkty
            F.Show()
            Dim Strom = Find(Of Ixleza.Controls.ITreeView)(F, "treeStructure"), Grd = Find(Of Core.IxleZaGrid)(F, "Grd")
            Dim Kody = Function() Grd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CStr(r.Cells("Kod_Produktu").Value)).Where(Function(k) k.StartsWith("T022")).ToList
            ' The group of the structure lists the products of its cards only.
            Strom.SelectedNode = Strom.Nodes("-1_L0").Nodes(Sk & "_L1")
            Assert.Equal({"T022A-1"}, Kody())
            ' The root lists all; the search narrows them to the code.
            Strom.SelectedNode = Strom.Nodes("-1_L0")
            Assert.Equal({"T022A-1", "T022B-1"}, Kody())
            Find(Of TextBox)(F, "txtHledat").Text = "T022B"
            Find(Of Button)(F, "btnHledat").PerformClick()
            Assert.Equal({"T022B-1"}, Kody())
        End Using
    End Sub

    <Fact>
    Public Sub ImportNahrad_ReplacementsOfExistingGroupsAdded()
        Dim A = Skupina("T022A", 0), B = Skupina("T022B", 0)
        ' The second row's replacement does not exist: the row is skipped.
        Importovat(New IxleZa.Produkty.Import_Zameny, "Cislo;Znacka;Zamena;ZnackaZameny;Pozn" & vbCrLf & "T022A;TB022;T022B;TB022;P1" & vbCrLf & "T022A;TB022;T022X;TB022;P2" & vbCrLf,
                   {"cbo_CisloSkupiny:Cislo", "cbo_Vyrobce:Znacka", "cbo_CisloSkupiny_Zamena:Zamena", "cbo_Vyrobce_Zamena:ZnackaZameny", "cbo_Poznamka:Pozn"})
        Assert.Equal(B & "|P1", CStr(Value("SELECT CAST(ID_Nahrada AS varchar) + '|' + Poznamka FROM SKLAD_Produkty_Nahrady WHERE ID_Produkt=" & A)))
        Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM SKLAD_Produkty_Nahrady WHERE ID_Produkt=" & A)))
    End Sub

    <Fact>
    Public Sub ImportVazanychKaret_SurchargeServiceMadeAndLinked()
        Dim A = Skupina("T022A", 0)
        ' The second row names a group that does not exist: nothing is linked for it.
        ' The surcharge goes on the group itself, not on a supplier's card.
        Dim F As New IxleZa.Produkty.Import_VazaneProdukty
        Find(Of CheckBox)(F, "chkDodavatel").Checked = False
        Importovat(F, "Cislo;Znacka;Kod;Nazev;Cena" & vbCrLf & "T022A;TB022;T022S;Priplatek;12" & vbCrLf & "T022X;TB022;T022S;Priplatek;12" & vbCrLf,
                   {"cbo_CisloSkupiny:Cislo", "cbo_Vyrobce:Znacka", "cbo_PriplatekKod:Kod", "cbo_PriplatekNazev:Nazev", "cbo_PriplatekCena:Cena"})
        Dim S = CInt(Value("SELECT ID FROM SKLAD_Produkty WHERE Kod_Zbozi='T022S' AND Je_Sluzba=1"))
        Assert.Equal(12.0, CDbl(Value("SELECT Cena_Prodejni FROM SKLAD_Produkty_Ceny WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=-1 AND ID_Produkt=" & S)))
        Assert.Equal(S & "|12|1", CStr(Value("SELECT CAST(ID_Produkt_Vazany AS varchar) + '|' + CAST(Cena AS varchar) + '|' + CAST(Mnozstvi AS varchar) FROM SKLAD_Produkty_VazaneProdukty WHERE ID_Produkt=" & A)))
        Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM SKLAD_Produkty_VazaneProdukty WHERE ID_Produkt_Vazany=" & S)))
    End Sub

    <Fact>
    Public Sub ImportVazanychKaret_OldLinksRemovedOnceAndCountryOnlyWhenRestricted()
        Dim A = Skupina("T022A", 0)
        Value("INSERT INTO GLOBAL_CIS_Countries (SHALPHA2, Nazev) VALUES ('TZ', 'T022 Stat')")
        Dim F As New IxleZa.Produkty.Import_VazaneProdukty
        Find(Of CheckBox)(F, "chkDodavatel").Checked = False
        ' A country is picked, but its restriction stays unchecked.
        Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "cboStat").SelectedIndex = 1
        Importovat(F, "Cislo;Znacka;Kod;Nazev;Cena" & vbCrLf & "T022A;TB022;T022S1;P1;12" & vbCrLf & "T022A;TB022;T022S2;P2;13" & vbCrLf,
                   {"cbo_CisloSkupiny:Cislo", "cbo_Vyrobce:Znacka", "cbo_PriplatekKod:Kod", "cbo_PriplatekNazev:Nazev", "cbo_PriplatekCena:Cena"}, "chkOdstranitPuvodni")
        ' Both surcharges of the group's rows stay linked, for any country.
        Assert.Equal(2, CInt(Value("SELECT COUNT(*) FROM SKLAD_Produkty_VazaneProdukty WHERE ID_StatPrijemce=-1 AND ID_Produkt=" & A)))
    End Sub

    <Fact>
    Public Sub ImportSkupinProduktu_NewGroupMadeInStructureAndExistingUpdated()
        Dim B = Skupina("T022B", 0)
        Value("UPDATE SKLAD_Produkty SET Nazev_2='Old' WHERE ID=" & B)
        ' The first row's group is new; the second's exists: its additional name is merged.
        Importovat(New IxleZa.Produkty.Import_Skupiny_Aktualizace, "Cislo;Znacka;IDV;TecDoc;Nazev;Sort;Pod;Sk;Nazev2;EAN;Pozn" & vbCrLf &
                   "T022A;TB022;5;T022-A 1;T022 Nazev;T022 Sort;T022 Pod;T022 Sk;N2;EAN1;P1" & vbCrLf & "T022B;TB022;5;T022B;T022 Nazev;T022 Sort;T022 Pod;T022 Sk;New;EAN2;P2" & vbCrLf,
                   {"cbo_CisloSkupiny:Cislo", "cbo_Vyrobce:Znacka", "cbo_IDVyrobce:IDV", "cbo_CisloTecDoc:TecDoc", "cbo_Nazev:Nazev", "cbo_Sortiment:Sort", "cbo_ProduktovaPodskupina:Pod",
                    "cbo_ProduktovaSkupina:Sk", "cbo_Nazev2:Nazev2", "cbo_CarovyKod:EAN", "cbo_Poznamka:Pozn"})
        Assert.Equal("N2|T022A1|EAN1|P1|5|T022 Sk", CStr(Value("SELECT P.Nazev_2 + '|' + P.TecDoc_Kod_Pair + '|' + P.CarovyKod + '|' + P.Popis + '|' + CAST(P.TecDoc_BrandID AS varchar) + '|' + S.Nazev " &
                                                              "FROM SKLAD_Produkty P JOIN SKLAD_CIS_ProduktoveSkupiny S ON S.ID=P.ID_Skupina WHERE P.Kod_Zbozi='T022A' AND P.TecDoc_BrandName='TB022'")))
        Assert.Equal("Old New|EAN2", CStr(Value("SELECT Nazev_2 + '|' + CarovyKod FROM SKLAD_Produkty WHERE ID=" & B)))
    End Sub

    <Fact>
    Public Sub SkladSeznamCisel_GroupsByStructureUnassignedAndOtherCards()
        Dim Sk = CInt(Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, Nazev) VALUES (1, 'T022 Sk'); SELECT SCOPE_IDENTITY()"))
        Dim A = Skupina("T022A", 0), B = Skupina("T022B", 0)
        Value("UPDATE SKLAD_Produkty SET ID_Level=1, ID_Skupina=" & Sk & " WHERE ID=" & A)
        Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, Je_Sluzba) VALUES ('T022S', 1, 1)")
        Using F As New IxleZa.Produkty.frmList_Skupiny(False)
            F.Show()
            Dim Strom = Find(Of Ixleza.Controls.ITreeView)(F, "treeStructure")
            Dim Kody = Function() F.Grd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CStr(r.Cells("Kod_Zbozi").Value)).Where(Function(k) k.StartsWith("T022")).ToList
            Strom.SelectedNode = Strom.Nodes("-1_L0").Nodes(Sk & "_L1")
            Assert.Equal({"T022A"}, Kody())
            ' Cards of no structure group; the other (non-goods) cards are the services.
            Strom.SelectedNode = Strom.Nodes("-1_L0").Nodes("-1_1_L0_NOGROUPS")
            Assert.Equal({"T022B"}, Kody())
            Strom.SelectedNode = Strom.Nodes("2_L0")
            Assert.Equal({"T022S"}, Kody())
        End Using
    End Sub

    <Fact>
    Public Sub SkladStrom_SubgroupCutAndPastedUnderAnotherGroupWithItsCards()
        Dim Uroven = Function(Nazev As String, Parent As Integer) CInt(Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev) VALUES (" & If(Parent > 0, 2, 1) & ", " & Parent & ", '" & Nazev & "'); SELECT SCOPE_IDENTITY()"))
        Dim Sk1 = Uroven("T022 Sk1", 0), Sk2 = Uroven("T022 Sk2", 0), Pod = Uroven("T022 Pod", Sk1)
        Dim A = Skupina("T022A", 0)
        Value("UPDATE SKLAD_Produkty SET ID_Level=1, ID_Skupina=" & Sk1 & ", ID_Podskupina=" & Pod & " WHERE ID=" & A)
        Using F As New IxleZa.Produkty.frmList_Produkty
            F.Show()
            Dim Stromek = Find(Of Control)(F, "CtlStruktura1"), Koren = Find(Of Ixleza.Controls.ITreeView)(F, "treeStructure").Nodes("-1_L0")
            Dim Lista = DirectCast(Stromek.GetType.GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(Stromek), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            Dim Nastroj = Sub(Klic As String) GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Lista, {Lista.Tools(Klic)})
            Koren.TreeView.SelectedNode = Koren.Nodes(Sk1 & "_L1").Nodes(Pod & "_L2")
            Nastroj("Cut")
            Koren.TreeView.SelectedNode = Koren.Nodes(Sk2 & "_L1")
            Nastroj("Paste")
            Assert.NotNull(Koren.Nodes(Sk2 & "_L1").Nodes(Pod & "_L2"))
        End Using
        Assert.Equal(Sk2, CInt(Value("SELECT ID_Parent FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=" & Pod)))
        Assert.Equal(Sk2, CInt(Value("SELECT ID_Skupina FROM SKLAD_Produkty WHERE ID=" & A)))
    End Sub

    <Fact>
    Public Sub SkladStrom_SearchLeavesOnlyMatchingGroupsShown()
        Dim Uroven = Function(Nazev As String) CInt(Value("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev) VALUES (1, 0, '" & Nazev & "'); SELECT SCOPE_IDENTITY()"))
        Dim Brzdy = Uroven("T022 Brzdy"), Filtry = Uroven("T022 Filtry")
        ' The product list shows no other cards: the goods root is the tree's only root.
        Using F As New IxleZa.Produkty.frmList_Produkty
            F.Show()
            Dim Koren = Find(Of Ixleza.Controls.ITreeView)(F, "treeStructure").Nodes("-1_L0")
            Find(Of Control)(F, "txtSearch").Text = "t022 brz"
            Assert.True(Koren.Nodes(Brzdy & "_L1").Visible)
            Assert.False(Koren.Nodes(Filtry & "_L1").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ImportSkupiny_NewGroupsMadeExistingUpdatedInStructure()
        Dim B = Skupina("T022B", 0)
        Value("UPDATE SKLAD_Produkty SET Nazev_2='Old' WHERE ID=" & B)
        ' The first row's group is new (its number without spaces); the second's exists and is updated;
        ' the third has no number and makes no group.
        Importovat(New IxleZa.Produkty.Import_Skupiny, "Cislo;Znacka;TecDoc;Nazev;Sort;Pod;Sk;Nazev2;Pozn" & vbCrLf &
                   "T022 A;TB022;T022-A1;T022 Nazev;T022 Sort;T022 Pod;T022 Sk;N2;P1" & vbCrLf & "T022B;TB022;T022B1;T022 Nazev;T022 Sort;T022 Pod;T022 Sk;New;P2" & vbCrLf &
                   ";TB022;T022C1;T022 Nazev;T022 Sort;T022 Pod;T022 Sk;N3;P3" & vbCrLf,
                   {"cbo_CisloSkupiny:Cislo", "cbo_Vyrobce:Znacka", "cbo_CisloTecDoc:TecDoc", "cbo_Nazev:Nazev", "cbo_Sortiment:Sort", "cbo_ProduktPodskupina:Pod", "cbo_ProduktSkupina:Sk",
                    "cbo_Nazev2:Nazev2", "cbo_Poznamka:Pozn"}, "optImportovatNazev", "chkImportNazev2", "chkImportPoznamka", "chkImportTecDocKod", "chkAktualizovatKartySkupin")
        Dim Karta = Function(Kde As String) CStr(Value("SELECT P.Nazev_2 + '|' + P.TecDoc_Kod_Pair + '|' + P.Popis + '|' + S.Nazev FROM SKLAD_Produkty P JOIN SKLAD_CIS_ProduktoveSkupiny S ON S.ID=P.ID_Skupina WHERE " & Kde))
        Assert.Equal("N2|T022A1|P1|T022 Sk", Karta("P.Kod_Zbozi='T022A' AND P.TecDoc_BrandName='TB022'"))
        Assert.Equal("New|T022B1|P2|T022 Sk", Karta("P.ID=" & B))
        Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM SKLAD_Produkty WHERE TecDoc_Kod_Pair='T022C1'")))
    End Sub
#Region "Karta produktu"
    ''' <summary>
    ''' Runs Action and acts on each window it opens (modal or not), in turn, with the next of
    ''' Kroky; fails unless every step found its window.
    ''' </summary>
    Private Shared Sub Okna(Action As Action, ParamArray Kroky() As Action(Of Form))
        Dim Pred = Application.OpenForms.Cast(Of Form).ToList
        Dim Hotove As New List(Of Form)
        Dim Krok = Sub()
                       If Hotove.Count >= Kroky.Length Then Return
                       Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso Not Pred.Contains(f) AndAlso Not Hotove.Contains(f))
                       If Dlg Is Nothing Then Return
                       Hotove.Add(Dlg)
                       Dim S = Kroky(Hotove.Count - 1)
                       Dlg.BeginInvoke(New MethodInvoker(Sub() S(Dlg)))
                   End Sub
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub() Krok()
            Tick.Start()
            Action()
            ' A window left open (not modal) gets its step after Action returns.
            Dim Konec = Now.AddSeconds(20)
            While (Hotove.Count < Kroky.Length OrElse Hotove.Any(Function(f) f.Visible)) AndAlso Now < Konec
                Application.DoEvents()
            End While
            Tick.Stop()
        End Using
        Assert.Equal(Kroky.Length, Hotove.Count)
    End Sub

    Private Shared Function Tlacitka(c As Control) As IEnumerable(Of ToolStripItem)
        Dim Vse As New List(Of ToolStripItem)
        For Each x As Control In c.Controls
            If TypeOf x Is ToolStrip Then Vse.AddRange(Polozky(DirectCast(x, ToolStrip).Items))
            Vse.AddRange(Tlacitka(x))
        Next
        Return Vse
    End Function

    Private Shared Function Polozky(Items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Return Items.Cast(Of ToolStripItem).SelectMany(Function(i) If(TypeOf i Is ToolStripDropDownItem, {i}.Concat(Polozky(DirectCast(i, ToolStripDropDownItem).DropDownItems)), {i}))
    End Function

    Private Shared Function Dodavatel() As Integer
        Return CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, JeDodavatel, JeDodavatel_Zbozi, JeDodavatel_Zkratka) VALUES ('T022 Dodavatel', 0, 1, 1, 'T22'); SELECT SCOPE_IDENTITY()"))
    End Function

    Private Shared Sub Nastavit(F As Control, Nazev As String, Hodnota As Object)
        Dim c = Find(Of Control)(F, Nazev)
        If TypeOf c Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then DirectCast(c, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = Hodnota Else c.Text = CStr(Hodnota)
    End Sub

    ''' <summary>
    ''' SKLAD_SEZNAM_PODCISEL: a new product of a group and supplier (Produkt.GetNew.Add, as the
    ''' group card's product list makes it) gets its supplier code, name and price in frmAddProdukt,
    ''' its card opens and is saved; the list finds it, its card reopens from the list and its
    ''' purchase price, bar code and a linked product are changed and saved.
    ''' </summary>
    <Fact>
    Public Sub SkladSeznamPodcisel_NewProductMadeFoundReopenedAndEdited()
        Dim G = Skupina("T022G", 0), V = Skupina("T022V", 0), D = Dodavatel()
        Value("UPDATE SKLAD_Produkty SET ID_Level=1 WHERE ID IN (" & G & ", " & V & ")")
        Dim ID As Integer
        Okna(Sub() ID = Core.NETCore.Produkty.Produkt.GetNew.Add(G, D, True),
             Sub(F)
                 Nastavit(F, "TxtCiziKod", "T022OBJ")
                 Nastavit(F, "TxtCiziNazev", "T022 Produkt")
                 Nastavit(F, "nmCenaZakladni", 120.0)
                 Find(Of Button)(F, "BtnOK").PerformClick()
             End Sub,
             Sub(K) Find(Of Button)(K, "BtnOK").PerformClick())
        Assert.True(ID > 0)
        Assert.Equal(G & "|" & D & "|120", CStr(Value("SELECT CAST(ID_Parent AS varchar) + '|' + CAST(ID_Dodavatel AS varchar) + '|' + CAST(CAST(Cena_Nakupni AS int) AS varchar) FROM SKLAD_Produkty WHERE ID=" & ID)))
        Assert.Equal("T022 Produkt", CStr(Value("SELECT Cizi_Nazev FROM SYSTEM_Kontakty_Cross WHERE ID_Kontakt=" & D & " AND Cizi_Kod='T022OBJ'")))
        Using F As New IxleZa.Produkty.frmList_Produkty
            F.Show()
            Dim Grd = Find(Of Core.IxleZaGrid)(F, "Grd")
            Find(Of TextBox)(F, "txtHledat").Text = CStr(ID)
            Find(Of Button)(F, "btnHledat").PerformClick()
            Dim Radek = Grd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = ID)
            Assert.Equal("T022G", CStr(Radek.Cells("Skupina").Value))
            Radek.Activate()
            Radek.Selected = True
            Okna(Sub() GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Grd, {EventArgs.Empty}),
                 Sub(K)
                     Nastavit(K, "nmPevnyNakup", 150.0)
                     Find(Of Core.NETCore.Hardware.GUI.ctlBarCode)(K, "CtlBarCode1").BarCode = "8590000022001"
                     Okna(Sub() Tlacitka(Find(Of Control)(K, "CtlVazaneProdukty1")).First(Function(i) i.Text = "Přidat zboží").PerformClick(),
                          Sub(A)
                              Find(Of Core.ctlProductGroup)(A, "CtlProductGroup1").IDSkupina = V
                              Nastavit(A, "nm_Cena", 10.0)
                              Find(Of Button)(A, "BtnOK").PerformClick()
                          End Sub)
                     Find(Of Button)(K, "BtnOK").PerformClick()
                 End Sub)
        End Using
        Assert.Equal(150.0, CDbl(Value("SELECT Cena_Nakupni FROM SKLAD_Produkty WHERE ID=" & ID)))
        Assert.Equal("8590000022001", CStr(Value("SELECT CarovyKod FROM SKLAD_Produkty WHERE ID=" & ID)))
        Assert.Equal(V, CInt(Value("SELECT ID_Produkt_Vazany FROM SKLAD_Produkty_VazaneProdukty WHERE ID_Produkt=" & ID)))
    End Sub
    ''' <summary>
    ''' A new product whose card is cancelled is removed again; a group and supplier pair holds one
    ''' product only, so a second one for the pair is refused with a message.
    ''' </summary>
    <Fact>
    Public Sub NovyProdukt_CancelledCardRemovesItAndSecondOfPairRefused()
        Dim G = Skupina("T022G", 0), D = Dodavatel()
        Value("UPDATE SKLAD_Produkty SET ID_Level=1 WHERE ID=" & G)
        Dim Pocet = Function() CInt(Value("SELECT count(*) FROM SKLAD_Produkty WHERE ID_Parent=" & G))
        Dim OK As Action(Of Form) = Sub(F) Find(Of Button)(F, "BtnOK").PerformClick()
        Okna(Sub() Core.NETCore.Produkty.Produkt.GetNew.Add(G, D, True), OK, Sub(K) Find(Of Button)(K, "BtnStorno").PerformClick())
        Assert.Equal(0, Pocet())
        Okna(Sub() Core.NETCore.Produkty.Produkt.GetNew.Add(G, D, True), OK, OK)
        Assert.Equal(1, Pocet())
        Dim ID As Integer
        Okna(Sub() ID = Core.NETCore.Produkty.Produkt.GetNew.Add(G, D, True), Sub(M) M.DialogResult = DialogResult.OK)
        Assert.Equal(-1, ID)
        Assert.Equal(1, Pocet())
    End Sub
    ''' <summary>
    ''' The card's price tool proposes the counter price from the purchase price and the supplier's
    ''' margin, and each level's price from it less the supplier's discount for the level.
    ''' </summary>
    <Fact>
    Public Sub KartaProduktu_PricesProposedFromPurchasePriceMarginAndDiscount()
        Dim G = Skupina("T022G", 0), D = Dodavatel()
        Value("UPDATE SKLAD_Produkty SET ID_Level=1 WHERE ID=" & G)
        Dim ID = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level, ID_Dodavatel, Cena_Nakupni) VALUES ('T022P', " & G & ", 2, " & D & ", 100); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO SYSTEM_Kontakty_Ceny_Marze (ID_Kontakt, ID_Skupina, ID_Skupina_Typ, ID_Area, Marze_Procenta) VALUES (" & D & ", -1, -1, -1, 50)")
        Value("INSERT INTO SYSTEM_Kontakty_Ceny (ID_Kontakt, ID_Hladina, ID_Skupina, ID_Skupina_Typ, ID_Area, Rabat_Procenta) VALUES (" & D & ", 1, -1, -1, -1, 10)")
        Okna(Sub() Core.NETCore.Produkty.Produkt.GetNew.Open(ID),
             Sub(K)
                 Tlacitka(Find(Of Control)(K, "Synaptic_Produkty_Ceny1")).First(Function(i) i.Text = "Navrhnout pultovou cenu").PerformClick()
                 Find(Of Button)(K, "BtnOK").PerformClick()
             End Sub)
        Dim Cena = Function(Hladina As Integer) CDbl(Value("SELECT Cena_Prodejni FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=" & ID & " AND ID_Hladina=" & Hladina & " AND isnull(ID_Area,-1)=-1"))
        Assert.Equal(150.0, Cena(0))
        Assert.Equal(135.0, Cena(1))
    End Sub
#End Region
End Class
