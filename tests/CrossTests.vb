Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 057's jobs on the SQL Server stand-in: the OE number import (ImportCross_OE) found again in the
''' cross search (CROSS_FIND), the breakdown import (ImportRozklady), the manufacturer editor
''' (EditVyrobci), the OE editor (editorOE) and the search by properties (CROSS_HLEDANIVLS).
''' </summary>
<Collection("Start")>
Public Class CrossTests
    Implements IDisposable

    Private Shared ReadOnly Tables As String() = {"CROSS_Oem", "CROSS_Vyrobci", "CROSS_Connection", "CROSS_Rozklady", "SKLAD_Produkty", "SKLAD_CIS_Vlastnosti", "SKLAD_CIS_Sortimenty", "std_Vlastnosti_Produkty", "CROSS_Vlastnosti", "IMPORT_Sessions"}
    Private ReadOnly Before As New Dictionary(Of String, Integer)
    Private ReadOnly Files As New List(Of String)

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' The ADODB connection the screens work through, opened after login as the start does.
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        For Each t In Tables
            Before(t) = CInt(Value("SELECT isnull(max(ID),0) FROM " & t))
        Next
    End Sub

    ''' <summary>Removes the rows the test made (IDs above those found at its start) and its files.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each t In Tables
            Value("DELETE FROM " & t & " WHERE ID > @ID", Before(t))
        Next
        For Each f In Files
            File.Delete(f)
        Next
    End Sub

#Region "Helpers"
    Private Shared Function Insert(Sql As String, ParamArray Values As Object()) As Integer
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Sql & "; SELECT SCOPE_IDENTITY()", cn)
            For i = 0 To Values.Length - 1
                cm.Parameters.AddWithValue("@p" & i, Values(i))
            Next
            Return CInt(cm.ExecuteScalar())
        End Using
    End Function

    Private Function CsvFile(ParamArray Lines As String()) As String
        Dim f = Path.Combine(Path.GetTempPath(), "ixleza-cross-" & Guid.NewGuid.ToString("N") & ".csv")
        File.WriteAllLines(f, Lines, New Text.UTF8Encoding(False))
        Files.Add(f)
        Return f
    End Function

    ''' <summary>Loads the file into the import's data source and maps each combo to its column.</summary>
    Private Shared Sub LoadFile(F As Form, FileName As String, ParamArray Mapping As String())
        Find(Of Core.ctlDataSource)(F, "CtlDataSource1").SelectDataFile(FileName, "", Core.ctlDataSource.ImportType.CSV, True)
        For i = 0 To Mapping.Length - 1 Step 2
            Find(Of UltraComboEditor)(F, Mapping(i)).Value = Mapping(i + 1)
        Next
    End Sub

    Private Shared Sub WaitFor(Condition As Func(Of Boolean))
        Dim Till = Date.Now.AddSeconds(20)
        While Not Condition() AndAlso Date.Now < Till
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Clicks the toolbar button with Caption in the control's toolbar.</summary>
    Private Shared Sub Click(c As Control, Caption As String)
        FindAll(Of ToolStrip)(c).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = Caption AndAlso i.Visible).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function FindAll(Of T As Control)(c As Control) As IEnumerable(Of T)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) FindAll(Of T)(x).Concat(If(TypeOf x Is T, {DirectCast(x, T)}, {})))
    End Function

    ''' <summary>Runs Action while a timer acts on the first modal window of type T that shows.</summary>
    Private Shared Function WithDialog(Of T As Form)(Action As Action, Act As Action(Of T)) As Boolean
        Dim Done As Boolean = False
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      If Done Then Return
                                      Dim Dlg = Application.OpenForms.OfType(Of T).LastOrDefault(Function(d) d.Visible AndAlso d.Modal)
                                      If Dlg Is Nothing Then Return
                                      Done = True
                                      Act(Dlg)
                                  End Sub
            Tick.Start()
            Action()
            Application.DoEvents()
            Tick.Stop()
        End Using
        Return Done
    End Function

    Private Shared Function RowOf(Grid As UltraGrid, Column As String, Value As Object) As UltraGridRow
        Return Grid.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) Object.Equals(r.Cells(Column).Value, Value))
    End Function
