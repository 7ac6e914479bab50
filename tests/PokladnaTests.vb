' Cash-desk forms are exercised against a real database, with the rows each check needs written
' straight into the tables. The constructor sets an admin user, session, working state and main
' window before every test. Voucher inserts rows and records their IDs so that Dispose can delete
' them. Tests open forms with Open, read grids and labels by control name, and assert on the
' results. Modal windows would block the test thread, so they are answered from WinForms timers.
' VHlavnimOkne changes a stored user setting and the global language, so every test that calls it
' restores them with ZHlavnihoOkna in a Finally block.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Pokladna

''' <summary>
''' Menu keys PRIJMOVE_DOKLADY, VYDAJOVE_DOKLADY and POKLADNY_KNIHA and the tools Pokladna and
''' FMKontrola (IxleZa.Pokladna) through 017's own code on the SQL Server stand-in: the voucher
''' lists, the cash book with its balance, the user's till, the fiscal control list and an income
''' voucher's print preview on db/'s print form.
''' </summary>
<Collection("Start")>
Public Class PokladnaTests
    Implements IDisposable

    ''' <summary>
    ''' IDs of vouchers this test created, whether through Voucher or found after saving through a
    ''' dialog; Dispose deletes each one.
    ''' </summary>
    Private ReadOnly Vouchers As New List(Of Integer)
    ''' <summary>
    ''' Captured once per instance, so every voucher and date check in one test uses the same day,
    ''' even if the test runs past midnight.
    ''' </summary>
    Private ReadOnly Den As Date = Date.Today

    Public Sub New(Fixture As StartFixture)
        ' xUnit builds a new instance for each test, so this resets user 1 with the flag set True
        ' even after a test has switched to another user or cleared the flag.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, -1)
        Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_WORKING
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
    End Sub

    ''' <summary>
    ''' Order matters only for rows not tracked in Vouchers: opening balances written by the
    ''' carry-over form, till settings and the test cashiers.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each ID In Vouchers
            Value("DELETE FROM DOKLADY_PrijmoveDoklady WHERE ID=@ID", ID)
        Next
        ' Catches opening-balance rows whose purpose starts with "Počáteční stav " and carries
        ' more text. The bare "Počáteční stav" that Voucher inserts does not match, and the loop
        ' above removes it.
        Value("DELETE FROM DOKLADY_PrijmoveDoklady WHERE ID_Druh=9 AND Ucel LIKE N'Počáteční stav %'")
        Value("DELETE FROM SYSTEM_FiskalSetting WHERE Nazev LIKE 'Kasa.%'")
        Value("DELETE FROM UZIVATELE WHERE Prijmeni=N'Pokladní'")
    End Sub

#Region "Helpers"
    ''' <summary>A voucher of kind Druh (1 income, 2 expense, 4 transfer, 9 opening balance) in CZK.</summary>
    Private Function Voucher(Druh As Integer, Castka As Double, Ucel As String, Optional Datum As Date = Nothing, Optional IDUzivatel As Integer = 1, Optional IDUzivatel2 As Object = Nothing) As Integer
        ' An omitted Date arrives as its minimum value, which compares equal to Nothing, so it
        ' falls back to today. That minimum date can therefore never be passed explicitly.
        If Datum = Nothing Then Datum = Den
        Using cn = Core.NETCore.Database.Connection
            ' Castka fills both the amount and the base amount, with rate 1 and currency 1. The
            ' purpose is reused as the voucher number, and the voucher is stored signed.
            ' SCOPE_IDENTITY returns the new ID in the same batch.
            Dim cm As New SqlClient.SqlCommand("INSERT INTO DOKLADY_PrijmoveDoklady (ID_Druh, Castka, Castka_Zakladni, Kurz, Ucel, Cislo, ID_Mena, Datum, ID_Uzivatel, ID_Uzivatel_2, Podepsano) VALUES (@Druh, @Castka, @Castka, 1, @Ucel, @Ucel, 1, @Datum, @U, @U2, 1); SELECT SCOPE_IDENTITY()", cn)
            cm.Parameters.AddWithValue("@Druh", Druh)
            cm.Parameters.AddWithValue("@Castka", Castka)
            cm.Parameters.AddWithValue("@Ucel", Ucel)
            cm.Parameters.AddWithValue("@Datum", Datum)
            cm.Parameters.AddWithValue("@U", IDUzivatel)
            ' A parameter whose value is Nothing is not sent at all, so a missing second user
            ' becomes DBNull and is stored as NULL.
            cm.Parameters.AddWithValue("@U2", If(IDUzivatel2, DBNull.Value))
            ' SCOPE_IDENTITY yields a decimal, so it is converted to Integer before it is tracked.
            Dim ID = CInt(cm.ExecuteScalar)
            Vouchers.Add(ID)
            Return ID
        End Using
    End Function

    ''' <summary>
    ''' DoEvents lets the Load handlers and queued messages run, so the grids are filled before the
    ''' test reads them.
    ''' </summary>
    Private Shared Function Open(Of T As Form)(F As T) As T
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    Private Shared Function Ucely(Grd As UltraGrid) As List(Of String)
        ' Reads only top-level rows; a NULL purpose becomes an empty string through
        ' Convert.ToString.
        Return Grd.Rows.Cast(Of UltraGridRow).Select(Function(r) Convert.ToString(r.Cells("Ucel").Value)).ToList()
    End Function

    ''' <summary>
    ''' Builds the label text expected for an amount with the " Kč" suffix, using one pattern
    ''' everywhere so assertions compare strings rather than parsed numbers.
    ''' </summary>
    Private Shared Function Castka(Hodnota As Double) As String
        Return Format(Hodnota, "# ### ##0.00") & " Kč"
    End Function

    ''' <summary>The toolbar or menu item of Caption.</summary>
    Private Shared Function Tool(F As Control, Caption As String) As ToolStripItem
        ' First throws when no item carries exactly that caption, which fails the test with the
        ' missing tool.
        Return Strips(F).SelectMany(Function(s) Items(s.Items)).First(Function(i) i.Text = Caption)
    End Function

    Private Shared Function Strips(c As Control) As IEnumerable(Of ToolStrip)
        ' Walks the whole control tree depth-first. Strips nested in a child are yielded before
        ' the child itself if that child is a strip.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) Strips(x).Concat(If(TypeOf x Is ToolStrip, {DirectCast(x, ToolStrip)}, {})))
    End Function

    Private Shared Function Items(c As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        ' Yields each item, followed recursively by its drop-down items, so menu entries at any
        ' depth are found.
        Return c.Cast(Of ToolStripItem).SelectMany(Function(i) {i}.Concat(If(TypeOf i Is ToolStripDropDownItem, Items(DirectCast(i, ToolStripDropDownItem).DropDownItems), {})))
    End Function

    Private Shared Sub Kasa(Nazev As String, Hodnota As String)
        ' The delete before the insert keeps a single row per name. The name and value are
        ' concatenated into the SQL, so they must not contain a quote.
        Value("DELETE FROM SYSTEM_FiskalSetting WHERE Nazev='Kasa." & Nazev & "'; INSERT INTO SYSTEM_FiskalSetting (ComputerName, Nazev, Hodnota) VALUES ('" & Environment.MachineName & "', 'Kasa." & Nazev & "', '" & Hodnota & "')")
    End Sub

    Private Shared Function KasaHodnota(Nazev As String) As String
        ' Both a missing row and a NULL value come back as an empty string, which is what the
        ' unlock check relies on.
        Return Convert.ToString(Value("SELECT Hodnota FROM SYSTEM_FiskalSetting WHERE Nazev='Kasa." & Nazev & "'"))
    End Function

    ''' <summary>Runs Action and closes each modal window it opens; returns their count.</summary>
    Private Shared Function WithDialogs(Action As Action) As Integer
        ' Remembers windows already asked to close, so a window still visible while it closes is
        ' not counted twice.
        Dim Seen As New List(Of Form)
        ' A WinForms timer fires on the UI thread even while a modal loop started inside Action is
        ' pumping, which is how the dialogs are reached at all.
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      Dim Box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Seen.Contains(f))
                                      If Box Is Nothing Then Return
                                      Seen.Add(Box)
                                      ' The close is posted rather than called, so it runs after
                                      ' the tick handler returns, inside the dialog's own message
                                      ' loop.
                                      Box.BeginInvoke(New MethodInvoker(Sub() Box.Close()))
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        ' The number of distinct modal windows closed; the lock test expects exactly 1 message.
        Return Seen.Count
    End Function
