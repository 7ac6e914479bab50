Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' 045 Banka on the SQL Server stand-in: a partner with a bank account, a received invoice (a
''' liability) and an issued invoice (a receivable) of yesterday; the liability and receivable lists
''' (ZAVAZKY_SEZNAM, ZAVAZKY_SEZNAM_PLATIT, POHLEDAVKY_SEZNAM on Zavazky; the accounting ones on
''' frmDRListAccounting), a payment order listed (BANK_PRIKAZY) and exported in the CitiBank
''' format that 045 writes itself and, once approved, in Komerční banka's ABO (Česká spořitelna's the
''' same) and as Tatra banka's SEPA XML, a statement file
''' imported, and a statement's print preview on db/'s print form (BANK_VYPIS).
''' </summary>
<Collection("Start")>
Public Class BankaTests
    Implements IDisposable

    Private ReadOnly Made As New List(Of String)
    Private ReadOnly Partner, Zavazek, Pohledavka, Ucet As Integer
    Private ReadOnly ExportSlozka As String = IO.Path.Combine(IO.Path.GetTempPath, "ixleza045-export-" & Diagnostics.Process.GetCurrentProcess.Id)

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        Partner = Insert("SYSTEM_Kontakty", "INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, ID_Vlastnik) VALUES (N'Dodavatel Banka', 0, 1)")
        Insert("SYSTEM_Kontakty_CislaUctu", "INSERT INTO SYSTEM_Kontakty_CislaUctu (KontaktID, CisloUctu_Predcisli, CisloUctu_Text, CisloUctu_KodBanky, ID_Mena, Je_Hlavni) VALUES (" & Partner & ", N'19', N'2000145399', N'0800', 1, 1)")
        Ucet = Insert("GLOBAL_BankovniUcty", "INSERT INTO GLOBAL_BankovniUcty (ID_Provozovna, ID_Stredisko, ID_Mena, Banka_Text, CisloUctu_Text, CisloUctu_KodBanky, Je_Hlavni, Je_Platny) VALUES (1, 1, 1, N'Citibank', N'2501234567', N'2600', 1, 1)")
        Zavazek = Doklad(1, "FP045-1", 1210)
        Pohledavka = Doklad(2, "FV045-1", 605)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If IO.Directory.Exists(ExportSlozka) Then IO.Directory.Delete(ExportSlozka, True)
        Value("DELETE FROM DOKLADY_Uhrady WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=" & Partner & ")")
        Value("DELETE FROM BANKA_Vypisy_Polozky WHERE ID_Vypis IN (SELECT ID FROM BANKA_Vypisy WHERE CisloUctu LIKE '%2501234567%')")
        Value("DELETE FROM BANKA_Vypisy WHERE CisloUctu LIKE '%2501234567%'")
        For Each s In Made
            Value(s)
        Next
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(IxleZa.Banka.Zavazky).Assembly Then f.Dispose()
        Next
    End Sub

#Region "Helpers"
    ''' <summary>Inserts a row that Dispose removes again.</summary>
    Private Function Insert(Table As String, Sql As String) As Integer
        Dim ID = CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
        Made.Insert(0, "DELETE FROM " & Table & " WHERE ID=" & ID)
        Return ID
    End Function

    ''' <summary>An invoice (kind 1) of yesterday, due in ten days, of type 1 (received) or 2 (issued), in CZK.</summary>
    Private Function Doklad(Typ As Integer, Cislo As String, Castka As Double) As Integer
        Return Insert("DOKLADY", "INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Datum_Splatnost, Cislo_Dokladu, ID_Kontakt, ID_Stredisko, ID_Mena, Castka, VariabilniSymbol) " &
                      "VALUES (" & Typ & ", 1, dateadd(day, -1, getdate()), dateadd(day, 10, getdate()), N'" & Cislo & "', " & Partner & ", 1, 1, " & Castka & ", N'" & Cislo.Substring(5) & "045')")
    End Function

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    Private Shared Function Cisla(Grid As UltraGrid) As List(Of String)
        Return Enumerable.Range(0, Grid.Rows.Count).Select(Function(i) CStr(Grid.Rows(i).Cells("Cislo_Dokladu").Value & "")).ToList
    End Function

    ''' <summary>Shows the form as the main window's AddForm does and waits until its grid Grd holds the row with Cislo.</summary>
    Private Shared Function Otevrit(f As Form, Cislo As String) As UltraGrid
        f.Show()
        Dim Grid = Find(Of UltraGrid)(f, "Grd")
        WaitFor(Function() Cisla(Grid).Contains(Cislo))
        Return Grid
    End Function
#End Region

    <Fact>
    Public Sub ZavazkyAPohledavky()
        ' ZAVAZKY_SEZNAM: liabilities only, shown negative.
        Dim Grid = Otevrit(New IxleZa.Banka.frmZavazky, "FP045-1")
        Assert.DoesNotContain("FV045-1", Cisla(Grid))
        Dim Radek = Grid.Rows(Cisla(Grid).IndexOf("FP045-1"))
        Assert.Equal(-1210.0, CDbl(Radek.Cells("Zbyva").Value))
        ' POHLEDAVKY_SEZNAM: receivables only.
        Grid = Otevrit(New IxleZa.Banka.frmPohledavky, "FV045-1")
        Assert.DoesNotContain("FP045-1", Cisla(Grid))
        ' ZAVAZKY_SEZNAM_PLATIT: what is left to pay.
        Otevrit(New IxleZa.Banka.frmZavazkyPlatit, "FP045-1")
    End Sub

    <Fact>
    Public Sub ZavazekSeDvemaZapoctyJeKUhradeJednou()
        ' ZAVAZKY_SEZNAM_PLATIT: a liability with two offset rows (DOKLADY_Zapocty) is listed once.
        Insert("DOKLADY_Zapocty", "INSERT INTO DOKLADY_Zapocty (ID_Doklad) VALUES (" & Zavazek & ")")
        Insert("DOKLADY_Zapocty", "INSERT INTO DOKLADY_Zapocty (ID_Doklad) VALUES (" & Zavazek & ")")
        Assert.Single(Cisla(Otevrit(New IxleZa.Banka.frmZavazkyPlatit, "FP045-1")).Where(Function(c) c = "FP045-1"))
    End Sub

    <Fact>
    Public Sub VedouciStrediskaVidiJenSveStredisko()
        ' A user who otherwise sees every centre (set_VsechnaStrediska), but whose role lets him see
        ' the liabilities of his centre only (Vedoucí střediska), does not see another centre's.
        Dim Role = Insert("UZIVATELE_Role", "INSERT INTO UZIVATELE_Role (Nazev) VALUES (N'Vedoucí 045')")
        Insert("UZIVATELE_Role_Sekce", "INSERT INTO UZIVATELE_Role_Sekce (ID_Role, ID_Sekce, ID_Volba) VALUES (" & Role & ", " & CInt(Core.NETCore.Users.User.RoleSectionFilter.PrehledZavazky) & ", " & CInt(Core.NETCore.Users.User.RoleSectionOption.VedouciStrediska) & ")")
        Dim Jina = Doklad(1, "FP045-3", 300)
        Value("UPDATE DOKLADY SET ID_Stredisko=2 WHERE ID=@ID", Jina)
        Dim Puvodni = Value("SELECT ID_Role FROM UZIVATELE WHERE ID=1")
        Dim Vsechna = Value("SELECT set_VsechnaStrediska FROM UZIVATELE WHERE ID=1")
        Value("UPDATE UZIVATELE SET ID_Role=@ID, set_VsechnaStrediska=1 WHERE ID=1", Role)
        Try
            Dim Grid = Otevrit(New IxleZa.Banka.frmZavazky, "FP045-1")
            Assert.DoesNotContain("FP045-3", Cisla(Grid))
        Finally
            Value("UPDATE UZIVATELE SET ID_Role=" & If(IsDBNull(Puvodni), "NULL", CStr(Puvodni)) & ", set_VsechnaStrediska=" & If(IsDBNull(Vsechna), "NULL", CStr(Vsechna)) & " WHERE ID=1")
        End Try
    End Sub

    <Fact>
    Public Sub ZavazkyAPohledavkyPartneraPodleRole()
        ' The partner's liabilities and receivables together (Show_ZavazkyPohledavky) for a user who
        ' otherwise sees every centre and whose role shows the liabilities of his centre only: another
        ' centre's liability is left out, its receivable (no receivables option) is listed.
        Dim Role = Insert("UZIVATELE_Role", "INSERT INTO UZIVATELE_Role (Nazev) VALUES (N'Vedoucí 045')")
        Insert("UZIVATELE_Role_Sekce", "INSERT INTO UZIVATELE_Role_Sekce (ID_Role, ID_Sekce, ID_Volba) VALUES (" & Role & ", " & CInt(Core.NETCore.Users.User.RoleSectionFilter.PrehledZavazky) & ", " & CInt(Core.NETCore.Users.User.RoleSectionOption.VedouciStrediska) & ")")
        Value("UPDATE DOKLADY SET ID_Stredisko=2 WHERE ID=@ID", Doklad(1, "FP045-3", 300))
        Value("UPDATE DOKLADY SET ID_Stredisko=2 WHERE ID=@ID", Doklad(2, "FV045-3", 400))
        Dim Puvodni = Value("SELECT ID_Role FROM UZIVATELE WHERE ID=1")
        Dim Vsechna = Value("SELECT set_VsechnaStrediska FROM UZIVATELE WHERE ID=1")
        Value("UPDATE UZIVATELE SET ID_Role=@ID, set_VsechnaStrediska=1 WHERE ID=1", Role)
        Try
            Dim Grid = Otevrit(New IxleZa.Banka.frmPohledavky(Partner), "FV045-3")
            Assert.Contains("FP045-1", Cisla(Grid))
            Assert.DoesNotContain("FP045-3", Cisla(Grid))
        Finally
            Value("UPDATE UZIVATELE SET ID_Role=" & If(IsDBNull(Puvodni), "NULL", CStr(Puvodni)) & ", set_VsechnaStrediska=" & If(IsDBNull(Vsechna), "NULL", CStr(Vsechna)) & " WHERE ID=1")
        End Try
    End Sub

    <Fact>
    Public Sub UcetniPrehledy()
        ' ZAVAZKY_SEZNAM_UCETNI and POHLEDAVKY_SEZNAM_UCETNI.
        Dim Grid = Otevrit(New IxleZa.Banka.frmDRListAccounting(IxleZa.Banka.frmDRListAccounting.TypSeznamu.Zavazky), "FP045-1")
        Assert.DoesNotContain("FV045-1", Cisla(Grid))
        Grid = Otevrit(New IxleZa.Banka.frmDRListAccounting(IxleZa.Banka.frmDRListAccounting.TypSeznamu.Pohledavky), "FV045-1")
        Assert.DoesNotContain("FP045-1", Cisla(Grid))
    End Sub

    <Fact>
    Public Sub UhrazenyZavazekZListuMizi()
        ' A payment of the whole amount leaves nothing to pay: the document is paid and drops out.
        Core.Uhrady.Uhrada.Create(Zavazek, -1, Core.NETCore.Payments.Enums.PaymentDocTypes.Prijem, 1, 1, 1209.6, Now, "", False, 1, False)
        Dim c = Core.NETCore.Doklady.UniversalController.Castka(Zavazek)
        Assert.Equal(Core.NETCore.Doklady.UniversalController.StavDokladu.Castecne_uhrazeno, c.Uhrada)
        ' The rounding difference is settled (Dorovnat_HalVyrov).
        Core.Uhrady.Uhrada.Dorovnat(Zavazek)
        Assert.Equal(Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno, Core.NETCore.Doklady.UniversalController.Castka(Zavazek).Uhrada)
        Assert.Equal(1, CInt(Value("SELECT Je_Uhrazeno FROM DOKLADY WHERE ID=@ID", Zavazek)))
        Doklad(1, "FP045-2", 100)
        Dim Grid = Otevrit(New IxleZa.Banka.frmZavazky, "FP045-2")
        Assert.DoesNotContain("FP045-1", Cisla(Grid))
    End Sub
    ''' <summary>An order from the firm's account paying the liability to the partner's account.</summary>
    Private Function Prikaz() As Integer
        Dim ID = Insert("BANKA_Prikazy", "INSERT INTO BANKA_Prikazy (Datum, Datum_Splatnost, ID_Vytvoril, ID_Ucet, Ucet, Banka, Poznamka) VALUES (getdate(), getdate(), 1, " & Ucet & ", N'2501234567/2600', N'Citibank', N'P045')")
        Made.Insert(0, "DELETE FROM BANKA_Prikazy_Polozky WHERE ID_Prikaz=" & ID)
        Value("INSERT INTO BANKA_Prikazy_Polozky (ID_Prikaz, ID_Kontakt, ID_Doklad, Cil_Ucet_Predcisli, Cil_Ucet_Cislo, Cil_Ucet_KodBanky, Castka, ID_Mena, Mena, VariabilniSymbol, KonstantniSymbol, SpecifickySymbol, ZpravaPrijemci) " &
              "VALUES (" & ID & ", " & Partner & ", " & Zavazek & ", N'19', N'2000145399', N'0800', 1210, 1, N'CZK', N'1045', N'0308', N'', N'Dodavatel Banka')")
        Return ID
    End Function

    <Fact>
    Public Sub PrikazyKUhrade()
        ' BANK_PRIKAZY: the order is listed with its total; Odstranit removes it with its items.
        Dim ID = Prikaz()
        Dim f As New IxleZa.Banka.SeznamPrikazu
        f.Show()
        Dim Grid = Find(Of UltraGrid)(f, "Grd")
        WaitFor(Function() Enumerable.Range(0, Grid.Rows.Count).Any(Function(i) CInt(Grid.Rows(i).Cells("ID").Value) = ID))
        Dim Radek = Grid.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = ID)
        Assert.Equal(1210.0, CDbl(Radek.Cells("Castka").Value))
        Assert.Equal("CZK", Radek.Cells("Mena").Value & "")
        Radek.Selected = True
        Grid.ActiveRow = Radek
        Application.DoEvents()
        FindAll(Of ToolStrip)(f).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = "Odstranit").PerformClick()
        Application.DoEvents()
        Assert.Null(Value("SELECT ID FROM BANKA_Prikazy WHERE ID=@ID", ID))
        Assert.Null(Value("SELECT ID FROM BANKA_Prikazy_Polozky WHERE ID_Prikaz=@ID", ID))
    End Sub

    <Fact>
    Public Sub NovyPrikazSPolozkouAExport()
        ' BANK_PRIKAZY "Nový" through the order interface that MapClasses hands in: the firm's
        ' account is chosen (FrmVyberUctu), the order opens (FrmPrikaz), an item is added on its
        ' items list (AddPrikazPolozka: the partner found, his account taken over), and the order
        ' is exported in the CitiBank format that 045 writes (ixtavik.CityBank).
        Core.NETCore.Banka.BankovniPrikaz.SetNew(IxleZa.Banka.PCLBankovniPrikazy.GetInterface)
        Dim Seznam As New IxleZa.Banka.SeznamPrikazu
        Seznam.Show()
        Modal(Of IxleZa.Banka.FrmVyberUctu)(Sub() FindAll(Of ToolStrip)(Seznam).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = "Nový").PerformClick(),
            Sub(d)
                Dim g = Find(Of Core.IxleZaGrid)(d, "grd")
                For Each r In g.Rows.Cast(Of UltraGridRow)
                    r.Selected = CInt(r.Cells("ID").Value) = Ucet
                Next
                d.ConfirmDialog()
            End Sub)
        Dim ID = CInt(Value("SELECT max(ID) FROM BANKA_Prikazy WHERE ID_Ucet=@ID", Ucet))
        Made.Insert(0, "DELETE FROM BANKA_Prikazy WHERE ID=" & ID)
        Made.Insert(0, "DELETE FROM BANKA_Prikazy_Polozky WHERE ID_Prikaz=" & ID)
        Dim F = Application.OpenForms.OfType(Of IxleZa.Banka.FrmPrikaz).Last
        Dim Polozky = Find(Of IxleZa.Banka.Synaptic_Banka_Prikazy_Polozky)(F, "Synaptic_Banka_Prikazy_Polozky1")
        Modal(Of IxleZa.Banka.AddPrikazPolozka)(Sub() Polozky.Add(),
            Sub(d)
                Find(Of Ixleza.Partneri.ctlPartner)(d, "AX_Zakaznik1").Hledej("Dodavatel Banka")
                Find(Of Control)(d, "TxtVariabil").Text = "1045"
                Find(Of Ixleza.Controls.INumericEditor)(d, "nm_Castka").Value = 1210
                d.ConfirmDialog()
            End Sub)
        Assert.Equal("2000145399", Value("SELECT Cil_Ucet_Cislo FROM BANKA_Prikazy_Polozky WHERE ID_Prikaz=@ID", ID) & "")
        Assert.Equal(Partner, CInt(Value("SELECT ID_Kontakt FROM BANKA_Prikazy_Polozky WHERE ID_Prikaz=@ID", ID)))
        Assert.Equal(1, Find(Of UltraGrid)(Polozky, "Grd").Rows.Count)
        Dim Slozka = IO.Path.Combine(IO.Path.GetTempPath, "ixleza045-" & ID & "-" & Diagnostics.Process.GetCurrentProcess.Id) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(Slozka)
        Try
            Using E As New IxleZa.Banka.FrmExportPrikazu(ID)
                E.Show()
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(E, "Cbo_Format").SelectedIndex = 1
                Find(Of Control)(E, "TxtUmisteni").Text = Slozka
                Find(Of Infragistics.Win.Misc.UltraButton)(E, "BtnOK").PerformClick()
            End Using
            Dim Soubor = IO.Directory.GetFiles(Slozka).Single
            Assert.StartsWith("LCY-91036608-" & Date.Today.ToString("yyyyMMdd"), IO.Path.GetFileName(Soubor))
            Dim Radky = IO.File.ReadAllLines(Soubor)
            Assert.Contains("""2000145399""", Radky.Single(Function(r) r.StartsWith("1,")))
            ' The totals line is the file's second record, with the sum of the orders.
            Assert.Equal("9,""002"",1210.00", Radky.Last)
        Finally
            IO.Directory.Delete(Slozka, True)
        End Try
    End Sub

    Private Shared Function FindAll(Of T As Control)(c As Control) As IEnumerable(Of T)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) FindAll(Of T)(x).Concat(If(TypeOf x Is T, {DirectCast(x, T)}, {})))
    End Function

    ''' <summary>
    ''' A CitiBank CZ statement (csv, version 0) as the parser reads it: 15 header fields (account,
    ''' name, period, balances, numbers of debit and credit items), then 45 fields an item.
    ''' </summary>
    Private Shared Function Vypis(Soubor As String, Optional Zprava As String = "") As String
        Dim Dnes = Date.Today.ToString("ddMMyyyy")
        Dim Hlavicka = {"H", "2501234567", "Firma", "1", Dnes, Dnes, "", "", "", "", "10000", "1", "8790", "0", "8790"}
        Dim Polozka(44) As String
        For i = 0 To 44 : Polozka(i) = "" : Next
        Polozka(0) = "P" : Polozka(1) = "1" : Polozka(2) = "2501234567" : Polozka(3) = "P045" : Polozka(4) = "R0451234"
        Polozka(5) = Dnes : Polozka(6) = "1210" : Polozka(7) = "1" : Polozka(8) = "19" : Polozka(9) = "2000145399" : Polozka(10) = "0800"
        Polozka(11) = "308" : Polozka(12) = "1045" : Polozka(13) = "0" : Polozka(14) = "Dodavatel Banka" : Polozka(15) = Zprava : Polozka(37) = "1210"
        IO.File.WriteAllText(Soubor, String.Join(",", Hlavicka.Concat(Polozka).Select(Function(v) """" & v & """")) & vbCrLf)
        Return Soubor
    End Function

    <Fact>
    Public Sub ImportVypisu()
        ' The bank document interface's import (FrmImport, the folder of the setting) hands the
        ' file to the wizard, which reads it with the chosen bank's format, checks and saves it and
        ' archives the file; the payment is matched to the partner whose account paid it.
        Dim Slozka = IO.Path.Combine(IO.Path.GetTempPath, "ixleza045-import-" & Diagnostics.Process.GetCurrentProcess.Id) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(Slozka)
        Vypis(Slozka & "vypis.csv")
        Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=100045001")
        Value("INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (100045001, N'" & Slozka & "')")
        Core.NETCore.Banka.BankovniDoklad.SetNew(IxleZa.Banka.PCLBankovniDoklady.GetInterface)
        ' The bank's dates are read as the Czech system reads them.
        Dim Kultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        Try
            Core.NETCore.Banka.BankovniDoklad.GetInterface.Import()
            Dim Import = Application.OpenForms.OfType(Of IxleZa.Banka.FrmImport).Last
            Assert.Equal("vypis.csv", Find(Of ListView)(Import, "LstFiles").Items(0).Text)
            Find(Of Button)(Import, "BtnAll").PerformClick()
            Find(Of Button)(Import, "BtnStart").PerformClick()
            Dim Wizard = Application.OpenForms.OfType(Of IxleZa.Banka.ImportWizard).Last
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Wizard, "CboFiltr").SelectedIndex = 0
            For Krok = 1 To 3
                Find(Of Button)(Wizard, "BtnFwd").PerformClick()
                Application.DoEvents()
            Next
            Assert.Equal(Partner, CInt(Value("SELECT ID_Kontakt FROM BANKA_Vypisy_Polozky WHERE RefCisloiBanky='R0451234'")))
            Assert.Equal(-1210.0, CDbl(Value("SELECT Castka FROM BANKA_Vypisy_Polozky WHERE RefCisloiBanky='R0451234'")))
            Assert.Equal(1, CInt(Value("SELECT ID_Mena FROM BANKA_Vypisy WHERE CisloUctu='2501234567'")))
            Assert.True(IO.File.Exists(Slozka & "2501234567_CitiBank_CZ_csv_ver0" & IO.Path.DirectorySeparatorChar & "vypis.csv"))
            ' The same statement again: its item is already there and is not imported twice.
            Dim Znovu As New IxleZa.Banka.Vypis(Vypis(Slozka & "znovu.csv"), IxleZa.Banka.e_Banky.CitiBank_CZ_csv_ver0)
            Znovu.SaveToDB()
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM BANKA_Vypisy_Polozky WHERE RefCisloiBanky='R0451234'")))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Kultura
            Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=100045001")
            IO.Directory.Delete(Slozka, True)
        End Try
    End Sub

    <Fact>
    Public Sub SeznamVypisu()
        ' BANK_VYPIS: the statement list shows the imported payment with the partner it was matched to.
        Dim Soubor = Vypis(IO.Path.Combine(IO.Path.GetTempPath, "ixleza045-seznam-" & Diagnostics.Process.GetCurrentProcess.Id & ".csv"))
        Dim Kultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        Try
            Call New IxleZa.Banka.Vypis(Soubor, IxleZa.Banka.e_Banky.CitiBank_CZ_csv_ver0).SaveToDB()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Kultura
            IO.File.Delete(Soubor)
        End Try
        Dim f As New IxleZa.Banka.FrmSeznamVypisu
        f.Show()
        Dim Grid = Find(Of UltraGrid)(f, "Grd")
        Dim Platba As Func(Of UltraGridRow) = Function() Grid.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) r.Cells("RefCisloiBanky").Value & "" = "R0451234")
        WaitFor(Function() Platba() IsNot Nothing)
        Assert.Equal("Dodavatel Banka", Platba().Cells("Nazev_Firmy").Value & "")
        Assert.Equal(-1210.0, CDbl(Platba().Cells("Castka").Value))
    End Sub

    <Fact>
    Public Sub BANK_VYPIS_SouborSeCteNaSvychMistech()
        ' A CitiBank item whose message holds "|" keeps its later fields in place, and the ABO
        ' header's balances (14 digits in haléře at 46 and 61) are read whole: 10 000 and 8 790.
        Dim Soubor = Vypis(IO.Path.Combine(IO.Path.GetTempPath, "ixleza045-zprava-" & Diagnostics.Process.GetCurrentProcess.Id & ".csv"), "FV|045")
        Dim Abo = IO.Path.ChangeExtension(Soubor, ".gpc")
        Dim Dnes = Date.Today.ToString("ddMMyy")
        IO.File.WriteAllText(Abo, "0740000002501234567Firma               " & Dnes & "00000001000000+00000000879000+000000001210000000000000000000001" & Dnes & Space(14) & vbCrLf)
        Dim Kultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        Try
            Dim Polozka = New IxleZa.Banka.Vypis(Soubor, IxleZa.Banka.e_Banky.CitiBank_CZ_csv_ver0).Polozky(0)
            Assert.Equal("FV|045", Polozka.ZpravaPrijemci_1)
            Assert.Equal(1210.0, Polozka.CastkaVeMenePlatby)
            For Each Filtr As IxleZa.Banka.e_Banky In {IxleZa.Banka.e_Banky.FIO_GPC, IxleZa.Banka.e_Banky.CS_ABO_GPC}
                Dim V As New IxleZa.Banka.Vypis(Abo, Filtr)
                Assert.Equal(10000.0, V.ZustatekPocatek)
                Assert.Equal(8790.0, V.ZustatekKonec)
            Next
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Kultura
            IO.File.Delete(Soubor)
            IO.File.Delete(Abo)
        End Try
    End Sub

    ''' <summary>Tatra banka's SEPA XML names the account by IBAN alone: the statement takes that account's currency.</summary>
    <Fact>
    Public Sub BANK_VYPIS_TatraSepaMaMenuUctuSIBAN()
        Value("UPDATE GLOBAL_BankovniUcty SET IBAN=N'SK31 1100 0000 0026 1234 5678', ID_Mena=2 WHERE ID=" & Ucet)
        Dim Soubor = IO.Path.Combine(IO.Path.GetTempPath, "ixleza045-tatra-" & Diagnostics.Process.GetCurrentProcess.Id & ".xml")
        Dim Souhrn = "<Sum>0.00</Sum><NbOfNtries>0</NbOfNtries>"
        IO.File.WriteAllText(Soubor, "<Document xmlns='urn:iso:std:iso:20022:tech:xsd:camt.053.001.02'><BkToCstmrStmt><Stmt><ElctrncSeqNb>7</ElctrncSeqNb>" &
                             "<FrToDt><FrDtTm>2015-06-01T00:00:00</FrDtTm><ToDtTm>2015-06-30T23:59:59</ToDtTm></FrToDt><Acct><Id><IBAN>SK3111000000002612345678</IBAN></Id><Nm>Firma</Nm></Acct>" &
                             "<Bal><Tp><CdOrPrtry><Cd>OPBD</Cd></CdOrPrtry></Tp><Amt>10.00</Amt></Bal><Bal><Tp><CdOrPrtry><Cd>CLBD</Cd></CdOrPrtry></Tp><Amt>10.00</Amt></Bal>" &
                             "<TxsSummry><TtlCdtNtries>" & Souhrn & "</TtlCdtNtries><TtlDbtNtries>" & Souhrn & "</TtlDbtNtries></TxsSummry></Stmt></BkToCstmrStmt></Document>")
        Dim Kultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        Try
            Assert.Equal(2, New IxleZa.Banka.Vypis(Soubor, IxleZa.Banka.e_Banky.TATRA_SEPA).Mena.ID)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Kultura
            IO.File.Delete(Soubor)
        End Try
    End Sub

    <Fact>
    Public Sub PlatbaZVypisuUhradiDoklad()
        ' The imported payment opened as a bank document (BankovniDoklad, as MapClasses hands it
        ' 045's interface) and matched to the liability by its number: the liability is paid.
        Core.NETCore.Banka.BankovniDoklad.SetNew(IxleZa.Banka.PCLBankovniDoklady.GetInterface)
        Dim Soubor = Vypis(IO.Path.Combine(IO.Path.GetTempPath, "ixleza045-platba-" & Diagnostics.Process.GetCurrentProcess.Id & ".csv"))
        Dim Kultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        ' Forms open inside the main window (the user's setting), as AddForm shows them here.
        Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(1)
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='1' WHERE SET_ID=30000010 AND SET_IDUser=1")
        Try
            Dim V As New IxleZa.Banka.Vypis(Soubor, IxleZa.Banka.e_Banky.CitiBank_CZ_csv_ver0)
            V.SaveToDB()
            Dim Platba = CInt(Value("SELECT ID FROM BANKA_Vypisy_Polozky WHERE RefCisloiBanky='R0451234'"))
            Core.NETCore.Banka.BankovniDoklad.GetInterface.Open(Platba)
            Dim F = Application.OpenForms.OfType(Of IxleZa.Banka.FrmPlatba).Last
            Dim Uhrady = Find(Of Core.Synaptic_Doklady_Uhrady)(F, "Synaptic_Doklady_Uhrady1")
            Modal(Of Core.EditorZaznamu)(Sub() Find(Of Button)(Uhrady, "BtnPridat").PerformClick(),
                       Sub(d)
                           Find(Of TextBox)(d, "Cislo_Dokladu").Text = "FP045-1"
                           Find(Of Button)(d, "BtnOK").PerformClick()
                       End Sub)
            Assert.Equal(Zavazek, CInt(Value("SELECT ID_Doklad FROM DOKLADY_Uhrady WHERE ID_Uhrada=@ID", Platba)))
            Assert.Equal(1210.0, CDbl(Value("SELECT Castka_Cizi FROM DOKLADY_Uhrady WHERE ID_Uhrada=@ID", Platba)))
            Assert.Equal(Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno, Core.NETCore.Doklady.UniversalController.Castka(Zavazek).Uhrada)
            Assert.Equal(1, Find(Of UltraGrid)(Uhrady, "Grd").Rows.Count)
        Finally
            Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='0' WHERE SET_ID=30000010 AND SET_IDUser=1")
            Threading.Thread.CurrentThread.CurrentCulture = Kultura
            IO.File.Delete(Soubor)
        End Try
    End Sub

    ''' <summary>
    ''' A new bank document (BankovniDoklad.Add, FrmPlatba inside the main window, as the user's
    ''' setting opens it) of Castka from the firm's account with variable symbol VS; returns the
    ''' open form, whose item Dispose removes.
    ''' </summary>
    Private Function NovaPlatba(Castka As Integer, VS As String) As IxleZa.Banka.FrmPlatba
        Core.NETCore.Banka.BankovniDoklad.SetNew(IxleZa.Banka.PCLBankovniDoklady.GetInterface)
        Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(1)
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='1' WHERE SET_ID=30000010 AND SET_IDUser=1")
        Try
            Core.NETCore.Banka.BankovniDoklad.GetInterface.Add()
        Finally
            Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='0' WHERE SET_ID=30000010 AND SET_IDUser=1")
        End Try
        Made.Insert(0, "DELETE FROM BANKA_Vypisy_Polozky WHERE ID=" & CInt(Value("SELECT max(ID) FROM BANKA_Vypisy_Polozky")))
        Dim F = Application.OpenForms.OfType(Of IxleZa.Banka.FrmPlatba).Last
        Find(Of Control)(F, "CboUcet").Text = "2501234567/2600"
        Find(Of Control)(F, "nm_Castka").Text = CStr(Castka)
        Find(Of Control)(F, "TxtVarSym").Text = VS
        Return F
    End Function

    ''' <summary>The statement list (BANK_VYPIS, FrmSeznamVypisu) and its row of the bank item ID.</summary>
    Private Shared Function Radek(ID As Integer, ByRef Seznam As IxleZa.Banka.FrmSeznamVypisu) As UltraGridRow
        MainWindow.RunModule("BANK_VYPIS")
        Seznam = Application.OpenForms.OfType(Of IxleZa.Banka.FrmSeznamVypisu).Last
        Dim Grid = Find(Of UltraGrid)(Seznam, "Grd")
        Dim Hledany As Func(Of UltraGridRow) = Function() Grid.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CInt(r.Cells("ID").Value) = ID)
        WaitFor(Function() Hledany() IsNot Nothing)
        Return Hledany()
    End Function

    <Fact>
    Public Sub BANK_VYPIS_PrirazenaPlatbaJeVSeznamuSparovana()
        ' A new item of +163, VS 4: "Přiřadit doklad" saves it (the question answered Yes) and pays
        ' the issued invoice of 163 in full; the statement list reads the item as paired.
        Doklad(2, "FV045-163", 163)
        Dim F = NovaPlatba(163, "4")
        Dim ID = CInt(Value("SELECT max(ID) FROM BANKA_Vypisy_Polozky"))
        Modal(Of Core.EditorZaznamu)(Sub() Find(Of Button)(F, "BtnPridat").PerformClick(),
                                     Sub(d)
                                         Find(Of TextBox)(d, "Cislo_Dokladu").Text = "FV045-163"
                                         Find(Of Button)(d, "BtnOK").PerformClick()
                                     End Sub)
        F.Close()
        Dim Seznam As IxleZa.Banka.FrmSeznamVypisu = Nothing
        Dim Platba = Radek(ID, Seznam)
        Assert.Equal(100.0, CDbl(Platba.Cells("Castka_Prouctovana").Value))
        Assert.Equal(1, CInt(Platba.Cells("StateValue").Value))
        Seznam.Close()
    End Sub

    <Fact>
    Public Sub BANK_VYPIS_NovaPlatbaUlozenaPredPrirazenimDrziDatum()
        ' A new item dated three days ago: "Přiřadit doklad" saves it (Yes) and reloads the form,
        ' which keeps the entered date, so OK stores that date again, not the current one.
        Dim F = NovaPlatba(164, "5")
        Dim ID = CInt(Value("SELECT max(ID) FROM BANKA_Vypisy_Polozky"))
        Find(Of Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)(F, "DTDatum").Value = Date.Today.AddDays(-3)
        Modal(Of Core.EditorZaznamu)(Sub() Find(Of Button)(F, "BtnPridat").PerformClick(), Sub(d) d.Close())
        InventuraTests.Klik(Find(Of Control)(F, "btnAccept"))
        Assert.Equal(Date.Today.AddDays(-3), CDate(Value("SELECT Datum_Splatnost FROM BANKA_Vypisy_Polozky WHERE ID=@ID", ID)).Date)
    End Sub

    <Fact>
    Public Sub BANK_VYPIS_AutomatickeParovaniPodleVS()
        ' An item saved with VS 20260303 keeps it as that number; the list's automatic pairing
        ' (Sparovat_BankUhrady) finds the unpaid invoice of that variable symbol and pays it.
        Dim Faktura = Doklad(2, "FV045-VS", 605)
        Value("UPDATE DOKLADY SET VariabilniSymbol=N'20260303' WHERE ID=@ID", Faktura)
        Dim F = NovaPlatba(605, "20260303")
        Dim ID = CInt(Value("SELECT max(ID) FROM BANKA_Vypisy_Polozky"))
        InventuraTests.Klik(Find(Of Control)(F, "btnAccept"))
        Assert.Equal("20260303", Value("SELECT VarSymbol FROM BANKA_Vypisy_Polozky WHERE ID=@ID", ID) & "")
        Dim Seznam As IxleZa.Banka.FrmSeznamVypisu = Nothing
        Radek(ID, Seznam)
        VydejkaEditorTests.ClickTool(Find(Of IxleZa.Banka.Synaptic_Banka_Vypisy)(Seznam, "Synaptic_Banka_Vypisy1"), "Sparovat_BankUhrady")
        Assert.Equal(605.0, CDbl(Value("SELECT sum(Castka_Cizi) FROM DOKLADY_Uhrady WHERE ID_Doklad=@ID", Faktura)))
        Assert.Equal(Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno, Core.NETCore.Doklady.UniversalController.Castka(Faktura).Uhrada)
        Seznam.Close()
    End Sub

    <Fact>
    Public Sub BANK_VYPIS_AutomatickeParovaniVydaneFakturyPodleCislaBezNul()
        ' An invoice made as 052 makes it (Core's Create numbers it, FA000006) gets VS 000006; an
        ' item of its amount with VS 6 (the statement's number) is paired automatically and pays it.
        Dim Faktura = Core.NETCore.Doklady.Vydane.Doklad.Create(New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions With {.IDPartner = Partner, .IDPrijemce = Partner})
        Made.Insert(0, "DELETE FROM DOKLADY WHERE ID=" & Faktura)
        Made.Insert(0, "DELETE FROM DOKLADY_Polozky WHERE ID_Doklad=" & Faktura & "; DELETE FROM DOKLADY_CustomInfo WHERE ID_Doklad=" & Faktura)
        Core.NETCore.Doklady.Vydane.Polozka.CreateItemOtherCurrency(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Faktura, -1, -1, 3, 1, "", 0, 607, 607, 1, 0, False, -1, False, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1)
        Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(Faktura)
        Dim VS = Value("SELECT VariabilniSymbol FROM DOKLADY WHERE ID=@ID", Faktura) & ""
        Assert.Equal(Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(Faktura).Replace("FA", ""), VS)
        Dim F = NovaPlatba(607, CLng(VS).ToString)
        Dim ID = CInt(Value("SELECT max(ID) FROM BANKA_Vypisy_Polozky"))
        InventuraTests.Klik(Find(Of Control)(F, "btnAccept"))
        Dim Seznam As IxleZa.Banka.FrmSeznamVypisu = Nothing
        Radek(ID, Seznam)
        VydejkaEditorTests.ClickTool(Find(Of IxleZa.Banka.Synaptic_Banka_Vypisy)(Seznam, "Synaptic_Banka_Vypisy1"), "Sparovat_BankUhrady")
        Assert.Equal(Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno, Core.NETCore.Doklady.UniversalController.Castka(Faktura).Uhrada)
        Seznam.Close()
    End Sub

    <Fact>
    Public Sub BANK_PRIKAZY_SchvalenyPrikazSeExportuje()
        ' An order opened from the list (Edit) can be exported only once it is approved: Zamknout on
        ' its lock bar, confirmed with the user's password, signs it (Podepsano) and enables Export;
        ' the export window writes the order's file in the format the reporter chose, Komerční
        ' banka's ABO (APO GPC): the name GetNameOfFile gives, the item's account, amount in
        ' haléře, VS, bank code with KS, SS and message.
        Core.NETCore.Banka.BankovniPrikaz.SetNew(IxleZa.Banka.PCLBankovniPrikazy.GetInterface)
        Dim ID = Prikaz()
        Core.NETCore.Banka.BankovniPrikaz.GetInterface.Open(ID)
        Dim F = Application.OpenForms.OfType(Of IxleZa.Banka.FrmPrikaz).Last
        Dim Export = Find(Of Control)(F, "btnExport")
        Assert.False(Export.Enabled)
        ErrorBoxes(Sub() Find(Of Button)(F, "BtnZamek").PerformClick(),
                   Sub(d)
                       d.Controls.OfType(Of TextBox).Single.Text = "admin"
                       CType(d.AcceptButton, Button).PerformClick()
                   End Sub)
        Assert.Equal(1, CInt(Value("SELECT Podepsano FROM BANKA_Prikazy WHERE ID=@ID", ID)))
        Assert.True(Export.Enabled)
        Dim Slozka = IO.Path.Combine(IO.Path.GetTempPath, "ixleza045-schvaleny-" & Diagnostics.Process.GetCurrentProcess.Id)
        IO.Directory.CreateDirectory(Slozka)
        Try
            InventuraTests.Klik(Export)
            Using E = Application.OpenForms.OfType(Of IxleZa.Banka.FrmExportPrikazu).Last
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(E, "Cbo_Format").SelectedIndex = 5
                Find(Of Control)(E, "TxtUmisteni").Text = Slozka & IO.Path.DirectorySeparatorChar
                Find(Of Infragistics.Win.Misc.UltraButton)(E, "BtnOK").PerformClick()
            End Using
            Dim Soubor = IO.Directory.GetFiles(Slozka).Single
            Assert.Equal("KB_" & CDate(Value("SELECT Datum FROM BANKA_Prikazy WHERE ID=@ID", ID)).ToString("ddMMyyyy_HHmm") & "_2501234567_2600.kpc", IO.Path.GetFileName(Soubor).TrimStart("\"c))
            Assert.Contains("19-2000145399 121000 1045 08000308 0 AV:Dodavatel Banka", IO.File.ReadAllLines(Soubor, System.Text.Encoding.GetEncoding(1250)))
            Assert.Equal(1, CInt(Value("SELECT Export FROM BANKA_Prikazy WHERE ID=@ID", ID)))
        Finally
            F.Close()
            IO.Directory.Delete(Slozka, True)
        End Try
    End Sub

    ''' <summary>
    ''' The order of Prikaz with a second item, 18 150 to 2001234567/0300 with VS 20260303.
    ''' </summary>
    Private Function PrikazSeDvemaPolozkami() As Integer
        Dim ID = Prikaz()
        Value("INSERT INTO BANKA_Prikazy_Polozky (ID_Prikaz, ID_Kontakt, Cil_Ucet_Cislo, Cil_Ucet_KodBanky, Castka, ID_Mena, Mena, VariabilniSymbol) VALUES (" & ID & ", " & Partner & ", N'2001234567', N'0300', 18150, 1, N'CZK', N'20260303')")
        Return ID
    End Function

    ''' <summary>Exports the order from 045's export window in the format of list index Format into a folder of its own; returns the file.</summary>
    Private Function Exportovat(ID As Integer, Format As Integer) As String
        Dim Slozka = IO.Path.Combine(ExportSlozka, CStr(Format)) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(Slozka)
        Using E As New IxleZa.Banka.FrmExportPrikazu(ID)
            E.Show()
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(E, "Cbo_Format").SelectedIndex = Format
            Find(Of Control)(E, "TxtUmisteni").Text = Slozka
            Find(Of Infragistics.Win.Misc.UltraButton)(E, "BtnOK").PerformClick()
        End Using
        Return IO.Directory.GetFiles(Slozka).Single
    End Function

    <Fact>
    Public Sub BANK_PRIKAZY_CeskaSporitelnaPiseABOJakoKomercniBanka()
        ' Format 5 (Česká spořitelna, list index 6) writes the ABO lines of format 9 (index 5).
        Dim ID = PrikazSeDvemaPolozkami()
        Dim Soubor = Exportovat(ID, 6)
        Assert.StartsWith("CeskaSporitelna_", IO.Path.GetFileName(Soubor).TrimStart("\"c))
        Dim Radky = IO.File.ReadAllLines(Soubor, System.Text.Encoding.GetEncoding(1250))
        Assert.Equal(7, Radky.Length)
        Assert.Equal(IO.File.ReadAllLines(Exportovat(ID, 5), System.Text.Encoding.GetEncoding(1250)), Radky)
    End Sub

    <Fact>
    Public Sub BANK_PRIKAZY_TatraBankaPiseSepaXml()
        ' Format 6 (Tatra banka, list index 7): pain.001.001.03 from the firm's IBAN and Swift, a
        ' transfer an item with the payee's Czech IBAN, amount and symbols, count and sum in both headers.
        Value("UPDATE GLOBAL_BankovniUcty SET IBAN=N'CZ67 2600 0000 0025 0123 4567', Swift=N'CITICZPX' WHERE ID=" & Ucet)
        Dim ID = PrikazSeDvemaPolozkami()
        Dim ns As XNamespace = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"
        Dim Zprava = XDocument.Load(Exportovat(ID, 7)).Root.Element(ns + "CstmrCdtTrfInitn")
        Dim Platba = Zprava.Element(ns + "PmtInf")
        For Each Hlavicka In {Zprava.Element(ns + "GrpHdr"), Platba}
            Assert.Equal("2", Hlavicka.Element(ns + "NbOfTxs").Value)
            Assert.Equal("19360.00", Hlavicka.Element(ns + "CtrlSum").Value)
        Next
        Assert.Equal(CDate(Value("SELECT Datum_Splatnost FROM BANKA_Prikazy WHERE ID=@ID", ID)).ToString("yyyy-MM-dd"), Platba.Element(ns + "ReqdExctnDt").Value)
        Assert.Equal("CZ6726000000002501234567", Platba.Element(ns + "DbtrAcct").Value)
        Assert.Equal("CITICZPX", Platba.Element(ns + "DbtrAgt").Value)
        Assert.Equal({"CZ6508000000192000145399 1210.00 CZK /VS/1045/KS/0308 Dodavatel Banka", "CZ2003000000002001234567 18150.00 CZK /VS/20260303 "},
                     Platba.Elements(ns + "CdtTrfTxInf").Select(Function(t) t.Element(ns + "CdtrAcct").Value & " " & t.Descendants(ns + "InstdAmt").Single.Value & " " & t.Descendants(ns + "InstdAmt").Single.@Ccy & " " &
                                                                             t.Descendants(ns + "EndToEndId").Single.Value & " " & t.Descendants(ns + "Ustrd").SingleOrDefault?.Value))
    End Sub

    ''' <summary>
    ''' BANK_VYPIS, Tisk and in the print window (Tisk_Vypisy, the firm's account and this month)
    ''' BtnNahled on the print form that db/ gives print group 30: the preview lists the account's
    ''' statement item of the period, not last month's nor another account's.
    ''' </summary>
    <Fact>
    Public Sub BANK_VYPIS_PreviewListsTheAccountsItemsOfThePeriod()
        Value("UPDATE GLOBAL_BankovniUcty SET CisloUctu_System=N'2501234567' WHERE ID=" & Ucet)
        Dim Vypis = Insert("BANKA_Vypisy", "INSERT INTO BANKA_Vypisy (CisloUctu) VALUES (N'2501234567')")
        Dim Polozka = Function(Cislo As String, Datum As Date) Insert("BANKA_Vypisy_Polozky", "INSERT INTO BANKA_Vypisy_Polozky (ID_Vypis, CisloUctu, Datum_Splatnost, Castka) VALUES (" & Vypis & ", N'" & Cislo & "', '" & Datum.ToString("yyyyMMdd") & "', 100)")
        Dim Tistena = Polozka("2501234567", Date.Today)
        Polozka("2501234567", Date.Today.AddDays(1 - Date.Today.Day).AddDays(-1))
        Polozka("2509999999", Date.Today)
        Dim Nahled As List(Of Integer) = Nothing
        MainWindow.RunModule("BANK_VYPIS")
        Using F = Application.OpenForms.OfType(Of IxleZa.Banka.FrmSeznamVypisu).Last
            Modal(Of IxleZa.Banka.Tisk_Vypisy)(Sub() VydejkaEditorTests.ClickTool(Find(Of IxleZa.Banka.Synaptic_Banka_Vypisy)(F, "Synaptic_Banka_Vypisy1"), "Tisk"),
                                               Sub(d)
                                                   Find(Of Ixleza.Controls.IStandardButton)(d, "BtnNahled").PerformClick()
                                                   Nahled = VydejDokladyTests.Nahledu()
                                                   d.Close()
                                               End Sub)
        End Using
        Assert.Equal({Tistena}, Nahled)
    End Sub

    ''' <summary>
    ''' Runs Action, which opens a T modally; Fill gets the open dialog. A question that comes up
    ''' meanwhile is answered Yes, a message is closed.
    ''' </summary>
    Private Shared Sub Modal(Of T As Form)(Action As Action, Fill As Action(Of T))
        Dim Done As Boolean = False
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      Dim Tlacitka = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.Modal AndAlso Not TypeOf x Is T).SelectMany(Function(x) FindAll(Of Button)(x)).ToList
                                      Dim Ano = If(Tlacitka.FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse b.Text = "Yes"), Tlacitka.FirstOrDefault(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text = "OK"))
                                      If Ano IsNot Nothing Then Ano.PerformClick() : Return
                                      If Done Then Return
                                      Dim Dlg = Application.OpenForms.OfType(Of T).LastOrDefault()
                                      If Dlg Is Nothing OrElse Not Dlg.Visible Then Return
                                      Done = True
                                      Dlg.BeginInvoke(New MethodInvoker(Sub() Fill(Dlg)))
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Assert.True(Done)
    End Sub
End Class
