Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' 042 Pohledavky on the SQL Server stand-in, on two partners with an unpaid issued invoice long
''' past its due date (the second partly paid): the debtors' list (NEPLATICI) with its generator of
''' claims, the claim packages' list (NEPLATIC_BALIKY) creating packages with the automat's planned
''' step, and a package refused without its partner.
''' </summary>
<Collection("Start")>
Public Class PohledavkyTests
    Implements IDisposable

    Private ReadOnly Partneri As New List(Of Integer)
    Private ReadOnly PosledniBalik As Integer

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.PohledavkyBaliky.BalikPohledavek.SetNew(IxleZa.Pohledavky.PCLBalikyPohledavek.GetInterface)
        PosledniBalik = CInt(Value("SELECT isnull(max(ID),0) FROM DOKLADY_Pohledavky_Baliky"))
        For Each p In {Tuple.Create("Test 042 Alfa", 1000.0, 0.0), Tuple.Create("Test 042 Beta", 500.0, 200.0)}
            Dim ID = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (N'" & p.Item1 & "', 0); SELECT SCOPE_IDENTITY()"))
            Partneri.Add(ID)
            Dim Faktura = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Datum_Splatnost, Cislo_Dokladu, ID_Kontakt, ID_Stredisko, ID_Mena, Castka, Castka_Cizi, Je_Uhrazeno) " &
                                     "VALUES (2, 1, dateadd(day, -90, getdate()), dateadd(day, -60, getdate()), N'FV042-" & Partneri.Count & "', @ID, 1, 1, " & p.Item2 & ", " & p.Item2 & ", 0); SELECT SCOPE_IDENTITY()", ID))
            If p.Item3 > 0 Then Value("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka) VALUES (@ID, getdate(), " & p.Item3 & ")", Faktura)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(IxleZa.Pohledavky.FrmSeznamNeplaticu).Assembly Then f.Dispose()
        Next
        ' Packages made here (also of others' overdue invoices) are removed and their invoices freed.
        Dim Baliky As New DataTable
        Using cn = Core.NETCore.Database.Connection
            Baliky.Load(New SqlClient.SqlCommand("SELECT ID FROM DOKLADY_Pohledavky_Baliky WHERE ID>" & PosledniBalik, cn).ExecuteReader)
        End Using
        For Each r As DataRow In Baliky.Rows
            Core.NETCore.PohledavkyBaliky.BalikPohledavek.Delete(CInt(r("ID")))
        Next
        Value("DELETE FROM DOKLADY_Pohledavky_Automat; DELETE FROM DOKLADY_Pohledavky_CIS_Reseni")
        For Each ID In Partneri
            Value("DELETE FROM DOKLADY_Uhrady WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=@ID)", ID)
            Value("DELETE FROM DOKLADY WHERE ID_Kontakt=@ID", ID)
            Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", ID)
        Next
    End Sub

    ''' <summary>Clicks the tool Key of the list's toolbar, as a click on the toolbar does.</summary>
    Private Shared Sub ClickTool(Seznam As Control, Key As String)
        Dim Bar = DirectCast(Seznam.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Seznam), UltraToolbarsManager)
        GetType(UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    Private Shared Function Radek(Grid As UltraGrid, Nazev As String) As UltraGridRow
        Return Grid.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CStr(r.Cells("Nazev_Firmy").Value & "") = Nazev)
    End Function

    <Fact>
    Public Sub NeplaticiZGeneratoru()
        ' NEPLATICI: the generator makes one claim (document type 6) per debtor and puts the
        ' overdue invoice in it, for what is left to pay of it; the list then shows both debtors.
        Dim F As New IxleZa.Pohledavky.FrmSeznamNeplaticu
        F.Show()
        Application.DoEvents()
        Dim Seznam = Find(Of IxleZa.Pohledavky.Synaptic_Neplatici_Seznam)(F, "Synaptic_Neplatici_Seznam1")
        ClickTool(Seznam, "Gener")
        Dim G = Application.OpenForms.OfType(Of IxleZa.Pohledavky.FrmGenerator).Single
        Find(Of Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)(G, "DT_Start").Value = Now.Date.AddDays(-100)
        Find(Of Button)(G, "BtnStart").PerformClick()
        ' The progress bar ends full, its range the count of debtors.
        Dim Prubeh = Find(Of Infragistics.Win.UltraWinProgressBar.UltraProgressBar)(G, "UP1")
        Assert.Equal(Prubeh.Value, Prubeh.Maximum)
        For Each ID In Partneri
            Dim Pohledavka = CInt(Value("SELECT ID FROM DOKLADY WHERE ID_TypDokladu=6 AND ID_Kontakt=@ID", ID))
            Assert.Equal(Pohledavka, CInt(Value("SELECT ID_Pohledavka FROM DOKLADY WHERE ID_TypDokladu=2 AND ID_Kontakt=@ID", ID)))
        Next
        Seznam.Nacist()
        Dim Grid = Find(Of UltraGrid)(Seznam, "Grd")
        Assert.Equal(1000.0, CDbl(Radek(Grid, "Test 042 Alfa").Cells("Castka_Fakturovano").Value))
        Assert.Equal(300.0, CDbl(Radek(Grid, "Test 042 Beta").Cells("Castka_Fakturovano").Value))
        Assert.Equal(1, CInt(Radek(Grid, "Test 042 Beta").Cells("PocetBaliku").Value))
    End Sub

    <Fact>
    Public Sub BalikyAutomaticky()
        ' NEPLATIC_BALIKY: CreateAutomatic makes a package per debtor with its overdue invoice, its
        ' amounts and the automat's first step planned a week ahead.
        Dim Upominka = CInt(Value("INSERT INTO DOKLADY_Pohledavky_CIS_Reseni (Nazev, Barva) VALUES (N'Upomínka', 0); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO DOKLADY_Pohledavky_Automat (ID_Reseni, DobaCekani, TypCekani, SortIndex) VALUES (@ID, 7, 1, 1)", Upominka)
        Dim F As New IxleZa.Pohledavky.FrmSeznamPohledavek
        F.Show()
        Application.DoEvents()
        Dim Seznam = Find(Of IxleZa.Pohledavky.Synaptic_Pohledavky_Seznam)(F, "Synaptic_Pohledavky_Seznam1")
        ClickTool(Seznam, "CreateAutomatic")
        ClickTool(Seznam, "Aktualizovat")
        Dim Grid = Find(Of UltraGrid)(Seznam, "Grd")
        Dim Beta = Radek(Grid, "Test 042 Beta")
        Assert.NotNull(Radek(Grid, "Test 042 Alfa"))
        Assert.Equal(500.0, CDbl(Beta.Cells("Castka_Celkova").Value))
        Assert.Equal(300.0, CDbl(Beta.Cells("Castka_ZbyvaUhradit").Value))
        Assert.Equal("Částečně", CStr(Beta.Cells("Uhrazeno").Value))
        Assert.Equal(1, CInt(Beta.Cells("PocetJednani").Value))
        Assert.Equal(Now.Date.AddDays(7), CDate(Beta.Cells("Datum_Ukolu").Value).Date)
        ' A second run finds no invoice left outside a package.
        Assert.Equal(0, Core.NETCore.PohledavkyBaliky.BalikPohledavek.CreateAutomatic(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, False))
    End Sub

    <Fact>
    Public Sub BalikBezPartneraSeNeulozi()
        ' The package's card refuses OK without a partner; with the partner it saves under a number.
        Dim ID = CInt(Value("INSERT INTO DOKLADY_Pohledavky_Baliky (Datum, ID_Stredisko, ID_Mena) VALUES (getdate(), 1, 1); SELECT SCOPE_IDENTITY()"))
        Using Karta As New IxleZa.Pohledavky.frmBalikPohledavek(ID, True)
            Karta.Show()
            Dim Zprava As Boolean
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          Dim m = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x IsNot Karta AndAlso x.Modal AndAlso x.Visible)
                                          If m Is Nothing Then Return
                                          Zprava = True
                                          m.DialogResult = DialogResult.OK
                                      End Sub
                Tick.Start()
                Find(Of Button)(Karta, "BtnOK").PerformClick()
                Tick.Stop()
            End Using
            Assert.True(Zprava)
            Assert.True(Karta.Visible)
            Find(Of Ixleza.Partneri.ctlPartner)(Karta, "AX_Zakaznik1").IDKontakt = Partneri(0)
            Find(Of Button)(Karta, "BtnOK").PerformClick()
        End Using
        Assert.Equal(Partneri(0), CInt(Value("SELECT ID_Partner FROM DOKLADY_Pohledavky_Baliky WHERE ID=@ID", ID)))
        Assert.NotEqual("", CStr(Value("SELECT isnull(Cislo,'') FROM DOKLADY_Pohledavky_Baliky WHERE ID=@ID", ID)))
    End Sub
End Class