#End Region

    <Fact>
    Public Sub PrijmoveDoklady_ListsTheIncomeVouchers()
        ' One voucher of each kind, so the list must filter by kind to pass both assertions.
        Voucher(1, 150, "Tržba hotově")
        Voucher(2, 40, "Nákup známek")
        Using F = Open(New FrmSeznam_PrijmoveDoklady)
            Dim Seznam = Ucely(Find(Of UltraGrid)(F, "Grd"))
            Assert.Contains("Tržba hotově", Seznam)
            Assert.DoesNotContain("Nákup známek", Seznam)
        End Using
    End Sub

    <Fact>
    Public Sub VydajoveDoklady_ListsTheExpenseVouchers()
        Voucher(1, 150, "Tržba hotově")
        Voucher(2, 40, "Nákup známek")
        Using F = Open(New FrmSeznam_VydajoveDoklady)
            Dim Seznam = Ucely(Find(Of UltraGrid)(F, "Grd"))
            Assert.Contains("Nákup známek", Seznam)
            Assert.DoesNotContain("Tržba hotově", Seznam)
        End Using
    End Sub

    <Fact>
    Public Sub PokladniKniha_ListsIncomeAndExpenseWithTheBalance()
        ' Dated 1 January of this year, so it counts as this year's opening balance.
        Voucher(9, 1000, "Počáteční stav", New Date(Den.Year, 1, 1))
        Voucher(1, 150, "Tržba hotově")
        Voucher(2, 40, "Nákup známek")
        Using F = Open(New FrmPokladniKniha)
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            ' Sorted because row order is not part of the check. Equality also requires that
            ' exactly these two rows appear. Expected balance: 1000 + 150 − 40 = 1110.
            Assert.Equal({"Nákup známek", "Tržba hotově"}, Ucely(Grd).OrderBy(Function(u) u))
            ' The balance: opening balance, plus income, less expense; the opening balance is no row.
            Assert.Equal(Castka(1110), Find(Of Control)(F, "LblCelkem").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Pokladna_TheTillShowsTheUsersVouchersAndBalance()
        Voucher(1, 150, "Tržba hotově")
        Voucher(2, 40, "Nákup známek")
        Using F = Open(New FrmPokladna)
            Dim Seznam = Ucely(Find(Of UltraGrid)(F, "Grd"))
            Assert.Contains("Tržba hotově", Seznam)
            Assert.Contains("Nákup známek", Seznam)
            ' There is no opening balance here, so the till shows 150 − 40 = 110 for user 1.
            Assert.Equal(Castka(110), Find(Of Control)(F, "LblCelkem").Text)
        End Using
    End Sub

    <Fact>
    Public Sub FMKontrola_SortsTheDaysVouchersByTheirFiscalPrint()
        Dim Tisknuto = Voucher(1, 150, "Tržba hotově")
        Voucher(1, 70, "Tržba netisknutá")
        ' Marks only the first voucher as written to the fiscal memory, so the written total is
        ' 150 and the unwritten total is 70.
        Value("UPDATE DOKLADY_PrijmoveDoklady SET PrintedOnFiskal=1, FiskalPrintDate=getdate() WHERE ID=@ID", Tisknuto)
        Using F = Open(New FMControlList)
            Dim Grd = Find(Of UltraGrid)(F, "IxleZaGrid1")
            ' Keyed by the id column; ToDictionary throws if the grid lists a voucher twice.
            Dim Stav = Grd.Rows.Cast(Of UltraGridRow).ToDictionary(Function(r) CInt(r.Cells("id").Value), Function(r) Convert.ToString(r.Cells("Stav").Value))
            Assert.Equal("Zapsáno", Stav(Tisknuto))
            ' These labels use the same digit pattern with a ",-" suffix instead of " Kč".
            Assert.Equal(Format(150, "# ### ##0.00") & ",-", Find(Of Control)(F, "lblFMWrited").Text)
            Assert.Equal(Format(70, "# ### ##0.00") & ",-", Find(Of Control)(F, "lblFMNotWritten").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Pokladna_ATransferLeavesTheSendersTillAndReachesTheReceivers()
        ' The surname Pokladní is what lets Dispose remove this user, since its ID is not tracked.
        Dim Prijemce = CInt(Value("INSERT INTO UZIVATELE (Jmeno, Prijmeni, Archivace, Je_Uzivatel, set_ID_Stredisko) VALUES (N'Eva', N'Pokladní', 0, 1, 1); SELECT SCOPE_IDENTITY()"))
        Voucher(1, 500, "Tržba hotově")
        ' Kind 4 from user 1 to the receiver, linked through ID_Uzivatel_2.
        Voucher(4, 200, "Převod Evě", IDUzivatel2:=Prijemce)
        Using F = Open(New FrmPokladna)
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            Dim Prevod = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) Convert.ToString(r.Cells("Ucel").Value) = "Převod Evě")
            Assert.Equal(200.0, CDbl(Prevod.Cells("Castka_Vydaj").Value))
            ' The sender's balance is 500 − 200 = 300, with the transfer shown in the expense
            ' column.
            Assert.Equal(Castka(300), Find(Of Control)(F, "LblCelkem").Text)
        End Using
        ' The receiver's own till holds the transfer as income.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(Prijemce, 1, -1, "Eva", "", False, "eva", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        ' The same transfer is seen by the receiver, who has no other vouchers, so the balance is
        ' just 200.
        Using F = Open(New FrmPokladna)
            Dim Prevod = Find(Of UltraGrid)(F, "Grd").Rows.Cast(Of UltraGridRow).Single(Function(r) Convert.ToString(r.Cells("Ucel").Value) = "Převod Evě")
            Assert.Equal(200.0, CDbl(Prevod.Cells("Castka_Prijem").Value))
            Assert.Equal(Castka(200), Find(Of Control)(F, "LblCelkem").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Pokladna_TheCashDrawerIsLockedByOneUserAtATime()
        ' Both settings are written for this machine so the till offers its drawer tools.
        Kasa("PouzivatPokladniSystem", "1")
        Kasa("InterfaceType", "1")
        Using F = Open(New FrmPokladna)
            ' Before any lock, the unlock tool is hidden.
            Assert.False(Tool(F, "Odblokovat kasu").Available)
            Tool(F, "Blokovat kasu").PerformClick()
            ' The lock stores the locking user's ID, here 1.
            Assert.Equal("1", KasaHodnota("Zamek"))
            Assert.True(Tool(F, "Odblokovat kasu").Available)
            Tool(F, "Otevřít pokladnu").PerformClick()
            Assert.NotEqual("", KasaHodnota("Otevreno"))
            Tool(F, "Odblokovat kasu").PerformClick()
            ' Unlocking empties the lock, or removes it; either reads back as an empty string.
            Assert.Equal("", KasaHodnota("Zamek"))
            ' Locked by someone else: the lock is refused with a message and stays theirs.
            Kasa("Zamek", "99")
            ' Another user's ID now holds the lock, so clicking Blokovat must show one message and
            ' leave "99" in place.
            Assert.Equal(1, WithDialogs(Sub() Tool(F, "Blokovat kasu").PerformClick()))
            Assert.Equal("99", KasaHodnota("Zamek"))
        End Using
    End Sub

    <Fact>
    Public Sub PokladniKniha_CarriesLastYearsBalanceIntoThisYearsOpeningBalance()
        Dim Rok = Den.Year
        Voucher(1, 500, "Tržba loni", New Date(Rok - 1, 6, 1))
        Voucher(2, 120, "Výdej loni", New Date(Rok - 1, 7, 1))
        ' Running the transfer twice checks that it is idempotent: the second run must not add a
        ' second opening balance.
        For Pokus = 1 To 2
            Using F = Open(New frmPrevodPS(Rok - 1, Rok))
                ' NButton is a label: a click is its OnClick.
                Dim Start = Find(Of Control)(F, "btnStart")
                ' OnClick is protected, so it is reached through reflection with the NonPublic and
                ' Instance flags.
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Start, {EventArgs.Empty})
                ' Waits up to 30 s for btnStart to be enabled again. The timeout ends the wait
                ' without failing; the count and amount checks below do the judging.
                Dim Konec = Now.AddSeconds(30)
                While Not Find(Of Control)(F, "btnStart").Enabled AndAlso Now < Konec
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                End While
            End Using
        Next
        ' Run twice, the opening balance is written once.
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY_PrijmoveDoklady WHERE ID_Druh=9 AND ID_Uzivatel=1 AND year(Datum)=@ID", Rok)))
        ' Last year's result, 500 − 120 = 380, becomes this year's opening balance.
        Assert.Equal(380.0, CDbl(Value("SELECT Castka FROM DOKLADY_PrijmoveDoklady WHERE ID_Druh=9 AND ID_Uzivatel=1 AND year(Datum)=@ID", Rok)))
    End Sub

    ''' <summary>Fills the open voucher dialog F: the partner found on its partner control, purpose and amount; OK saves it.</summary>
    Private Shared Sub Vyplnit(F As Form, Ucel As String, Castka As Double)
        ' Switches the dialog to the address-card link before the partner is searched by name.
        Find(Of RadioButton)(F, "OptVazbaAdrKarta").Checked = True
        Find(Of Ixleza.Partneri.ctlPartner)(F, "AX_Zakaznik1").Hledej("Partner Pokladna")
        Find(Of Control)(F, "Cbo_Ucel").Text = Ucel
        Find(Of Ixleza.Controls.INumericEditor)(F, "nm_Castka").Value = Castka
        ' DoEvents lets the save and close triggered by OK finish before the caller queries the
        ' table.
        Find(Of Infragistics.Win.Misc.UltraButton)(F, "BtnOK").PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub NovePrijmovyAVydajovyDoklad_JsouVPokladniKnize()
        ' PRIJMOVE_DOKLADY "Přijem" and VYDAJOVE_DOKLADY "Výdaj", through the voucher interface that
        ' MapClasses hands in, opened inside the main window (the user's setting): each voucher is
        ' written for the partner found on its dialog and shows in the cash book.
        Dim Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, ID_Vlastnik) VALUES (N'Partner Pokladna', 0, 1); SELECT SCOPE_IDENTITY()"))
        ' Keeps the previous language so the Finally block can restore it.
        Dim Jazyk = VHlavnimOkne()
        Try
            Using Seznam = Open(New FrmSeznam_PrijmoveDoklady)
                Tool(Seznam, "Přijem").PerformClick()
                ' Last picks the dialog opened by this click rather than any older one.
                Vyplnit(Application.OpenForms.OfType(Of Add_PrijmovyDoklad).Last, "Tržba 017", 150)
            End Using
            Using Seznam = Open(New FrmSeznam_VydajoveDoklady)
                Tool(Seznam, "Výdaj").PerformClick()
                Vyplnit(Application.OpenForms.OfType(Of Add_VydajovyDoklad).Last, "Nákup 017", 40)
            End Using
            For Each Ucel In {"Tržba 017", "Nákup 017"}
                ' Matching on both purpose and partner ID proves the partner from the dialog was
                ' stored. The purposes are fixed strings without quotes, so concatenating them
                ' into the SQL is harmless.
                Dim ID = Value("SELECT ID FROM DOKLADY_PrijmoveDoklady WHERE Ucel=N'" & Ucel & "' AND ID_Kontakt=@ID", Partner)
                Assert.NotNull(ID)
                Vouchers.Add(CInt(ID))
            Next
            ' Kinds 1 and 2 show which of the two dialogs wrote each voucher.
            Assert.Equal(1, CInt(Value("SELECT ID_Druh FROM DOKLADY_PrijmoveDoklady WHERE Ucel=N'Tržba 017'")))
            Assert.Equal(2, CInt(Value("SELECT ID_Druh FROM DOKLADY_PrijmoveDoklady WHERE Ucel=N'Nákup 017'")))
            Using F = Open(New FrmPokladniKniha)
                Dim Seznam = Ucely(Find(Of UltraGrid)(F, "Grd"))
                Assert.Contains("Tržba 017", Seznam)
                Assert.Contains("Nákup 017", Seznam)
            End Using
        Finally
            ZHlavnihoOkna(Jazyk)
            Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Partner)
        End Try
    End Sub

    ''' <summary>
    ''' Vouchers of a locked month open locked, income and expense alike, and an unsigned transfer
    ''' of another user's till opens read-only for a user who is no supervisor.
    ''' </summary>
    <Fact>
    Public Sub UzamceneAPrevodyCizichPokladen_NelzeUlozit()
        ' Both vouchers fall in March 2002, the month locked below.
        Dim Prijmovy = Voucher(1, 150, "Tržba uzamčená", New Date(2002, 3, 15))
        Dim Vydajovy = Voucher(2, 40, "Nákup uzamčený", New Date(2002, 3, 15))
        Dim Jiny = CInt(Value("INSERT INTO UZIVATELE (Jmeno, Prijmeni, Archivace, Je_Uzivatel, set_ID_Stredisko) VALUES (N'Eva', N'Pokladní', 0, 1, 1); SELECT SCOPE_IDENTITY()"))
        ' A transfer from the other user to user 1, then unsigned, so it belongs to another user's
        ' till.
        Dim Prevod = Voucher(4, 200, "Převod Evin", IDUzivatel:=Jiny, IDUzivatel2:=1)
        Value("UPDATE DOKLADY_PrijmoveDoklady SET Podepsano=0 WHERE ID=@ID", Prevod)
        ' Removed again in the Finally block so that other tests are not locked out.
        Value("INSERT INTO PERIODY_Uzamceni (Rok, Mesic) VALUES (2002, 3)")
        Dim Jazyk = VHlavnimOkne()
        Try
            PCLPokladniDoklady.GetInterface.Open(Prijmovy)
            Assert.False(Find(Of Control)(Application.OpenForms.OfType(Of Add_PrijmovyDoklad).Last, "BtnOK").Enabled)
            PCLPokladniDoklady.GetInterface.Open(Vydajovy)
            Assert.False(Find(Of Control)(Application.OpenForms.OfType(Of Add_VydajovyDoklad).Last, "BtnOK").Enabled)
            ' Same user 1, with the flag the constructor sets now False, so the transfer is opened
            ' without that flag.
            Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", False, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
            PCLPokladniDoklady.GetInterface.Open(Prevod)
            Assert.False(Find(Of Control)(Application.OpenForms.OfType(Of Add_Prevod_do).Last, "BtnOK").Enabled)
        Finally
            ZHlavnihoOkna(Jazyk)
            Value("DELETE FROM PERIODY_Uzamceni WHERE Rok=2002 AND Mesic=3")
        End Try
    End Sub

    ''' <summary>
    ''' The voucher interface as MapClasses hands it in, the user's setting that opens windows inside
    ''' the main window and the language the start sets after login (the dialogs' texts are looked up
    ''' in it); gives the language before, which ZHlavnihoOkna sets back with the setting.
    ''' </summary>
    Private Shared Function VHlavnimOkne() As Ixleza.Controls.TSaver.Languages
        ' Registers the voucher interface, switches the user setting in memory and in its stored
        ' row, and returns the old language through the function name before switching to Czech.
        Core.NETCore.Pokladna.PokladniDoklad.SetNew(PCLPokladniDoklady.GetInterface)
        Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(1)
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='1' WHERE SET_ID=30000010 AND SET_IDUser=1")
        VHlavnimOkne = Ixleza.Controls.TSaver.ActiveLanguage
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
    End Function

    Private Shared Sub ZHlavnihoOkna(Jazyk As Ixleza.Controls.TSaver.Languages)
        ' Undoes both the language and the stored setting that VHlavnimOkne changed.
        Ixleza.Controls.TSaver.ActiveLanguage = Jazyk
        Value("UPDATE GLOBAL_Setting_User SET SET_VALUE='0' WHERE SET_ID=30000010 AND SET_IDUser=1")
    End Sub

    ''' <summary>
    ''' PRIJMOVE_DOKLADY, an income voucher opened from the list (Otevřít, Add_PrijmovyDoklad), Tisk and
    ''' in the print window (Tisk_PrijmovyDoklad) the preview on the print form that db/ gives print
    ''' group 20: it lists that voucher and not another one.
    ''' </summary>
    <Fact>
    Public Sub PrijmoveDoklady_PreviewOfAVoucherShowsThatVoucher()
        Dim Tisknuty = Voucher(1, 150, "Tržba náhled")
        ' A second income voucher, so a preview of every voucher would fail the comparison.
        Voucher(1, 60, "Tržba jiná")
        ' Stays Nothing if the print window never appears, which makes the final assertion fail.
        Dim Nahled As List(Of Integer) = Nothing
        Dim Jazyk = VHlavnimOkne()
        Try
            Using Seznam = Open(New FrmSeznam_PrijmoveDoklady)
                Dim Grd = Find(Of UltraGrid)(Seznam, "Grd")
                ' Single throws unless exactly one row carries that ID.
                Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = Tisknuty).Selected = True
                Tool(Seznam, "Otevřít").PerformClick()
                ' Tisk opens the print window modally; once shown it previews and is closed.
                Using Tick As New Timer With {.Interval = 100}
                    AddHandler Tick.Tick, Sub()
                                              Dim Tisk = Application.OpenForms.OfType(Of Tisk_PrijmovyDoklad).FirstOrDefault(Function(f) f.Visible)
                                              ' The Nahled guard makes the preview run only once,
                                              ' even though the timer keeps ticking until the
                                              ' click returns.
                                              If Tisk Is Nothing OrElse Nahled IsNot Nothing Then Return
                                              Klik(Find(Of Control)(Tisk, "btnPreview"))
                                              Nahled = VydejDokladyTests.Nahledu()
                                              ' Closing the modal print window lets btnTisk's
                                              ' PerformClick return and the Using blocks end.
                                              Tisk.Close()
                                          End Sub
                    Tick.Start()
                    Find(Of Ixleza.Controls.IStandardButton)(Application.OpenForms.OfType(Of Add_PrijmovyDoklad).Last, "btnTisk").PerformClick()
                End Using
            End Using
        Finally
            ZHlavnihoOkna(Jazyk)
        End Try
        Assert.Equal({Tisknuty}, Nahled)
    End Sub
End Class