#End Region

    ''' <summary>
    ''' The OE import as MainForm's tool 'ImportCross_OE' opens it: a file of two OE numbers of new
    ''' manufacturers, one linked to an existing group. The numbers, their manufacturers and the
    ''' link are written, and the cross search finds the number by its digits alone.
    ''' </summary>
    <Fact>
    Public Sub ImportCross_OE_ImportsTheFileAndCrossFindFindsIt()
        Dim Group = Insert("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, ID_Level, ID_Parent) VALUES (N'KL 100', N'Knecht', 1, -1)")
        Dim FileName = CsvFile("Cislo;Vyrobce;Nazev;Skupina;Znacka", "11 42-7 953;BMW test;Olejový filtr;KL 100;Knecht", "A 000 180;Mercedes test;Vzduchový filtr;;")
        Using F As New IxleZa.Cross.Import_OEM
            F.Show()
            Find(Of CheckBox)(F, "chkImportovatSpojeni").Checked = True
            LoadFile(F, FileName, "cbo_OECislo", "Cislo", "cbo_OEVyrobce", "Vyrobce", "cbo_OENazev", "Nazev", "cbo_CisloSkupiny", "Skupina", "cbo_Vyrobce", "Znacka")
            Find(Of Button)(F, "BtnStart").PerformClick()
        End Using
        Dim Oem = CInt(Value("SELECT o.ID FROM CROSS_Oem o JOIN CROSS_Vyrobci v ON o.ID_Vyrobce=v.ID WHERE v.Nazev=N'BMW test' AND o.OEM_Cislo=N'11 42-7 953' AND o.OEM_Cislo_EX1=N'11427953' AND o.Nazev_2=N'Olejový filtr'"))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM CROSS_Connection WHERE ID_Produkt=@ID", Group)))
        Assert.Equal(Oem, CInt(Value("SELECT ID_Oem FROM CROSS_Connection WHERE ID_Produkt=@ID", Group)))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM CROSS_Oem o JOIN CROSS_Vyrobci v ON o.ID_Vyrobce=v.ID WHERE v.Nazev=N'Mercedes test' AND o.OEM_Cislo=N'A 000 180'")))

        Using F As New IxleZa.Cross.FrmCross
            F.Show()
            Dim Ctl = Find(Of IxleZa.Cross.ctlCross)(F, "CtlCross1")
            Dim Txt = Find(Of Ixleza.Controls.ITextEditor)(Ctl, "txtHledani")
            Txt.Text = "1142795"
            Txt.OnEditorButtonClick(Txt.ButtonsRight("Find"))
            Dim Grd = Find(Of UltraGrid)(Ctl, "grd")
            WaitFor(Function() Grd.Rows.Count > 0)
            Dim Row = RowOf(Grd, "ID_Oem", Oem)
            Assert.NotNull(Row)
            Assert.Equal("BMW test", Row.Cells("Vyrobce").Value)
            Assert.Equal("KL 100", Row.Cells("Kod_Zbozi").Value)
        End Using
    End Sub

    ''' <summary>
    ''' The manufacturer editor as MainForm's 'EditVyrobci' opens it: 'Nový' in the left list opens
    ''' the dialog on a new row; the name and type saved there show in the list.
    ''' </summary>
    <Fact>
    Public Sub EditVyrobci_AddsAManufacturer()
        Using F As New IxleZa.Cross.Editor_Vyrobci
            F.Show()
            Application.DoEvents()
            Dim Left = Find(Of IxleZa.Cross.AX_Cross_Vyrobci)(F, "AX_Cross_Vyrobci1")
            Assert.True(WithDialog(Of IxleZa.Cross.Add_Vyrobce)(Sub() Click(Left, "Nový"),
                                                                Sub(D)
                                                                    Find(Of TextBox)(D, "TxtNazev").Text = "Febi test"
                                                                    Find(Of UltraComboEditor)(D, "CboTypVyrobce").SelectedIndex = 1
                                                                    Find(Of Button)(D, "BtnOK").PerformClick()
                                                                End Sub))
            Assert.Equal(2, CInt(Value("SELECT ID_Typ FROM CROSS_Vyrobci WHERE Nazev=N'Febi test'")))
            Assert.NotNull(RowOf(Find(Of UltraGrid)(Left, "Grd"), "Nazev", "Febi test"))
        End Using
    End Sub

    ''' <summary>
    ''' 'Nový' makes the manufacturer's row before its dialog opens: a dialog closed by its close box,
    ''' as by 'Storno', leaves no empty manufacturer behind.
    ''' </summary>
    <Fact>
    Public Sub EditVyrobci_ClosingTheNewManufacturerDialogLeavesNoEmptyRow()
        Using F As New IxleZa.Cross.Editor_Vyrobci
            F.Show()
            Application.DoEvents()
            Dim Left = Find(Of IxleZa.Cross.AX_Cross_Vyrobci)(F, "AX_Cross_Vyrobci1")
            Assert.True(WithDialog(Of IxleZa.Cross.Add_Vyrobce)(Sub() Click(Left, "Nový"), Sub(D) D.Close()))
        End Using
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM CROSS_Vyrobci WHERE ID > @ID", Before("CROSS_Vyrobci"))))
    End Sub

    ''' <summary>
    ''' The breakdown import as MainForm's tool 'ImportRozklady' opens it, for an OE number as the
    ''' whole: each row names the OE number and its manufacturer, the part group with its brand and
    ''' the part's attribute; a row whose part group is unknown is skipped.
    ''' </summary>
    <Fact>
    Public Sub ImportRozklady_BreaksAnOENumberIntoGroups()
        Dim Maker = Insert("INSERT INTO CROSS_Vyrobci (Nazev, ID_Typ) VALUES (N'VW test', 1)")
        Dim Oem = Insert("INSERT INTO CROSS_Oem (OEM_Cislo, OEM_Cislo_EX1, ID_Vyrobce) VALUES (N'1K0 615 301', N'1K0615301', @p0)", Maker)
        Dim Disc = Insert("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, ID_Level, ID_Parent) VALUES (N'BR 200', N'Brembo', 1, -1)")
        Dim FileName = CsvFile("Celek;Vyrobce;Dil;Znacka;Privlastek", "1K0 615 301;VW test;BR 200;Brembo;přední", "1K0 615 301;VW test;BR 999;Brembo;zadní")
        Using F As New IxleZa.Cross.Import_Rozklady
            F.Show()
            Find(Of RadioButton)(F, "optOECelek").Checked = True
            LoadFile(F, FileName, "cbo_Skupina", "Celek", "cbo_Znacka", "Vyrobce", "cbo_Skupina_Nahrada", "Dil", "cbo_Znacka_Nahrada", "Znacka", "cboPrivlastek", "Privlastek")
            Find(Of Button)(F, "BtnStart").PerformClick()
        End Using
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM CROSS_Rozklady WHERE ID_Celek=@ID", Oem)))
        Assert.Equal(Disc, CInt(Value("SELECT ID_Dil FROM CROSS_Rozklady WHERE ID_Celek=@ID AND ID_Typ_Celek=2 AND ID_Typ_Dil=1 AND Privlastek=N'přední'", Oem)))
    End Sub

    ''' <summary>
    ''' The OE editor as MainForm's 'editorOE' opens it: the left panel finds the group, made as the
    ''' program makes one (Skupina.Create), by its code and lists its OE numbers; 'Editovat OE číslo'
    ''' opens the number's card, whose new number is saved with its search form and shows in the list
    ''' again.
    ''' </summary>
    <Fact>
    Public Sub EditorOE_EditsAnOENumberOfTheGroup()
        Dim Maker = Insert("INSERT INTO CROSS_Vyrobci (Nazev, ID_Typ) VALUES (N'Audi test', 1)")
        Dim Oem = Insert("INSERT INTO CROSS_Oem (OEM_Cislo, OEM_Cislo_EX1, ID_Vyrobce, Nazev_2) VALUES (N'06A 115 561', N'06A115561', @p0, N'Olejový filtr')", Maker)
        Dim Group = Core.NETCore.Produkty.Skupina.Create("KL 300", -1, "", "", "Mann", -1, "", "", -1, False)
        Insert("INSERT INTO CROSS_Connection (ID_Oem, ID_Produkt) VALUES (@p0, @p1)", Oem, Group)
        Using F As New IxleZa.Cross.frmEditorOE
            F.Show()
            Dim Txt = Find(Of UltraTextEditor)(F, "txtLevyBox")
            Txt.Text = "KL 300"
            ' One group found opens at once; the picker (none or several found) is closed.
            ErrorBoxes(Sub() Txt.OnEditorButtonClick(Txt.ButtonsRight("Find")), Sub(d) d.Close())
            Dim Grd = Find(Of UltraGrid)(F, "GrdLeft")
            WaitFor(Function() Grd.Rows.Count > 0)
            RowOf(Grd, "ID_Oem", Oem).Selected = True
            Assert.True(WithDialog(Of IxleZa.Cross.Karta_Oem)(Sub() Click(Find(Of Control)(F, "Panel9"), "Editovat OE číslo"),
                                                              Sub(D)
                                                                  Find(Of TextBox)(D, "TxtCislo").Text = "06A 115 561 A"
                                                                  Find(Of Button)(D, "BtnOK").PerformClick()
                                                              End Sub))
            Assert.Equal("06A115561A", Value("SELECT OEM_Cislo_EX1 FROM CROSS_Oem WHERE ID=@ID", Oem))
            WaitFor(Function() RowOf(Grd, "OEM_Cislo", "06A 115 561 A") IsNot Nothing)
            Assert.NotNull(RowOf(Grd, "OEM_Cislo", "06A 115 561 A"))
        End Using
    End Sub

    ''' <summary>
    ''' The search by properties as MainForm's 'CROSS_HLEDANIVLS' opens it: in an assortment, a
    ''' property with a text value finds the groups that have it, with the property's value in its
    ''' own column; a group with another value is left out.
    ''' </summary>
    <Fact>
    Public Sub HledaniVlastnosti_FindsGroupsByAPropertyValue()
        Dim Sortiment = Insert("INSERT INTO SKLAD_CIS_Sortimenty (Nazev) VALUES (N'Brzdy test')")
        Dim Prumer = Insert("INSERT INTO SKLAD_CIS_Vlastnosti (Nazev, ID_Sortiment) VALUES (N'Průměr', @p0)", Sortiment)
        Dim Disc = Insert("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Parent) VALUES (N'BR 400', 1, -1)")
        Dim Other = Insert("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Parent) VALUES (N'BR 500', 1, -1)")
        Insert("INSERT INTO std_Vlastnosti_Produkty (ID_Produkt, ID_Vlastnost, Hodnota_Text) VALUES (@p0, @p1, N'velký')", Disc, Prumer)
        Insert("INSERT INTO std_Vlastnosti_Produkty (ID_Produkt, ID_Vlastnost, Hodnota_Text) VALUES (@p0, @p1, N'malý')", Other, Prumer)
        Insert("INSERT INTO CROSS_Vlastnosti (ID_Produkt, ID_Produkt_Typ, ID_Vlastnost, Hodnota_Text) VALUES (@p0, 1, @p1, N'312 mm')", Disc, Prumer)
        Using F As New IxleZa.Cross.FrmHledaniVlastnosti
            F.Show()
            Find(Of UltraComboEditor)(F, "CboPodskupiny").Value = Sortiment
            Find(Of UltraComboEditor)(F, "CboVlastnost_1").Value = Prumer
            Find(Of TextBox)(F, "TxtHodnota_1").Text = "velký"
            Find(Of Button)(F, "BtnHledat").PerformClick()
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            Assert.Equal(1, Grd.Rows.Count)
            Assert.Equal("BR 400", Grd.Rows(0).Cells("Kod_Zbozi").Value)
            Assert.Equal("312 mm", Grd.Rows(0).Cells("VLS_" & Prumer).Value)
        End Using
    End Sub

    ''' <summary>
    ''' A number in the search by properties finds the values within its tolerance: 10 ± 0.5 finds
    ''' 9.7 and leaves 11.2 out.
    ''' </summary>
    <Fact>
    Public Sub HledaniVlastnosti_NumberFindsValuesWithinTheTolerance()
        Dim Sortiment = Insert("INSERT INTO SKLAD_CIS_Sortimenty (Nazev) VALUES (N'Kotouče test')")
        Dim Tloustka = Insert("INSERT INTO SKLAD_CIS_Vlastnosti (Nazev, ID_Sortiment) VALUES (N'Tloušťka', @p0)", Sortiment)
        Dim Thin = Insert("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Parent) VALUES (N'BR 600', 1, -1)")
        Dim Thick = Insert("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Level, ID_Parent) VALUES (N'BR 601', 1, -1)")
        Insert("INSERT INTO std_Vlastnosti_Produkty (ID_Produkt, ID_Vlastnost, Hodnota_Cislo) VALUES (@p0, @p1, 9.7)", Thin, Tloustka)
        Insert("INSERT INTO std_Vlastnosti_Produkty (ID_Produkt, ID_Vlastnost, Hodnota_Cislo) VALUES (@p0, @p1, 11.2)", Thick, Tloustka)
        Using F As New IxleZa.Cross.FrmHledaniVlastnosti
            F.Show()
            Find(Of UltraComboEditor)(F, "CboPodskupiny").Value = Sortiment
            Find(Of UltraComboEditor)(F, "CboVlastnost_1").Value = Tloustka
            Find(Of TextBox)(F, "TxtHodnota_1").Text = "10"
            Find(Of UltraNumericEditor)(F, "nmTolerance_1").Value = 0.5
            Find(Of Button)(F, "BtnHledat").PerformClick()
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            Assert.Equal(1, Grd.Rows.Count)
            Assert.Equal("BR 600", Grd.Rows(0).Cells("Kod_Zbozi").Value)
        End Using
    End Sub

    ''' <summary>
    ''' An OE number that is there already is not made again: with 'Přepsat názvy' its name is
    ''' overwritten by the file's.
    ''' </summary>
    <Fact>
    Public Sub ImportCross_OE_OverwritesTheNameOfAnExistingNumber()
        Dim Maker = Insert("INSERT INTO CROSS_Vyrobci (Nazev, ID_Typ) VALUES (N'Opel test', 1)")
        Dim Oem = Insert("INSERT INTO CROSS_Oem (OEM_Cislo, OEM_Cislo_EX1, ID_Vyrobce, Nazev_2) VALUES (N'650 403', N'650403', @p0, N'Starý název')", Maker)
        Dim FileName = CsvFile("Cislo;Vyrobce;Nazev", "650 403;Opel test;Palivový filtr")
        Using F As New IxleZa.Cross.Import_OEM
            F.Show()
            Find(Of CheckBox)(F, "chkPrepsatNazvy").Checked = True
            LoadFile(F, FileName, "cbo_OECislo", "Cislo", "cbo_OEVyrobce", "Vyrobce", "cbo_OENazev", "Nazev")
            Find(Of Button)(F, "BtnStart").PerformClick()
        End Using
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM CROSS_Oem WHERE ID_Vyrobce=@ID", Maker)))
        Assert.Equal("Palivový filtr", Value("SELECT Nazev_2 FROM CROSS_Oem WHERE ID=@ID", Oem))
    End Sub

    ''' <summary>
    ''' The cross search by group code ('Skupina - číslo') lists the matching groups with their OE
    ''' numbers, and a group without OE numbers too.
    ''' </summary>
    <Fact>
    Public Sub CrossFind_ByGroupCodeListsGroupsAlsoWithoutOENumbers()
        Dim Maker = Insert("INSERT INTO CROSS_Vyrobci (Nazev, ID_Typ) VALUES (N'Ford test', 1)")
        Dim Oem = Insert("INSERT INTO CROSS_Oem (OEM_Cislo, OEM_Cislo_EX1, ID_Vyrobce) VALUES (N'1 883 037', N'1883037', @p0)", Maker)
        Dim Linked = Insert("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, ID_Level, ID_Parent) VALUES (N'KL700', N'Mahle', 1, -1)")
        Dim Alone = Insert("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, ID_Level, ID_Parent) VALUES (N'KL701', N'Mahle', 1, -1)")
        Insert("INSERT INTO CROSS_Connection (ID_Oem, ID_Produkt) VALUES (@p0, @p1)", Oem, Linked)
        Using F As New IxleZa.Cross.FrmCross
            F.Show()
            Dim Ctl = Find(Of IxleZa.Cross.ctlCross)(F, "CtlCross1")
            Find(Of UltraComboEditor)(Ctl, "cboRezim").Value = IxleZa.Cross.ctlCross.RezimyHledani.Skupina
            Dim Txt = Find(Of Ixleza.Controls.ITextEditor)(Ctl, "txtHledani")
            Txt.Text = "KL70"
            Txt.OnEditorButtonClick(Txt.ButtonsRight("Find"))
            Dim Grd = Find(Of UltraGrid)(Ctl, "grd")
            WaitFor(Function() Grd.Rows.Count >= 2)
            Assert.Equal(2, Grd.Rows.Count)
            Assert.Equal("1 883 037", RowOf(Grd, "ID_Skupina", Linked).Cells("Oem_Cislo").Value)
            Assert.Equal(DBNull.Value, RowOf(Grd, "ID_Skupina", Alone).Cells("Oem_Cislo").Value)
        End Using
    End Sub

    ''' <summary>
    ''' The cross search's kinds (cboMetoda, 057 ctlCross.Hledat: 1 starts, 2 ends, 3 contains,
    ''' 4 exact): 'Obsahuje' finds a number by digits from its middle, 'Přesně se shoduje' only by
    ''' all of them. A search that finds nothing leaves the grid empty.
    ''' </summary>
    <Fact>
    Public Sub CrossFind_ContainsAndExactSearchAsTheirNames()
        Dim Maker = Insert("INSERT INTO CROSS_Vyrobci (Nazev, ID_Typ) VALUES (N'Opel test', 1)")
        Dim Oem = Insert("INSERT INTO CROSS_Oem (OEM_Cislo, OEM_Cislo_EX1, ID_Vyrobce) VALUES (N'9 356 724', N'9356724', @p0)", Maker)
        Dim Group = Insert("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, ID_Level, ID_Parent) VALUES (N'KL900', N'Mahle', 1, -1)")
        Insert("INSERT INTO CROSS_Connection (ID_Oem, ID_Produkt) VALUES (@p0, @p1)", Oem, Group)
        Using F As New IxleZa.Cross.FrmCross
            F.Show()
            Dim Ctl = Find(Of IxleZa.Cross.ctlCross)(F, "CtlCross1")
            Dim Metoda = Find(Of UltraComboEditor)(Ctl, "cboMetoda")
            Dim Txt = Find(Of Ixleza.Controls.ITextEditor)(Ctl, "txtHledani")
            Dim Grd = Find(Of UltraGrid)(Ctl, "grd")
            Dim Search = Function(Mode As Core.Enums.MetodaHledani, Text As String) As Boolean
                             Metoda.Value = Mode
                             Txt.Text = Text
                             ' Each search binds a table of its own.
                             Dim Shown = Grd.DataSource
                             Txt.OnEditorButtonClick(Txt.ButtonsRight("Find"))
                             WaitFor(Function() Grd.DataSource IsNot Shown)
                             Return RowOf(Grd, "ID_Oem", Oem) IsNot Nothing
                         End Function
            Assert.True(Search(Core.Enums.MetodaHledani.Obsahuje, "5672"))
            Assert.False(Search(Core.Enums.MetodaHledani.PresnaShoda, "5672"))
            Assert.True(Search(Core.Enums.MetodaHledani.PresnaShoda, "9356724"))
        End Using
    End Sub

    ''' <summary>
    ''' The cross search by OE name ('OE název') finds a number by words of its name, spaces and all.
    ''' </summary>
    <Fact>
    Public Sub CrossFind_ByOENameFindsANameOfSeveralWords()
        Dim Maker = Insert("INSERT INTO CROSS_Vyrobci (Nazev, ID_Typ) VALUES (N'Seat test', 1)")
        Dim Oem = Insert("INSERT INTO CROSS_Oem (OEM_Cislo, OEM_Cislo_EX1, ID_Vyrobce, Nazev_2) VALUES (N'5Q0 129 620', N'5Q0129620', @p0, N'Vzduchový filtr motoru')", Maker)
        Using F As New IxleZa.Cross.FrmCross
            F.Show()
            Dim Ctl = Find(Of IxleZa.Cross.ctlCross)(F, "CtlCross1")
            Find(Of UltraComboEditor)(Ctl, "cboRezim").Value = IxleZa.Cross.ctlCross.RezimyHledani.OENazev
            Find(Of UltraComboEditor)(Ctl, "cboMetoda").Value = Core.Enums.MetodaHledani.Obsahuje
            Dim Txt = Find(Of Ixleza.Controls.ITextEditor)(Ctl, "txtHledani")
            Txt.Text = "filtr motoru"
            Txt.OnEditorButtonClick(Txt.ButtonsRight("Find"))
            Dim Grd = Find(Of UltraGrid)(Ctl, "grd")
            WaitFor(Function() Grd.Rows.Count > 0)
            Assert.NotNull(RowOf(Grd, "ID_Oem", Oem))
        End Using
    End Sub
End Class
