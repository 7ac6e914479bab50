' Runs the accounting screens the way a user does and checks what they show or write. Each test
' puts rows into the database with SQL, opens a screen either directly or through the main
' window's module key, works its toolbars, dialogs and grids, and then checks grid cells or the
' rows the screen saved. Modal dialogs and message boxes are handled by WinForms timers started
' before the click that opens them, because such a timer keeps ticking inside the modal message
' loop. Each of these helpers asserts that its handler actually ran. The constructor and Dispose
' set up and remove the shared test accounts, and each test removes its own other rows in a
' Finally block.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Ucto

''' <summary>
''' 028 accounting, each screen opened as MainForm's RunModuleInternal opens its menu key and
''' driven through its own controls on the SQL Server stand-in: journal entries entered through
''' the journal's own dialog, listed, summed and checked, and the other accounting screens on them.
''' </summary>
<Collection("Start")>
Public Class UctoTests
    Implements IDisposable

    ''' <summary>
    ''' IDs of the chart-of-accounts rows this class inserts. The constructor adds 311901 and
    ''' 604901, and some tests append their own accounts here so that Dispose deletes them as well.
    ''' Ucty.Last is always the account added most recently.
    ''' </summary>
    Private ReadOnly Ucty As New List(Of Integer)
    Private ReadOnly Zapisy As New List(Of Integer)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test and Dispose runs
    ''' after it. The Start collection shares StartFixture among its classes and does not run their
    ''' tests in parallel.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        ' The opened screens read the user, the main window and the connection from these shared
        ' settings. They are set again for every test.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        ' The seeded company, as the application framework sets it after the login.
        Core.CurrentConnection.mdCurrent.IDProvozovna = 1
        ' These are the receivable and revenue accounts the journal tests post to. The journal
        ' dialog, the grids and the cleanup queries all find them by the numbers 311901 and
        ' 604901.
        Ucty.Add(CInt(Value("INSERT INTO UCTO_Predkontace (Cislo, Nazev, ID_TypUctu) VALUES ('311901', N'Odběratelé test', 1); SELECT SCOPE_IDENTITY()")))
        Ucty.Add(CInt(Value("INSERT INTO UCTO_Predkontace (Cislo, Nazev, ID_TypUctu) VALUES ('604901', N'Tržby test', 4); SELECT SCOPE_IDENTITY()")))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Journal rows are matched by their bare account numbers on either side. Any entry that
        ' touches a test account goes, whether it was typed in, seeded or generated, and this
        ' happens before the accounts themselves are deleted.
        Value("DELETE FROM UCTO_Denik WHERE UCT_MD_Raw IN ('311901', '604901') OR UCT_DL_Raw IN ('311901', '604901')")
        For Each ID In Ucty
            Value("DELETE FROM UCTO_Predkontace WHERE ID=@ID", ID)
        Next
    End Sub

#Region "Helpers"
    ''' <summary>
    ''' Shows the form modelessly and pumps the message queue once. Its Load handler and first data
    ''' binding have then run before the test reads a grid.
    ''' </summary>
    Private Shared Function Open(Of T As Form)(F As T) As T
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>Clicks the shown toolbar or toolbar menu item with this caption, as the user does.</summary>
    Private Shared Sub ClickTool(C As Control, Caption As String)
        ' Collects every item of every ToolStrip anywhere under C, however deeply the strip sits
        ' in panels or user controls.
        Dim Items As New List(Of ToolStripItem)
        For Each s In All(C).OfType(Of ToolStrip)()
            Items.AddRange(s.Items.Cast(Of ToolStripItem))
        Next
        ' and those of the toolbars' menus
        For i = 0 To Integer.MaxValue
            ' Items grows while it is walked, so the loop bound is left open and the exit compares
            ' against Count on each pass. A To Items.Count - 1 bound would be read only once, and
            ' the drop-down items appended during the walk would be skipped, sub-menus of
            ' sub-menus among them.
            If i >= Items.Count Then Exit For
            If TypeOf Items(i) Is ToolStripDropDownItem Then Items.AddRange(DirectCast(Items(i), ToolStripDropDownItem).DropDownItems.Cast(Of ToolStripItem))
        Next
        ' First throws when no enabled item has exactly this caption, and that fails the test. A
        ' disabled item with the same text is passed over. DoEvents then lets the messages the
        ' click queued be handled.
        Items.First(Function(i) i.Text = Caption AndAlso i.Enabled).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Walks C's control tree depth first and yields each control before its children. C itself is
    ''' not yielded.
    ''' </summary>
    Private Shared Iterator Function All(C As Control) As IEnumerable(Of Control)
        For Each Ch As Control In C.Controls
            Yield Ch
            For Each D In All(Ch)
                Yield D
            Next
        Next
    End Function

    ''' <summary>Runs Action, which opens a dialog (the journal entry dialog ...) modally; Fill gets the open dialog.</summary>
    Private Shared Sub WithDialog(Of T As Form)(Action As Action, Fill As Action(Of T))
        ' Timer here is the WinForms timer, and its Tick is raised by the UI thread's message
        ' loop. A ShowDialog inside Action runs its own loop, so Tick still fires while Action is
        ' blocked. The tick fills the dialog, the dialog's confirmation ends ShowDialog, and
        ' Action returns.
        Dim Done As Boolean = False
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' Done keeps Fill to a single call, even if the dialog stays
                                      ' open for several more ticks.
                                      If Done Then Return
                                      ' The newest open form of type T is used, and only once it
                                      ' is visible, so a dialog still being built is never filled.
                                      Dim Dlg = Application.OpenForms.OfType(Of T).LastOrDefault()
                                      If Dlg Is Nothing OrElse Not Dlg.Visible Then Return
                                      Done = True
                                      Fill(Dlg)
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        ' Fails when no visible T appeared while Action ran, so a click that opened nothing fails
        ' here instead of passing silently.
        Assert.True(Done)
    End Sub

    ''' <summary>Fills the entry dialog (date, MD and DAL account by number, amount, text) and confirms it.</summary>
    Private Shared Function Zapis(Datum As Date, MD As String, DL As String, Castka As Decimal, Text As String) As Action(Of Core.EditorZaznamu)
        ' The returned handler fits WithDialog(Of EditorZaznamu). It fills the dialog's controls
        ' by name and then clicks BtnOK, as the user would.
        Return Sub(Dlg)
                   Find(Of DateTimePicker)(Dlg, "Datum").Value = Datum
                   For Each Pole In {"MD", "DL"}
                       Dim Cbo = Find(Of ComboBox)(Dlg, Pole)
                       ' The account boxes hold KeyValuePair items, and the first item whose text
                       ' starts with the given account number is picked. First throws when no item
                       ' offers that account.
                       Cbo.SelectedItem = Cbo.Items.Cast(Of KeyValuePair(Of Integer, String)).First(Function(p) p.Value.StartsWith(If(Pole = "MD", MD, DL)))
                   Next
                   ' Decimal.ToString uses the current culture. The amounts used here are whole,
                   ' so 1500D gives 1500 and no decimal separator ever reaches the text box.
                   Find(Of TextBox)(Dlg, "Castka").Text = Castka.ToString()
                   Find(Of TextBox)(Dlg, "Text").Text = Text
                   Find(Of Button)(Dlg, "BtnOK").PerformClick()
               End Sub
    End Function

    ''' <summary>Runs Action, which asks whether to delete, and answers Yes.</summary>
    Private Shared Sub Confirm(Action As Action)
        Dim Answered As Boolean = False
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      If Answered Then Return
                                      ' OpenForms is copied first because clicking Yes can close
                                      ' the box, which would change the collection during the
                                      ' loop.
                                      For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          ' Only visible forms whose type name contains MessageBox
                                          ' are considered. A native Win32 message box is not a
                                          ' Form and never shows up in OpenForms.
                                          If Not f.GetType().Name.Contains("MessageBox") OrElse Not f.Visible Then Continue For
                                          ' The Yes button is found by its DialogResult, or by its
                                          ' text in English or Czech with the & mnemonic marker
                                          ' removed.
                                          Dim Yes = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse {"Yes", "Ano"}.Contains(b.Text.Replace("&", "")))
                                          If Yes IsNot Nothing Then Answered = True : Yes.PerformClick()
                                      Next
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        ' Fails when no box with a Yes button appeared while Action ran.
        Assert.True(Answered)
        ' Pending messages run after the answer, so the list can react to the deletion before the
        ' test reads it.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs Action, which opens a transfer dialog T modally; Fill sets it up, its start button (a label) is
    ''' clicked, the message "Převod je dokončen." is confirmed and the dialog closed.
    ''' </summary>
    Private Shared Sub Prevod(Of T As Form)(Action As Action, Fill As Action(Of T))
        ' Stav moves 0 → 1 → 2 → 3: the dialog is filled and started, the message box is answered,
        ' then the dialog is closed. Zprava keeps the box's text for the final check.
        Dim Stav As Integer = 0, Zprava As String = ""
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' A tick does nothing until a visible T is open. The box is
                                      ' the first visible form whose type name contains
                                      ' MessageBox, and it is Nothing while none is open.
                                      Dim Dlg = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                      If Dlg Is Nothing Then Return
                                      Dim Box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name.Contains("MessageBox"))
                                      If Stav = 0 Then
                                          Stav = 1
                                          Fill(Dlg)
                                          ' btnSpustit has no PerformClick, so Control's protected
                                          ' OnClick is called by reflection, which raises Click
                                          ' the way a mouse click does. Stav becomes 1 before Fill
                                          ' and the click. If the transfer shows its box before
                                          ' Click returns, later ticks run inside that box's loop
                                          ' and take the next branch rather than starting the
                                          ' transfer again.
                                          GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of Control)(Dlg, "btnSpustit"), {EventArgs.Empty})
                                      ElseIf Stav = 1 AndAlso Box IsNot Nothing Then
                                          ' The text is read from the box's non-public msgbox_text
                                          ' field. If the box type has no such field, ?. yields
                                          ' Nothing and the final message check fails.
                                          Stav = 2
                                          Zprava = CStr(Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Box))
                                          ' Clicks the box's first button, whichever button that
                                          ' is.
                                          Box.Controls.OfType(Of Button).First().PerformClick()
                                      ElseIf Stav = 2 AndAlso Box Is Nothing Then
                                          ' The dialog is closed only once no box is left, and
                                          ' that Close is what lets the ShowDialog inside Action
                                          ' return.
                                          Stav = 3
                                          Dlg.Close()
                                      End If
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        ' A value of 3 means all three steps ran. The text must then match the transfer's
        ' completion message exactly.
        Assert.Equal(3, Stav)
        Assert.Equal("Převod je dokončen.", Zprava)
    End Sub

    ''' <summary>
    ''' Returns a list copy of the grid's top-level rows, so LINQ queries and asserts work on a
    ''' fixed snapshot.
    ''' </summary>
    Private Shared Function Rows(Grd As UltraGrid) As List(Of UltraGridRow)
        Return Grd.Rows.Cast(Of UltraGridRow).ToList()
    End Function
#End Region

    ''' <summary>
    ''' The Nová tool opens the journal's entry dialog, and Zapis fills it with today's 1500 entry.
    ''' The grid is read once the dialog has returned, and Single fails if the entry is missing or
    ''' listed twice.
    ''' </summary>
    <Fact>
    Public Sub UCTO_DENIK_AnEntryEnteredInTheJournalIsListed()
        Using F = Open(New FrmDenikUcetnichOperaci)
            WithDialog(Sub() ClickTool(F, "Nová"), Zapis(Now.Date, "311901", "604901", 1500D, "Faktura test"))
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            Dim R = Rows(Grd).Single(Function(x) x.Cells("UCT_MD").Value & "" = "311901")
            Assert.Equal("604901", R.Cells("UCT_DL").Value & "")
            Assert.Equal(1500D, CDec(R.Cells("UCT_MD_Castka").Value))
            ' NazevDL is the credit account's name, and Tržby test is the name the constructor
            ' gave 604901.
            Assert.Equal("Tržby test", R.Cells("NazevDL").Value & "")
            Assert.Equal("Faktura test", R.Cells("PopisPolozky").Value & "")
        End Using
    End Sub

    <Fact>
    Public Sub UCTO_DENIK_SUMY_EntriesOfOneDayAndAccountsAreSummedIntoOneRow()
        Using F = Open(New FrmDenikUcetnichOperaci_sumy)
            ' Two invoices post 311901 against 604901, and a credit note posts the other way
            ' round, all dated today.
            WithDialog(Sub() ClickTool(F, "Nová"), Zapis(Now.Date, "311901", "604901", 1000D, "Faktura 1"))
            WithDialog(Sub() ClickTool(F, "Nová"), Zapis(Now.Date, "311901", "604901", 500D, "Faktura 2"))
            WithDialog(Sub() ClickTool(F, "Nová"), Zapis(Now.Date, "604901", "311901", 200D, "Dobropis"))
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            ' Single fails unless the two invoices share one row: 1000 + 500 = 1500 on the debit
            ' side of 311901. The reversed 200 gets its own row, keyed by 604901 on the debit
            ' side, and is read from the credit amount column.
            Dim R = Rows(Grd).Single(Function(x) x.Cells("UCT_MD").Value & "" = "311901")
            Assert.Equal(1500D, CDec(R.Cells("UCT_MD_Castka").Value))
            Assert.Equal(200D, CDec(Rows(Grd).Single(Function(x) x.Cells("UCT_MD").Value & "" = "604901").Cells("UCT_DL_Castka").Value))
        End Using
    End Sub

    <Fact>
    Public Sub UCTO_KONTROLADOKLADU_ADocumentsEntriesAndBalancesShowOnSelection()
        Dim Doklad = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum, ID_Kontakt) VALUES ('FV-UCTO-1', getdate(), -5); SELECT SCOPE_IDENTITY()"))
        Try
            ' Both entries debit 311901 and credit 604901 for this document, for 800 + 200.
            Value("INSERT INTO UCTO_Denik (ID_Doklad, Datum, UCT_MD, UCT_MD_Raw, UCT_DL, UCT_DL_Raw, UCT_MD_Castka, UCT_DL_Castka, Castka, Text) VALUES " &
                  "(@ID, getdate(), '000-000-311901-000', '311901', '000-000-604901-000', '604901', 800, 800, 800, N'Tržba'), " &
                  "(@ID, getdate(), '000-000-311901-000', '311901', '000-000-604901-000', '604901', 200, 200, 200, N'Doprava')", Doklad)
            Using F = Open(New FrmKontrolaUctovani)
                Dim Seznam = Find(Of Core.Seznam_Doklady)(F, "Seznam_Doklady1")
                ' Selecting the document's row in the list is what fills the two panes the test
                ' reads. DoEvents lets that selection handling run first.
                Rows(Seznam.Grd).Single(Function(x) CInt(x.Cells("ID").Value) = Doklad).Selected = True
                Application.DoEvents()
                Dim Likvidace = Find(Of Core.NETCore.Accounting.GUI.Ucto_Denik_Likvidace)(F, "Ucto_Denik_Likvidace1")
                ' The texts are sorted before comparing, so the pane's row order does not matter.
                Assert.Equal({"Doprava", "Tržba"}, Rows(Likvidace.Grd).Select(Function(x) x.Cells("Text").Value & "").OrderBy(Function(x) x).ToArray())
                Dim Zustatky = Find(Of Core.NETCore.Accounting.GUI.Ucto_Denik_Zustatky)(F, "Ucto_Denik_Zustatky1")
                ' The test expects 311901 to show its 800 + 200 = 1000 on the debit side as +1000,
                ' and 604901, holding the same amount on the credit side, as -1000.
                Assert.Equal(1000D, CDec(Rows(Zustatky.Grd).Single(Function(x) x.Cells("Ucet").Value & "" = "311901").Cells("Zustatek").Value))
                Assert.Equal(-1000D, CDec(Rows(Zustatky.Grd).Single(Function(x) x.Cells("Ucet").Value & "" = "604901").Cells("Zustatek").Value))
            End Using
        Finally
            ' Only the document is removed here. Its journal entries name the test accounts, so
            ' Dispose removes them.
            Value("DELETE FROM DOKLADY WHERE ID=@ID", Doklad)
        End Try
    End Sub

    ''' <summary>UCTO_NASTROJE from the main window: year Rok and month Mesic chosen, the boxes Volby checked, Start clicked.</summary>
    Private Shared Sub Nastroje(Rok As Integer, Mesic As Integer, ParamArray Volby As String())
        ' RunModule opens the tools as a child of the main window, the way the menu does. The
        ' newest frmNastroje child is the one just opened, and Using disposes it when the run is
        ' over.
        MainWindow.RunModule("UCTO_NASTROJE", True)
        Using F = MainWindow.MdiChildren.OfType(Of frmNastroje).Last
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "cboRok").Value = Rok
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "CboMesic").Value = Mesic
            For Each Volba In Volby
                Find(Of Ixleza.Controls.IStandardCheckBox)(F, Volba).Checked = True
            Next
            ' BtnStart is clicked after the period and the boxes are set. DoEvents lets the queued
            ' work finish before the caller reads the database.
            Find(Of Ixleza.Controls.IStandardButton)(F, "BtnStart").PerformClick()
            Application.DoEvents()
        End Using
    End Sub

    ''' <summary>
    ''' An invoice of December 2026 (ID_TypDokladu 2 issued, 1 received) taxable on the 15th, in that
    ''' accounting month, with a line of 2 pieces at 150 at each rate of Sazby, as the item dialogs write it.
    ''' </summary>
    Private Shared Function Faktura(Typ As Integer, Cislo As String, ParamArray Sazby As Integer()) As Integer
        ' Dates are written as yyyymmdd text, which SQL Server reads the same way under any
        ' language setting. The document is dated the 14th and taxable on the 15th, so the asserts
        ' can tell which of the two dates a VAT entry takes.
        Dim ID = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Cislo_Dokladu, Datum, Datum_ZdanPlneni, UCT_Mesic, UCT_Rok) VALUES (" & Typ & ", 1, '" & Cislo & "', '20261214', '20261215', 12, 2026); SELECT SCOPE_IDENTITY()"))
        For Each Sazba In Sazby
            ' Each line is 2 × 150 = 300 net, with VAT of 3 × Sazba, that is 300 × Sazba / 100: 63
            ' at 21 % and 36 at 12 %.
            Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, Mnozstvi_Vydej, Cena_MJ, DPHSazba, Cena_Celkem_PoSleve, Cena_Celkem_DPH) VALUES (@ID, 2, 150, " & Sazba & ", 300, " & 3 * Sazba & ")", ID)
        Next
        Return ID
    End Function

    ''' <summary>The document's VAT entries at rate Sazba: line|base|tax|date, joined by ;.</summary>
    Private Shared Function ZapisyDPH(Doklad As Integer, Sazba As Integer) As String
        Dim Radky As New List(Of String)
        Using cn = Core.NETCore.Database.Connection
            ' Style 104 writes the date as dd.mm.yyyy, and a decimal keeps its column's scale, so
            ' a row reads like 1|300.00|63.00|15.12.2026. When the document has no entry at that
            ' rate, the result is an empty string.
            Dim cm As New SqlClient.SqlCommand("SELECT convert(varchar(10), ID_Radek) + '|' + convert(varchar(20), Zaklad) + '|' + convert(varchar(20), Dan) + '|' + convert(varchar(10), Datum, 104) FROM UCTO_DPH WHERE ID_Doklad=@ID AND Sazba=" & Sazba, cn)
            cm.Parameters.AddWithValue("@ID", Doklad)
            Using r = cm.ExecuteReader()
                While r.Read()
                    Radky.Add(r.GetString(0))
                End While
            End Using
        End Using
        Return String.Join(";", Radky)
    End Function

    <Fact>
    Public Sub UCTO_NASTROJE_RepostingAMonthsIssuedInvoiceFilesItsVatOnTheOutputLineOfTheReturn()
        ' One issued line at 21 %, with a base of 300 and tax of 63.
        Dim Doklad = Faktura(2, "FA-DPH-53", 21)
        Dim Vykaz As Integer = -1
        Try
            Nastroje(2026, 12, "chkVydaneDoklady", "chkDPHVydaneDoklady")
            Assert.Equal("1|300.00|63.00|15.12.2026", ZapisyDPH(Doklad, 21))
            Vykaz = SestavaDPH(1, 72, "UCTO_DPH_VYKAZ_DanovePriznani", Mesicni(Of Tisk_DPH_DanovePriznani)(2026, 12))
            Assert.Equal("300.00|63.00", Value("SELECT convert(varchar(20), Zaklad) + '|' + convert(varchar(20), Dan) FROM UCTO_DPH_VYKAZ_DanovePriznani_Polozky WHERE ID_Vykaz=@ID AND ID_Radek=1", Vykaz))
        Finally
            Value("DELETE FROM UCTO_DPH WHERE ID_Doklad=@ID; DELETE FROM DOKLADY_Polozky WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", Doklad)
            Value("DELETE FROM UCTO_DPH_VYKAZ_DanovePriznani_Polozky WHERE ID_Vykaz=@ID; DELETE FROM UCTO_DPH_VYKAZ_DanovePriznani WHERE ID=@ID", Vykaz)
        End Try
    End Sub

    <Fact>
    Public Sub UCTO_NASTROJE_RepostingAReceivedInvoiceFilesItsVatOnTheInputLineAndLeavesALockedEntry()
        Dim Doklad = Faktura(1, "FP-DPH-53", 21, 12)
        Try
            Value("INSERT INTO UCTO_DPH (ID_Doklad, Datum, Sazba, Zaklad, Dan, ID_Radek, Uzamceno) VALUES (@ID, '20261201', 21, 100, 21, 40, 1)", Doklad)
            Nastroje(2026, 12, "chkPrijateDoklady", "chkDPHPrijateDoklady")
            Assert.Equal("41|300.00|36.00|15.12.2026", ZapisyDPH(Doklad, 12))
            ' Only the locked entry remains at 21 %, with its own values and date. A new 21 %
            ' entry beside it would add a second row joined by ; and fail this check.
            Assert.Equal("40|100.00|21.00|01.12.2026", ZapisyDPH(Doklad, 21))
        Finally
            Value("DELETE FROM UCTO_DPH WHERE ID_Doklad=@ID; DELETE FROM DOKLADY_Polozky WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", Doklad)
        End Try
    End Sub

    <Fact>
    Public Sub UCTO_NASTROJE_RepostingAPeriodsReceivedDocumentsRefreshesTheirEntries()
        ' A received document dated 5 March and booked in March 2026.
        Dim Doklad = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum, ID_TypDokladu, ID_DruhDokladu, UCT_Mesic, UCT_Rok) VALUES ('FP-UCTO-1', '20260305', 1, 1, 3, 2026); SELECT SCOPE_IDENTITY()"))
        Try
            ' The entry's bare account numbers and date are stale; the locked one stays as it is.
            Value("INSERT INTO UCTO_Denik (ID_Doklad, Datum, UCT_MD, UCT_MD_Raw, UCT_DL, UCT_DL_Raw, UCT_MD_Castka, UCT_DL_Castka, Text) VALUES " &
                  "(@ID, '20260301', '000-000-311901-000', '311000', '000-000-604901-000', '604000', 100, 100, N'Otevřený'), " &
                  "(@ID, '20260301', '000-000-311901-000', '311000', '000-000-604901-000', '604000', 100, 100, N'Uzamčený')", Doklad)
            ' The second entry is locked after insertion, found by its text.
            Value("UPDATE UCTO_Denik SET Uzamceno=1 WHERE ID_Doklad=@ID AND Text=N'Uzamčený'", Doklad)
            Nastroje(2026, 3, "chkPrijateDoklady")
            ' The open entry now shows 311901 and 604901, the middle parts of its full account
            ' numbers, together with the document's date.
            Assert.Equal("311901|604901|05.03.2026", Value("SELECT UCT_MD_Raw + '|' + UCT_DL_Raw + '|' + convert(varchar(10), Datum, 104) FROM UCTO_Denik WHERE ID_Doklad=@ID AND Text=N'Otevřený'", Doklad))
            ' The locked entry keeps its stale 311000 and its date of 1 March.
            Assert.Equal("311000|01.03.2026", Value("SELECT UCT_MD_Raw + '|' + convert(varchar(10), Datum, 104) FROM UCTO_Denik WHERE ID_Doklad=@ID AND Text=N'Uzamčený'", Doklad))
        Finally
            Value("DELETE FROM UCTO_Denik WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", Doklad)
        End Try
    End Sub

    <Fact>
    Public Sub UCTO_NASTROJE_RepostingContractsRefreshesAContractDocumentsEntries()
        Dim Doklad = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum, ID_TypDokladu, ID_DruhDokladu, UCT_Mesic, UCT_Rok) VALUES ('SM-UCTO-1', '20260305', 2, 15555, 3, 2026); SELECT SCOPE_IDENTITY()"))
        Try
            Value("INSERT INTO UCTO_Denik (ID_Doklad, Datum, UCT_MD, UCT_MD_Raw, UCT_DL, UCT_DL_Raw, UCT_MD_Castka, UCT_DL_Castka, Text) VALUES " &
                  "(@ID, '20260301', '000-000-311901-000', '311000', '000-000-604901-000', '604000', 100, 100, N'Smlouva')", Doklad)
            ' Only the contracts box is ticked, and the document's stale bare number and date are
            ' brought up to date.
            Nastroje(2026, 3, "chkSmlouvy")
            Assert.Equal("311901|05.03.2026", Value("SELECT UCT_MD_Raw + '|' + convert(varchar(10), Datum, 104) FROM UCTO_Denik WHERE ID_Doklad=@ID", Doklad))
        Finally
            Value("DELETE FROM UCTO_Denik WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", Doklad)
        End Try
    End Sub

    <Fact>
    Public Sub UCTO_NASTROJE_TheRateRefreshGivesAMonthsForeignVatEntriesTheRateOfTheirDay()
        ' Rates for currency 2 on the 1st, the 10th and the 20th of March 2026.
        Value("INSERT INTO GLOBAL_KurzyMen (ID_Mena, Datum, Kurz, Kurz_Mnozstvi) VALUES (2, '20260301', 25.1, 1), (2, '20260310', 25.3, 1), (2, '20260320', 25.5, 1)")
        ' A foreign-currency VAT entry dated the 12th, with a rate of 1 so that any refresh shows.
        Dim Zapis = CInt(Value("INSERT INTO UCTO_DPH (ID_Doklad, Datum, ID_Mena, Kurz) VALUES (-901, '20260312', 2, 1); SELECT SCOPE_IDENTITY()"))
        Try
            Nastroje(2026, 3, "chkOpraitKurzyDPH")
            ' 25.3 is the rate of the 10th, the latest rate day on or before the entry's 12th. The
            ' 1st would give 25.1, and the later 20th would give 25.5.
            Assert.Equal(25.3, CDbl(Value("SELECT Kurz FROM UCTO_DPH WHERE ID=@ID", Zapis)))
        Finally
            Value("DELETE FROM UCTO_DPH WHERE ID=@ID; DELETE FROM GLOBAL_KurzyMen WHERE Datum IN ('20260301', '20260310', '20260320')", Zapis)
        End Try
    End Sub
    ''' <summary>A receipt (ID_Typ 1) or an issue (2) of today with one line of 4 pieces at 25.</summary>
    Private Shared Function Pohyb(Typ As Integer, Cislo As String) As Integer
        Dim ID = CInt(Value("INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, Cislo, Dodavatel_Text) VALUES (" & Typ & ", getdate(), '" & Cislo & "', N'Velkoobchod'); SELECT SCOPE_IDENTITY()"))
        ' The line moves 4 pieces in and out at 25, so its total is 100 whichever list reads it.
        ' The posting accounts are stored in full form, 132000 debit and 321000 credit, and a
        ' journal reference is set.
        Value("INSERT INTO DOKLADY_Polozky (ID_Prijemka, Mnozstvi_Prijem, Mnozstvi_Vydej, Cena_MJ_Nakupni, UCT_Ucet_PV_MD, UCT_Ucet_PV_DL, UCT_PV_IDDenik) " &
              "VALUES (@ID, 4, 4, 25, '000-000-132000-000', '000-000-321000-000', '15')", ID)
        Return ID
    End Function

    <Fact>
    Public Sub PRIRUSTKY_SKLAD_UBYTKY_SKLAD_ListTheLinesOfReceiptsAndIssues()
        Dim Prijem = Pohyb(1, "PR-UCTO-1"), Vydej = Pohyb(2, "VY-UCTO-1")
        Try
            Using F = Open(New Seznam_Sklad_Prijmy)
                Find(Of Ixleza.Controls.IStandardButton)(F, "BtnFind").PerformClick()
                Application.DoEvents()
                ' BtnFind runs the search before the grid is read.
                Dim R = Rows(Find(Of UltraGrid)(F, "Grd")).Single(Function(x) x.Cells("Cislo").Value & "" = "PR-UCTO-1")
                Assert.Equal(100.0, CDbl(R.Cells("Cena_Celkem").Value))
                ' The list shows the bare debit account, 132000, and the test expects the receipt
                ' to be marked as posted.
                Assert.Equal("132000", R.Cells("UCT_MD").Value & "")
                Assert.Equal("ANO", R.Cells("Zauctovano").Value & "")
                ' The issue, made with ID_Typ 2, must not be listed among the receipts.
                Assert.DoesNotContain(Rows(Find(Of UltraGrid)(F, "Grd")), Function(x) x.Cells("Cislo").Value & "" = "VY-UCTO-1")
            End Using
            Using F = Open(New Seznam_Sklad_Vydeje)
                ' The issues list searches with BtnSearch and shows the bare credit account,
                ' 321000.
                Find(Of Ixleza.Controls.IStandardButton)(F, "BtnSearch").PerformClick()
                Application.DoEvents()
                Dim R = Rows(Find(Of UltraGrid)(F, "Grd")).Single(Function(x) x.Cells("Cislo").Value & "" = "VY-UCTO-1")
                Assert.Equal(100.0, CDbl(R.Cells("Cena_Celkem").Value))
                Assert.Equal("321000", R.Cells("UCT_DL").Value & "")
            End Using
        Finally
            Value("DELETE FROM DOKLADY_Polozky WHERE ID_Prijemka IN (" & Prijem & ", " & Vydej & "); DELETE FROM DOKLADY_Prijemky WHERE ID IN (" & Prijem & ", " & Vydej & ")")
        End Try
    End Sub

    ''' <summary>An unsent report (no sender yet) opens from the list with its items and an empty sender; an item opened from it shows its weight.</summary>
    <Fact>
    Public Sub Intrastat_AnUnsentReportOpensWithItsItems()
        Dim ID = CInt(Value("INSERT INTO INTRASTAT_Report (Rok, Mesic, IDTyp, SestavenoDatum, SestavenoIDUzivatel) VALUES (2026, 11, 1, getdate(), 1); SELECT SCOPE_IDENTITY()"))
        Try
            ' One item with a weight of 2.5, a value of 1000 and a quantity of 3.
            Value("INSERT INTO INTRASTAT_Report_Items (IDReport, ProductWeight, TotalValue, ProductQty) VALUES (@ID, 2.5, 1000, 3)", ID)
            Using F = Open(New FLIntrastat)
                Dim Grd = Find(Of UltraGrid)(F, "IxleZaGrid1")
                ' Clearing the selection first leaves only this report selected for the Otevřít
                ' tool.
                Grd.Selected.Rows.Clear()
                Rows(Grd).Single(Function(x) CInt(x.Cells("ID").Value) = ID).Selected = True
                Application.DoEvents()
                Dim Polozky As Integer = 0, Odeslano As String = Nothing, Vaha As Object = Nothing
                ' The item dialog is opened from inside the report dialog's handler. Its timer
                ' ticks in the nested modal loop just as the outer one does.
                WithDialog(Of FDIntrastatReport)(Sub() ClickTool(F, "Otevřít"),
                                                 Sub(Dlg)
                                                     Dim Ctl = Find(Of Control)(Dlg, "CtlIntrastatReportItems1")
                                                     Dim Items = Find(Of UltraGrid)(Ctl, "IxleZaGrid1")
                                                     ' The items may be listed after the dialog becomes
                                                     ' visible, so messages are pumped until a row
                                                     ' appears, for at most 10 seconds. If the grid is
                                                     ' still empty, Rows(0) throws and the test fails.
                                                     Dim Till = Now.AddSeconds(10)
                                                     Do While Items.Rows.Count = 0 AndAlso Now < Till
                                                         Application.DoEvents()
                                                     Loop
                                                     Polozky = Items.Rows.Count
                                                     Odeslano = Find(Of Control)(Dlg, "lblOdeslano").Text
                                                     Items.Rows(0).Selected = True
                                                     Application.DoEvents()
                                                     WithDialog(Of FDIntrastatReportItem)(Sub() ClickTool(Ctl, "Otevřít"),
                                                                                          Sub(P)
                                                                                              Vaha = Find(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(P, "nmVaha").Value
                                                                                              P.Close()
                                                                                          End Sub)
                                                     ' Each handler closes its own dialog, which ends
                                                     ' that dialog's ShowDialog and lets the enclosing
                                                     ' click return.
                                                     Dlg.Close()
                                                 End Sub)
                Assert.Equal(1, Polozky)
                ' The test expects " - " for a report that has no sender.
                Assert.Equal(" - ", Odeslano)
                Assert.Equal(2.5, CDbl(Vaha))
            End Using
        Finally
            Value("DELETE FROM INTRASTAT_Report_Items WHERE IDReport=@ID; DELETE FROM INTRASTAT_Report WHERE ID=@ID", ID)
        End Try
    End Sub

    <Fact>
    Public Sub Intrastat_AReportCreatedForAMonthIsListedWithItsItemsAndDeleted()
        Try
            Using F = Open(New FLIntrastat)
                ' This dialog is confirmed by setting DialogResult, which closes a modal form, not
                ' by a button. That is why it uses its own timer instead of WithDialog.
                Dim Created As Boolean = False
                Using Tick As New Timer With {.Interval = 100}
                    AddHandler Tick.Tick, Sub()
                                              Dim Dlg = Application.OpenForms.OfType(Of FDIntrastatReportCreate).FirstOrDefault()
                                              If Dlg Is Nothing OrElse Not Dlg.Visible OrElse Created Then Return
                                              Created = True
                                              Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "cboRok").Value = 2025
                                              Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "cboMesic").Value = 11
                                              Dlg.DialogResult = DialogResult.OK
                                          End Sub
                    Tick.Start()
                    ClickTool(F, "Nový")
                    Tick.Stop()
                End Using
                Dim ID = CInt(Value("SELECT ID FROM INTRASTAT_Report WHERE Rok=2025 AND Mesic=11 AND IDTyp=1"))
                ' The two items are inserted directly, so the list must be refreshed to show them:
                ' 2 items weighing 2.5 + 1.5 = 4.0.
                Value("INSERT INTO INTRASTAT_Report_Items (IDReport, ProductWeight, TotalValue) VALUES (@ID, 2.5, 1000), (@ID, 1.5, 500)", ID)
                ClickTool(F, "Aktualizovat")
                Dim Grd = Find(Of UltraGrid)(F, "IxleZaGrid1")
                Dim R = Rows(Grd).Single(Function(x) CInt(x.Cells("ID").Value) = ID)
                Assert.Equal(2, CInt(R.Cells("PocetPolozek").Value))
                Assert.Equal(4.0, CDbl(R.Cells("CelkovaVaha").Value))
                ' The test expects report type 1 to be shown as Dovoz.
                Assert.Equal("Dovoz", R.Cells("TypHlaseni").Value & "")
                Grd.Selected.Rows.Clear()
                R.Selected = True
                Application.DoEvents()
                ' Deleting asks for confirmation. Once it is answered, the report and its items
                ' must both be gone from the database and from the grid.
                Confirm(Sub() ClickTool(F, "Odstranit"))
                Assert.Equal(0, CInt(Value("SELECT count(*) FROM INTRASTAT_Report_Items WHERE IDReport=@ID", ID)))
                Assert.DoesNotContain(Rows(Grd), Function(x) CInt(x.Cells("ID").Value) = ID)
            End Using
        Finally
            ' Every 2025 report is cleared, so a report left by a run that failed before its ID
            ' was read goes too.
            Value("DELETE FROM INTRASTAT_Report_Items WHERE IDReport IN (SELECT ID FROM INTRASTAT_Report WHERE Rok=2025); DELETE FROM INTRASTAT_Report WHERE Rok=2025")
        End Try
    End Sub

    <Fact>
    Public Sub UCTO_INVENTARIZACE_ListsTheDocumentsLeavingABalanceOnTheAccount()
        ' Marks 311901 for stocktaking, so that the stocktake window can work on it.
        Value("UPDATE UCTO_Predkontace SET Inventarizovat=1 WHERE Cislo='311901'")
        Dim Report As Integer
        Using cn = Core.NETCore.Database.Connection
            ' A print layout in group 64 over the stocktake items table, so there is a report to
            ' print. Report keeps its ID for the Finally.
            Dim cm As New SqlClient.SqlCommand("INSERT INTO PRINT_Report (ID_Skupina, Nazev, Report) VALUES (64, N'Inventarizace', @R); SELECT SCOPE_IDENTITY()", cn)
            cm.Parameters.AddWithValue("@R", Text.Encoding.UTF8.GetBytes("<Report Title=""Inventarizace""><Table Name=""UCTO_Inventarizace_Polozky"" /></Report>"))
            Report = CInt(cm.ExecuteScalar())
        End Using
        Dim Zaplacena = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum) VALUES ('FV-INV-1', getdate()); SELECT SCOPE_IDENTITY()"))
        Dim Otevrena = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum) VALUES ('FV-INV-2', getdate()); SELECT SCOPE_IDENTITY()"))
        Try
            ' The first invoice is paid in full (its balance is 0), the second one in part.
            Value("INSERT INTO UCTO_Denik (ID_Doklad, Datum, UCT_MD_Raw, UCT_DL_Raw, UCT_MD_Castka, UCT_DL_Castka) VALUES " &
                  "(" & Zaplacena & ", getdate(), '311901', '604901', 1000, 1000), (" & Zaplacena & ", getdate(), '221000', '311901', 1000, 1000), " &
                  "(" & Otevrena & ", getdate(), '311901', '604901', 700, 700), (" & Otevrena & ", getdate(), '221000', '311901', 200, 200)")
            ' Shared by both stocktake windows. It picks the account, gives the printer box an
            ' entry to select, and raises the print label's Click.
            Dim Tisk = Sub(F As AddInventarizace)
                           Dim Ucet = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "cboUcet")
                           Ucet.Value = "311901"
                           ' This machine has no printer installed; the preview names one.
                           Dim Tiskarna = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "cboTiskarna")
                           Tiskarna.Items.Add("Tiskárna", "Tiskárna")
                           Tiskarna.SelectedIndex = 0
                           ' The print button is a label; the user's click raises its Click.
                           GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of Control)(F, "btnPrint"), {EventArgs.Empty})
                           Application.DoEvents()
                       End Sub
            Using F = Open(New AddInventarizace(Now.Year, "000000"))
                Tisk(F)
                ' Only FV-INV-2 is listed: 700 debit, 200 credit and a balance of 500. FV-INV-1,
                ' at 1000 against 1000, nets to zero and is left out.
                Assert.Equal("FV-INV-2|700.00|200.00|500.00", Value("SELECT CisloDokladu + '|' + convert(varchar(20), CastkaMD) + '|' + convert(varchar(20), CastkaDL) + '|' + convert(varchar(20), Castka) FROM UCTO_Inventarizace_Polozky"))
                Assert.Equal(1, CInt(Value("SELECT count(*) FROM UCTO_Inventarizace_Polozky")))
                Assert.Equal("311901", Value("SELECT Ucet FROM UCTO_Inventarizace"))
                ' A second stocktake made and closed meanwhile (another user's) leaves this one's rows.
                Dim G = Open(New AddInventarizace(Now.Year, "000000"))
                Tisk(G)
                G.Close()
                ' There is still exactly one row, on 311901, after the second window printed and
                ' closed.
                Assert.Equal(1, CInt(Value("SELECT count(*) FROM UCTO_Inventarizace_Polozky")))
                Assert.Equal("311901", Value("SELECT Ucet FROM UCTO_Inventarizace"))
            End Using
            ' Whatever the printing left visible is closed, so the next test starts with no extra
            ' open forms.
            For Each Nahled In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList()
                Nahled.Close()
            Next
        Finally
            ' The layout is deleted by its ID, and the journal rows go with their documents.
            Value("DELETE FROM UCTO_Denik WHERE ID_Doklad IN (" & Zaplacena & ", " & Otevrena & "); DELETE FROM DOKLADY WHERE ID IN (" & Zaplacena & ", " & Otevrena & "); DELETE FROM PRINT_Report WHERE ID=" & Report)
        End Try
    End Sub

    ''' <summary>
    ''' This month's entry of 1000 / 210 and one from 13 months back, 50 / 10, sit on the same
    ''' document. Both share its number, so Single fails if the old entry is also listed.
    ''' </summary>
    <Fact>
    Public Sub DPH_PREHLED_PLNENI_ListsThisMonthsVatEntriesWithThePartner()
        Dim Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, DIC) VALUES (N'Plátce DPH test', 'CZ12345678'); SELECT SCOPE_IDENTITY()"))
        Dim Doklad = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum, ID_Kontakt) VALUES ('FV-DPH-1', getdate(), @ID); SELECT SCOPE_IDENTITY()", Partner))
        Try
            Value("INSERT INTO UCTO_DPH (ID_Doklad, Datum, Zaklad, Dan, ID_Typ) VALUES (@ID, getdate(), 1000, 210, 1), (@ID, dateadd(month, -13, getdate()), 50, 10, 1)", Doklad)
            Using F = Open(New FrmPrehledPlneniDPH)
                Dim R = Rows(Find(Of UltraGrid)(F, "GrdItems")).Single(Function(x) x.Cells("Cislo_Dokladu").Value & "" = "FV-DPH-1")
                Assert.Equal("Plátce DPH test", R.Cells("Nazev_Firmy").Value & "")
                Assert.Equal("CZ12345678", R.Cells("DIC").Value & "")
                Assert.Equal(210D, CDec(R.Cells("Dan").Value))
            End Using
        Finally
            Value("DELETE FROM UCTO_DPH WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", Doklad)
            Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Partner)
        End Try
    End Sub

    ''' <summary>
    ''' DPH_PREHLED_PLNENI from the main window: the supplies tab (DenikDPH2) lists a document's VAT entry,
    ''' as the VAT journal's generation (sp_UCTO_DPH_Polozka, FrmTools) writes it, with its rate.
    ''' </summary>
    <Fact>
    Public Sub DPH_PREHLED_PLNENI_TheSuppliesTabListsADocumentsVatAtItsRate()
        Dim Doklad = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, Cislo_Dokladu, Datum, Datum_ZdanPlneni) VALUES (2, 'FV-DPH-2', getdate(), getdate()); SELECT SCOPE_IDENTITY()"))
        Try
            ' A line at 21 %, 1000 base and 210 tax. The procedure is given the line's ID to write
            ' its VAT entry.
            Dim Polozka = CInt(Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, DPHSazba, Cena_Celkem_PoSleve, Cena_Celkem_DPH) VALUES (@ID, 21, 1000, 210); SELECT SCOPE_IDENTITY()", Doklad))
            Value("EXEC sp_UCTO_DPH_Polozka " & Polozka)
            MainWindow.RunModule("DPH_PREHLED_PLNENI", True)
            Using F = MainWindow.MdiChildren.OfType(Of FrmPrehledPlneniDPH).Last
                ' DenikDPH21 is the supplies tab's control. The row must show rate 21, base 1000
                ' and tax 210.
                Dim R = Rows(Find(Of DenikDPH2)(F, "DenikDPH21").Grd).Single(Function(x) x.Cells("Cislo_Dokladu").Value & "" = "FV-DPH-2")
                Assert.Equal(21.0, CDbl(R.Cells("Sazba").Value))
                Assert.Equal(1000D, CDec(R.Cells("Zaklad").Value))
                Assert.Equal(210D, CDec(R.Cells("Dan").Value))
            End Using
        Finally
            Value("DELETE FROM UCTO_DPH WHERE ID_Doklad=@ID; DELETE FROM DOKLADY_Polozky WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", Doklad)
        End Try
    End Sub

    <Fact>
    Public Sub UCTO_HLAVNIKNIHA_TheLedgerShowsTheYearsTurnoverOfTheEnteredEntries()
        Using F = Open(New FrmDenikUcetnichOperaci)
            ' The entry is typed in through the dialog, so the ledger reads a journal entry made
            ' the normal way. The journal window is disposed before the ledger opens.
            WithDialog(Sub() ClickTool(F, "Nová"), Zapis(Now.Date, "311901", "604901", 1500D, "Faktura kniha"))
        End Using
        Using F = Open(New FrmHlavniUcetniKniha)
            ' NButton is a label: a click is its OnClick.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of Control)(F, "btnNacist"), {EventArgs.Empty})
            Application.DoEvents()
            ' Only data rows are kept, and the account text is trimmed before it is used as the
            ' key. ToDictionary throws if an account appears twice.
            Dim Ucty = Rows(Find(Of UltraGrid)(F, "Grd")).Where(Function(r) r.IsDataRow).ToDictionary(Function(r) Trim(r.Cells("Ucet").Value & ""))
            ' With one 1500 entry this year, 311901 shows 1500 as debit turnover and as balance,
            ' and 604901 shows 1500 as credit turnover.
            Assert.Equal(1500D, CDec(Ucty("311901").Cells("ObratRokMD").Value))
            Assert.Equal(1500D, CDec(Ucty("311901").Cells("ObratZustatek").Value))
            Assert.Equal(1500D, CDec(Ucty("604901").Cells("ObratRokDL").Value))
            Assert.Equal("Tržby test", Ucty("604901").Cells("NazevUctu").Value & "")
        End Using
    End Sub

    ''' <summary>
    ''' The ledger's tool Tools_Differ_DPH_UCTO (frmRozdil_DPH_UCTO) opens with no error box and lists a
    ''' document of the month whose 343000 lines differ from its VAT entries.
    ''' </summary>
    <Fact>
    Public Sub UCTO_HLAVNIKNIHA_TheVatAgainstLedgerToolListsADocumentWhoseAmountsDiffer()
        Dim Doklad = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum) VALUES ('FV-DPH-3', getdate()); SELECT SCOPE_IDENTITY()"))
        Try
            ' A 210 debit on 343000 with no VAT entry for the document, so the ledger and VAT
            ' amounts differ.
            Value("INSERT INTO UCTO_Denik (ID_Doklad, Datum, UCT_MD, UCT_MD_Castka) VALUES (@ID, getdate(), '000-000-343000-000', 210)", Doklad)
            MainWindow.RunModule("UCTO_HLAVNIKNIHA", True)
            Using F = MainWindow.MdiChildren.OfType(Of FrmHlavniUcetniKniha).Last
                ' The caption must match the tool's text character for character, since ClickTool
                ' compares with =.
                Assert.Empty(ErrorBoxes(Sub() ClickTool(F, "Přehled dokladů s rodílnou částkou v deníku DPH a v účetnictví")))
                ' The tool opens a form of its own, and Using disposes it after the row is read.
                Using R = Application.OpenForms.OfType(Of frmRozdil_DPH_UCTO).Last
                    Dim Radek = Rows(Find(Of UltraGrid)(R, "Grd")).Single(Function(x) x.Cells("Cislo_Dokladu").Value & "" = "FV-DPH-3")
                    Assert.Equal(210D, CDec(Radek.Cells("CastkaUcto").Value))
                End Using
            End Using
        Finally
            Value("DELETE FROM UCTO_Denik WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", Doklad)
        End Try
    End Sub

    <Fact>
    Public Sub UCTO_VYKAZY_ABalanceSheetCompiledForAYearSumsTheAccountsBalancesByLine()
        ' The bank account is appended to Ucty, so Dispose deletes it. Its entry credits 311901,
        ' so Dispose removes that entry too.
        Ucty.Add(CInt(Value("INSERT INTO UCTO_Predkontace (Cislo, Nazev, ID_TypUctu) VALUES ('221901', N'Banka test', 1); SELECT SCOPE_IDENTITY()")))
        Dim Pohledavky = CInt(Value("INSERT INTO UCTO_SBL_Rozvaha (Nazev, Radek, JeSoucet) VALUES (N'Pohledávky test', 901, 0); SELECT SCOPE_IDENTITY()"))
        Dim Banka = CInt(Value("INSERT INTO UCTO_SBL_Rozvaha (Nazev, Radek, JeSoucet) VALUES (N'Banka test', 902, 0); SELECT SCOPE_IDENTITY()"))
        ' A sum line whose formula joins the two plain lines' IDs with +.
        Dim Soucet = CInt(Value("INSERT INTO UCTO_SBL_Rozvaha (Nazev, Radek, JeSoucet, Vypocet_Alg) VALUES (N'Aktiva test', 903, 1, '" & Pohledavky & "+" & Banka & "'); SELECT SCOPE_IDENTITY()"))
        Dim Vykaz As Integer = -1
        Try
            ' Ties each test account to its balance-sheet line.
            Value("UPDATE UCTO_Predkontace SET IDRadek_Rozvaha=@ID WHERE Cislo='311901'", Pohledavky)
            Value("UPDATE UCTO_Predkontace SET IDRadek_Rozvaha=@ID WHERE Cislo='221901'", Banka)
            ' An invoice of 1000, 400 of it paid to the bank, in centre 1; the entry of the year before
            ' and that of another centre, the statement being made for centre 1, are left out.
            Value("INSERT INTO UCTO_Denik (Datum, UCT_MD_Raw, UCT_DL_Raw, UCT_MD_Castka, UCT_DL_Castka, ID_Stredisko) VALUES " &
                  "('20250610', '311901', '604901', 1000, 1000, 1), ('20250701', '221901', '311901', 400, 400, 1), ('20241231', '311901', '604901', 50, 50, 1), " &
                  "('20250611', '311901', '604901', 70, 70, 2)")
            Using F = Open(New FrmVykazy)
                Dim Seznam = Find(Of Vykaz_Rozvaha_Seznam)(F, "Vykaz_Rozvaha_Seznam1")
                WithDialog(Of Add_Rozvaha)(Sub() ClickTool(Seznam, "Nová"),
                                           Sub(Dlg)
                                               Find(Of Ixleza.Controls.IStandardOption)(Dlg, "OptRok").Checked = True
                                               Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "CboRok").Value = 2025
                                               Find(Of Ixleza.Controls.IStandardCheckBox)(Dlg, "ChkStredisko").Checked = True
                                               Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "CboStredisko").Value = 1
                                               Find(Of Ixleza.Controls.IStandardButton)(Dlg, "BtnOK").PerformClick()
                                           End Sub)
                ' The newest statement row is the one just made by OK.
                Vykaz = CInt(Value("SELECT max(ID) FROM UCTO_VYKAZ_Rozvaha"))
                Rows(Find(Of UltraGrid)(Seznam, "Grd")).Single(Function(x) CInt(x.Cells("ID").Value) = Vykaz).Selected = True
                Application.DoEvents()
                Dim Radky = Rows(Find(Of UltraGrid)(Find(Of Vykaz_Rozvaha)(F, "Vykaz_Rozvaha1"), "Grd")).ToDictionary(Function(x) x.Cells("Nazev").Value & "")
                ' For 2025 and centre 1, 311901 has 1000 debit less 400 credit = 600, 221901 has
                ' 400 debit, and the sum line adds them to 1000. The 2024 entry of 50 and the
                ' centre 2 entry of 70 count on no line.
                Assert.Equal(600D, CDec(Radky("Pohledávky test").Cells("Hodnota_Sledovana").Value))
                Assert.Equal(400D, CDec(Radky("Banka test").Cells("Hodnota_Sledovana").Value))
                Assert.Equal(1000D, CDec(Radky("Aktiva test").Cells("Hodnota_Sledovana").Value))
            End Using
        Finally
            Value("DELETE FROM UCTO_VYKAZ_Rozvaha_Polozky WHERE ID_Rozvaha=@ID; DELETE FROM UCTO_VYKAZ_Rozvaha WHERE ID=@ID", Vykaz)
            ' The three test lines are removed by their line numbers, 901 to 903.
            Value("DELETE FROM UCTO_SBL_Rozvaha WHERE Radek IN (901, 902, 903)")
        End Try
    End Sub

    ''' <summary>
    ''' A P&amp;L statement made for this year from the statements' window ("Výsledovka", then "Vytvořit
    ''' výkaz") is saved with its period and its centre (all: -1), with no error box.
    ''' </summary>
    <Fact>
    Public Sub UCTO_VYKAZY_AProfitAndLossStatementIsMadeWithoutAnErrorBox()
        Dim Vykaz As Integer = -1
        Try
            Using F = Open(New FrmVykazy)
                ' NButton1 opens the P&L window, found as the newest frmVysledovka.
                Klik(Find(Of Control)(F, "NButton1"))
                Using V = Application.OpenForms.OfType(Of frmVysledovka).Last
                    Assert.Empty(ErrorBoxes(Sub()
                                                Klik(Find(Of Control)(V, "btnVytvorit"))
                                                Cekej(Function() Find(Of Control)(V, "lblImportInfo").Text = "Hotovo.")
                                            End Sub))
                End Using
            End Using
            Vykaz = CInt(Value("SELECT max(ID) FROM UCTO_VYKAZ_Vysledovka"))
            ' The newest P&L must be of type 1, for all centres and for this year.
            Assert.Equal(Now.Year, CInt(Value("SELECT Obdobi_Rok FROM UCTO_VYKAZ_Vysledovka WHERE ID=@ID AND ID_Typ=1 AND ID_Stredisko=-1", Vykaz)))
        Finally
            Value("DELETE FROM UCTO_VYKAZ_Vysledovka_Polozky WHERE ID_Vysledovka=@ID; DELETE FROM UCTO_VYKAZ_Vysledovka WHERE ID=@ID", Vykaz)
        End Try
    End Sub

    ''' <summary>
    ''' A P&amp;L line added in 028's definition, account 518000 tied to it in the chart of accounts
    ''' (UCTO_OSNOVA) and 1 000 entered on it in the journal: this year's P&amp;L lists 1 000 on the line.
    ''' </summary>
    <Fact>
    Public Sub UCTO_OSNOVA_AnAccountTiedToAPAndLLineGivesItsTurnoverToThatLine()
        ' Appended last to Ucty, so Ucty.Last below is this account.
        Ucty.Add(CInt(Value("INSERT INTO UCTO_Predkontace (Cislo, Nazev, ID_TypUctu) VALUES ('518000', N'Ostatní služby', 2); SELECT SCOPE_IDENTITY()")))
        Dim Vykaz As Integer = -1
        Try
            Using D = Open(New frmVysledovkaDefinice)
                WithDialog(Of frmVysledovkaDefinicePolozka)(Sub() ClickTool(D, "Nová"),
                                                            Sub(P)
                                                                Find(Of Control)(P, "txtRadek").Text = "901"
                                                                Find(Of Control)(P, "txtNazev").Text = "Služby test"
                                                                P.ConfirmDialog()
                                                            End Sub)
            End Using
            Using F = Open(New Core.NETCore.Accounting.GUI.FrmUctoPredkontaceEditor)
                ' The chart row of 518000 is selected, and Upravit opens its editor on it.
                Rows(F.Grd).Single(Function(x) CInt(x.Cells("ID").Value) = Ucty.Last).Selected = True
                WithDialog(Of Core.EditorZaznamu)(AddressOf F.Upravit, Sub(Dlg)
                                                                         Dim Cbo = Find(Of ComboBox)(Dlg, "IDRadek_Vysledovka")
                                                                         ' The line box lists number and name together.
                                                                         ' FindStringExact matches the whole text and returns
                                                                         ' -1 when it is absent, which leaves no line chosen.
                                                                         Cbo.SelectedIndex = Cbo.FindStringExact("901 Služby test")
                                                                         Find(Of Button)(Dlg, "BtnOK").PerformClick()
                                                                     End Sub)
            End Using
            Using F = Open(New FrmDenikUcetnichOperaci)
                ' 1000 debit on 518000, credited to 311901, dated today.
                WithDialog(Sub() ClickTool(F, "Nová"), Zapis(Now.Date, "518000", "311901", 1000D, "Služby"))
            End Using
            Using F = Open(New FrmVykazy)
                Klik(Find(Of Control)(F, "NButton1"))
                Using V = Application.OpenForms.OfType(Of frmVysledovka).Last
                    Klik(Find(Of Control)(V, "btnVytvorit"))
                    Cekej(Function() Find(Of Control)(V, "lblImportInfo").Text = "Hotovo.")
                    Vykaz = CInt(Value("SELECT max(ID) FROM UCTO_VYKAZ_Vysledovka"))
                    ' This year's P&L must show the account's 1000 on the test line.
                    Dim Radek = Rows(Find(Of UltraGrid)(V, "Grd")).Single(Function(x) x.Cells("Nazev").Value & "" = "Služby test")
                    Assert.Equal(1000D, CDec(Radek.Cells("Hodnota_Sledovana").Value))
                End Using
            End Using
        Finally
            Value("DELETE FROM UCTO_VYKAZ_Vysledovka_Polozky WHERE ID_Vysledovka=@ID; DELETE FROM UCTO_VYKAZ_Vysledovka WHERE ID=@ID", Vykaz)
            ' The definition line is removed by its number. 518000 is removed with the rest of
            ' Ucty in Dispose.
            Value("DELETE FROM UCTO_SBL_Vysledovka WHERE Radek=901")
        End Try
    End Sub

    ''' <summary>A new statement of this month made in window F through its tool "Nová"; returns its ID.</summary>
    Private Shared Function NoveHlaseni(F As frmKontrolniHlaseni) As Integer
        ' No manual totals of section C: the editors stand at 0 (the stand-in's editor starts empty).
        For Each Pole In {"ZS", "SS"}
            ' Four editors are reset: A4_A5 and B2_B3, each for ZS and SS.
            Find(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(F, "nmZaklady_Dane_A4_A5_" & Pole & "Rucni").Value = 0
            Find(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(F, "nmZaklady_Dane_B2_B3_" & Pole & "Rucni").Value = 0
        Next
        ' The Nová tool sits on the CtlHlavni control, and the dialog takes the current year and
        ' month.
        WithDialog(Of frmNove)(Sub() ClickTool(Find(Of ctlHlavni)(F, "CtlHlavni"), "Nová"),
                               Sub(Dlg)
                                   Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "cboRok").Value = Now.Year
                                   Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Dlg, "CboMesic").Value = Now.Month
                                   Find(Of Ixleza.Controls.IStandardButton)(Dlg, "BtnOK").PerformClick()
                               End Sub)
        ' IDKh is read after the dialog has closed, so it refers to the statement just made.
        Return F.IDKh
    End Function

    <Fact>
    Public Sub KONTROLNI_HLASENI_ANewStatementSortsTheMonthsInvoicesIntoSectionsA4A5AndA2()
        Dim Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, DIC, Stat) VALUES (N'Odběratel KH test', 'CZ11223344', 5); SELECT SCOPE_IDENTITY()"))
        Dim Dodavatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, DIC, Stat) VALUES (N'Dodavatel EU KH test', 'DE123456789', 6); SELECT SCOPE_IDENTITY()"))
        Dim Doklady As New List(Of Integer)
        Dim Hlaseni As Integer = -1
        Dim Kultura = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' An invoice over 10 000 with VAT goes to A4, one under it to A5.
            For Each Castka In {20000, 1000}
                ' Totals with VAT: 20000 + 4200 = 24200 lands in A4, and 1000 + 210 = 1210 lands
                ' in A5.
                Dim ID = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum, Datum_ZdanPlneni, ID_Kontakt, ID_TypDokladu, ID_DruhDokladu) VALUES ('FV-KH-" & Castka & "', getdate(), getdate(), @ID, 2, 1); SELECT SCOPE_IDENTITY()", Partner))
                ' Castka * 21 / 100 is a Double (4200 and 210), and the totals are 24200 and 1210.
                ' All are whole, so the SQL text carries no decimal separator whatever the
                ' culture.
                Value("INSERT INTO DOKLADY_DPH (ID_Doklad, Sazba, Zaklad, Dan, SDani) VALUES (@ID, 21, " & Castka & ", " & Castka * 21 / 100 & ", " & Castka * 121 / 100 & ")", ID)
                Doklady.Add(ID)
            Next
            ' A received invoice from an EU supplier goes to A2 at its base: its line of 1000 is net of VAT.
            Dim Prijata = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum, Datum_Prijeti, Datum_ZdanPlneni, ID_Kontakt, ID_TypDokladu, ID_DruhDokladu) VALUES ('FP-KH-EU', getdate(), getdate(), getdate(), @ID, 1, 1); SELECT SCOPE_IDENTITY()", Dodavatel))
            ' The EU invoice's line, 1000 net at 21 %.
            Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, DPHSazba, Cena_Celkem_PoSleve, Cena_Celkem_DPH) VALUES (@ID, 21, 1000, 210)", Prijata)
            Doklady.Add(Prijata)
            ' The month's bounds are text that the Czech system reads as dates.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
            Using F = Open(New frmKontrolniHlaseni)
                Hlaseni = NoveHlaseni(F)
                ' A2 is read from its own grid: the EU invoice, with its 1000 base in the 21 %
                ' column.
                Dim A2 = Find(Of UltraGrid)(Find(Of ctlA2)(F, "CtlA2"), "GrdA2").Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID_Doklad").Value) = Prijata)
                Assert.Equal(1000D, CDec(A2.Cells("Zaklad21").Value))
                ' A manual base of section C with decimals, filtered, reads back whole.
                Dim Taby = Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(F, "tbMain")
                ' Section C's editors sit on the tab titled C., which is selected before the
                ' editor is set.
                Taby.SelectedTab = Taby.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab).Single(Function(t) t.Text = "C.")
                Application.DoEvents()
                Dim Rucni = Find(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(F, "nmZaklady_Dane_A4_A5_ZSRucni")
                Rucni.Value = 1234.56D
                ' A document put into section 1 after the statement was made counts in A1 once filtered.
                Doklady.Add(CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum, Datum_ZdanPlneni, ID_Kontakt) VALUES ('FV-KH-A1', getdate(), getdate(), @ID); SELECT SCOPE_IDENTITY()", Partner)))
                Value("INSERT INTO DOKLADY_DPH (ID_Doklad, Sazba, Zaklad, Dan, SDani) VALUES (@ID, 21, 100, 21, 121); " &
                      "INSERT INTO UCTO_Kontrolni_Hlaseni_Polozka (ID_Kontrolni_Hlaseni, ID_Sekce, ID_Dokladu) VALUES (" & Hlaseni & ", 1, @ID)", Doklady.Last())
                ' IStandardButton2 applies the filter. The manual 1234.56 must come through it
                ' unchanged, and the late A1 document must be counted.
                Find(Of Ixleza.Controls.IStandardButton)(F, "IStandardButton2").PerformClick()
                Assert.Equal(1234.56D, CDec(Rucni.Value))
                ' Section 9's row holds the totals. A1 is 121, which is the added document's 100
                ' base plus 21 tax.
                Assert.Equal(121D, CDec(Value("SELECT Zaklady_Dane_A1 FROM UCTO_Kontrolni_Hlaseni_Polozka WHERE ID_Sekce=9 AND ID_Kontrolni_Hlaseni=@ID", Hlaseni)))
                ' The XML export (of a statement with the company's DIC) says it is done only when the
                ' file is written: not into a missing folder.
                Value("UPDATE UCTO_Kontrolni_Hlaseni SET DIC='CZ12345678' WHERE ID=@ID", Hlaseni)
                ' GetTempFileName creates an empty file in an existing folder. Appending
                ' .chybi/KH.xml names a path under a folder that does not exist.
                Dim Soubor = IO.Path.GetTempFileName
                ' The success message must appear for the real file and must not appear for the
                ' path under the missing folder.
                Assert.Contains("Export do XML souboru hotov", ErrorBoxes(Sub() F.ctlHlavniExport_EventHandler(Soubor)))
                Assert.DoesNotContain("Export do XML souboru hotov", ErrorBoxes(Sub() F.ctlHlavniExport_EventHandler(Soubor & ".chybi/KH.xml")))
                IO.File.Delete(Soubor)
            End Using
            Assert.Equal(Now.Month, CInt(Value("SELECT Mesic FROM UCTO_Kontrolni_Hlaseni WHERE ID=@ID", Hlaseni)))
            ' The 24200 invoice must be in section 4 and the 1210 one in section 5.
            Assert.Equal("4", Value("SELECT convert(varchar(10), ID_Sekce) FROM UCTO_Kontrolni_Hlaseni_Polozka WHERE ID_Kontrolni_Hlaseni=" & Hlaseni & " AND ID_Dokladu=@ID", Doklady(0)))
            Assert.Equal("5", Value("SELECT convert(varchar(10), ID_Sekce) FROM UCTO_Kontrolni_Hlaseni_Polozka WHERE ID_Kontrolni_Hlaseni=" & Hlaseni & " AND ID_Dokladu=@ID", Doklady(1)))
            ' Section C: the bases of A4 and A5 at the standard rate.
            Assert.Equal(21000D, CDec(Value("SELECT Zaklady_Dane_A4_A5_ZS FROM UCTO_Kontrolni_Hlaseni_Polozka WHERE ID_Sekce=9 AND ID_Kontrolni_Hlaseni=@ID", Hlaseni)))
            ' A4_A5_ZS sums 20000 + 1000 = 21000, and A2 holds the EU invoice's 1000.
            Assert.Equal(1000D, CDec(Value("SELECT Zaklady_Dane_A2 FROM UCTO_Kontrolni_Hlaseni_Polozka WHERE ID_Sekce=9 AND ID_Kontrolni_Hlaseni=@ID", Hlaseni)))
        Finally
            ' The thread culture is restored even after a failure, so later tests on this thread
            ' parse as before.
            Threading.Thread.CurrentThread.CurrentCulture = Kultura
            Value("DELETE FROM UCTO_Kontrolni_Hlaseni_Polozka WHERE ID_Kontrolni_Hlaseni=@ID; DELETE FROM UCTO_Kontrolni_Hlaseni WHERE ID=@ID", Hlaseni)
            For Each ID In Doklady
                Value("DELETE FROM DOKLADY_DPH WHERE ID_Doklad=@ID; DELETE FROM DOKLADY_Polozky WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", ID)
            Next
            Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID OR ID=" & Dodavatel, Partner)
        End Try
    End Sub

    <Fact>
    Public Sub KONTROLNI_HLASENI_TheB2ToolsGiveALineItsSection44MarkAndRatio()
        Dim Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, DIC, Stat) VALUES (N'Dodavatel KH test', 'CZ55667788', 5); SELECT SCOPE_IDENTITY()"))
        ' Received invoices with no price type, as the program makes them: one over 10 000 with VAT goes to B2, one under it to B3.
        Dim Doklady As New List(Of Integer)
        For Each Castka In {20000, 400}
            Doklady.Add(CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum, Datum_Prijeti, ID_Kontakt, ID_TypDokladu, ID_DruhDokladu) VALUES ('FP-KH-" & Castka & "', getdate(), getdate(), @ID, 1, 1); SELECT SCOPE_IDENTITY()", Partner)))
            ' \ is integer division. 20000 gives VAT of 4200 (24200 in all, over 10 000), and 400
            ' gives 84 (484 in all).
            Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, DPHSazba, Cena_Celkem_PoSleve, Cena_Celkem_DPH) VALUES (@ID, 21, " & Castka & ", " & Castka * 21 \ 100 & ")", Doklady.Last())
        Next
        Dim Doklad = Doklady(0)
        Dim Hlaseni As Integer = -1
        Dim Kultura = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
            Using F = Open(New frmKontrolniHlaseni)
                Hlaseni = NoveHlaseni(F)
                Dim B2 = Find(Of ctlB2)(F, "CtlB2")
                ' Each picker lists its codes with their text; the line picked in B2 gets the code "A".
                For Each Popisek In {"§44 ZDPH", "Použít poměr"}
                    ' The row is selected again on each pass, so both tools act on the 24200
                    ' invoice.
                    Find(Of UltraGrid)(B2, "GrdB2").Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID_Doklad").Value) = Doklad).Selected = True
                    Dim Texty As New List(Of String)
                    ' Each tool opens a code picker, and the only box it shows must be Hotovo.
                    Assert.Equal({"Hotovo"}, ErrorBoxes(Sub() ClickTool(B2, Popisek),
                                                        Sub(Dlg)
                                                            ' The picker's selection is cleared, so only code A
                                                            ' ends up selected.
                                                            Dim Kody = Find(Of UltraGrid)(Dlg, "Grd").Rows.Cast(Of UltraGridRow)
                                                            Find(Of UltraGrid)(Dlg, "Grd").Selected.Rows.Clear()
                                                            Texty.AddRange(Kody.Select(Function(r) CStr(r.Cells("Typ").Value)))
                                                            Dim A = Kody.FirstOrDefault(Function(r) CStr(r.Cells("Kod").Value) = "A")
                                                            ' Without a code A the picker is closed unconfirmed,
                                                            ' and the stored-marks check below then fails.
                                                            If A Is Nothing Then Dlg.Close() : Return
                                                            A.Selected = True
                                                            Find(Of Ixleza.Controls.IStandardButton)(Dlg, "BtnOK").PerformClick()
                                                        End Sub))
                    ' Exactly two codes in the picker carry a text.
                    Assert.Equal(2, Texty.Where(Function(t) t <> "").Count())
                Next
            End Using
            ' Section 7 holds the 24200 invoice, and both of its marks read 2 after code A was
            ' chosen in each picker.
            Assert.Equal("2 2", Value("SELECT convert(varchar(10), IsZDPH) + ' ' + convert(varchar(10), IsPomer) FROM UCTO_Kontrolni_Hlaseni_Polozka WHERE ID_Sekce=7 AND ID_Kontrolni_Hlaseni=" & Hlaseni & " AND ID_Dokladu=@ID", Doklad))
            ' The 484 invoice must be in section 8.
            Assert.Equal("8", Value("SELECT convert(varchar(10), ID_Sekce) FROM UCTO_Kontrolni_Hlaseni_Polozka WHERE ID_Kontrolni_Hlaseni=" & Hlaseni & " AND ID_Dokladu=@ID", Doklady(1)))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Kultura
            Value("DELETE FROM UCTO_Kontrolni_Hlaseni_Polozka WHERE ID_Kontrolni_Hlaseni=@ID; DELETE FROM UCTO_Kontrolni_Hlaseni WHERE ID=@ID", Hlaseni)
            For Each ID In Doklady
                Value("DELETE FROM DOKLADY_Polozky WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", ID)
            Next
            Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Partner)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the VAT report Sestava (DPH_Sestavy: 1 tax return, 2 summary report, 3 tax documents) from
    ''' DPH_PREHLED_PLNENI's print tool; Fill chooses the period on its print dialog and previews it, with a
    ''' report of print group Skupina in place. Returns the compiled report's ID in Tabulka.
    ''' </summary>
    Private Shared Function SestavaDPH(Of T As Form)(Sestava As Integer, Skupina As Integer, Tabulka As String, Fill As Action(Of T)) As Integer
        Dim Report As Integer
        Using cn = Core.NETCore.Database.Connection
            ' A print layout for group Skupina over Tabulka, so the selected report has one.
            ' Report keeps its ID for the Finally.
            Dim cm As New SqlClient.SqlCommand("INSERT INTO PRINT_Report (ID_Skupina, Nazev, Report) VALUES (@S, N'DPH', @R); SELECT SCOPE_IDENTITY()", cn)
            cm.Parameters.AddWithValue("@S", Skupina)
            cm.Parameters.AddWithValue("@R", Text.Encoding.UTF8.GetBytes("<Report Title=""DPH""><Table Name=""" & Tabulka & """ /></Report>"))
            Report = CInt(cm.ExecuteScalar())
        End Using
        Try
            Using F = Open(New FrmPrehledPlneniDPH)
                ' The print tool sits on the DenikDPH1 tab and opens Tisk_DPH_Volba, whose
                ' DPH_Sestavy grid lists the reports by ID.
                ClickTool(Find(Of DenikDPH)(F, "DenikDPH1"), "Tisk")
                Dim Sestavy = Find(Of DPH_Sestavy)(Application.OpenForms.OfType(Of Tisk_DPH_Volba).Last(), "DpH_Sestavy1")
                ' The selection is cleared first, so Run acts on Sestava alone.
                Find(Of UltraGrid)(Sestavy, "Grd").Selected.Rows.Clear()
                Rows(Find(Of UltraGrid)(Sestavy, "Grd")).Single(Function(x) CInt(x.Cells("ID").Value) = Sestava).Selected = True
                Application.DoEvents()
                Sestavy.Run()
                ' The newest open T is the print dialog the run has just shown.
                Fill(Application.OpenForms.OfType(Of T).Last())
                Application.DoEvents()
            End Using
            ' Whatever the run left visible is closed before the database is read.
            For Each Okno In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList()
                Okno.Close()
            Next
            ' The newest row of Tabulka is the report just compiled. This value is taken before
            ' Finally deletes the layout.
            Return CInt(Value("SELECT max(ID) FROM " & Tabulka))
        Finally
            Value("DELETE FROM PRINT_Report WHERE ID=@ID", Report)
        End Try
    End Function

    ''' <summary>The print dialog of the tax return or the tax documents: month Mesic of Rok, previewed.</summary>
    Private Shared Function Mesicni(Of T As Form)(Rok As Integer, Mesic As Integer) As Action(Of T)
        Return Sub(Tisk)
                   ' The month option is set first, so the year and month boxes apply to a single
                   ' month.
                   Find(Of Ixleza.Controls.IStandardOption)(Tisk, "OptMesic").Checked = True
                   Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Tisk, "CboRok_Mesic").Value = Rok
                   Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Tisk, "CboMesic").Value = Mesic
                   Find(Of Ixleza.Controls.IStandardButton)(Tisk, "BtnNahled").PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub DPH_PREHLED_PLNENI_TheTaxReturnPrintedForAMonthSumsItsVatEntriesByLine()
        Dim Vykaz As Integer = -1
        Try
            Value("INSERT INTO UCTO_DPH (Datum, Zaklad, Dan, ID_Radek) VALUES ('20250910', 1000, 210, 1), ('20250920', 500, 105, 1), ('20250915', 200, 24, 2), ('20251001', 9000, 1890, 1)")
            Vykaz = SestavaDPH(1, 72, "UCTO_DPH_VYKAZ_DanovePriznani", Mesicni(Of Tisk_DPH_DanovePriznani)(2025, 9))
            For Each Radek In {"1|1500.00|315.00", "2|200.00|24.00"}
                Assert.Equal(Radek, Value("SELECT convert(varchar(10), ID_Radek) + '|' + convert(varchar(20), Zaklad) + '|' + convert(varchar(20), Dan) FROM UCTO_DPH_VYKAZ_DanovePriznani_Polozky WHERE ID_Vykaz=@ID AND ID_Radek=" & Radek.Split("|"c)(0), Vykaz))
            Next
            Assert.Equal(9, CInt(Value("SELECT Obdobi_Mesic FROM UCTO_DPH_VYKAZ_DanovePriznani WHERE ID=@ID", Vykaz)))
        Finally
            ' These entries have no document, so they are found by their date range, September and
            ' October 2025.
            Value("DELETE FROM UCTO_DPH WHERE ID_Doklad IS NULL AND Datum >= '20250901' AND Datum < '20251101'")
            Value("DELETE FROM UCTO_DPH_VYKAZ_DanovePriznani_Polozky WHERE ID_Vykaz=@ID; DELETE FROM UCTO_DPH_VYKAZ_DanovePriznani WHERE ID=@ID", Vykaz)
        End Try
    End Sub

    <Fact>
    Public Sub DPH_PREHLED_PLNENI_TheSummaryReportSumsTheSuppliesToEachEuPartnerByKind()
        Dim Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, DIC, Stat) VALUES (N'Odběratel SK test', 'SK 2020123456', 6); SELECT SCOPE_IDENTITY()"))
        Dim Doklad = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum, ID_Kontakt) VALUES ('FV-SH-1', '20250910', @ID); SELECT SCOPE_IDENTITY()", Partner))
        Dim Vykaz As Integer = -1
        Try
            ' Goods (line 20) in two entries and services (line 21); a domestic supply (line 1) is left out.
            Value("INSERT INTO UCTO_DPH (ID_Doklad, Datum, Zaklad, Dan, ID_Radek) VALUES (@ID, '20250910', 3000, 0, 20), (@ID, '20250911', 2000, 0, 20), (@ID, '20250912', 700, 0, 21), (@ID, '20250912', 100, 21, 1)", Doklad)
            Vykaz = SestavaDPH(Of Tisk_DPH_SouhrnneHlaseni)(2, 71, "UCTO_DPH_VYKAZ_SouhrnneHlaseni",
                                                           Sub(Tisk)
                                                               Find(Of Ixleza.Controls.IStandardOption)(Tisk, "optMesic").Checked = True
                                                               Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Tisk, "CboRok").Value = 2025
                                                               Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(Tisk, "cboMesic").Value = 9
                                                               ' The preview button is a label; the user's click raises its Click.
                                                               GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of Control)(Tisk, "btnPreview"), {EventArgs.Empty})
                                                           End Sub)
            Assert.Equal("SK2020123456|0|5000.00;SK2020123456|3|700.00", Value("SELECT DIC + '|' + convert(varchar(10), Kod_Plneni) + '|' + convert(varchar(20), Castka) FROM UCTO_DPH_VYKAZ_SouhrnneHlaseni_Polozky WHERE ID_Vykaz=@ID AND Kod_Plneni=0", Vykaz) & ";" &
                         Value("SELECT DIC + '|' + convert(varchar(10), Kod_Plneni) + '|' + convert(varchar(20), Castka) FROM UCTO_DPH_VYKAZ_SouhrnneHlaseni_Polozky WHERE ID_Vykaz=@ID AND Kod_Plneni=3", Vykaz))
            Assert.Equal(2, CInt(Value("SELECT count(*) FROM UCTO_DPH_VYKAZ_SouhrnneHlaseni_Polozky WHERE ID_Vykaz=@ID", Vykaz)))
        Finally
            Value("DELETE FROM UCTO_DPH WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", Doklad)
            Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Partner)
            Value("DELETE FROM UCTO_DPH_VYKAZ_SouhrnneHlaseni_Polozky WHERE ID_Vykaz=@ID; DELETE FROM UCTO_DPH_VYKAZ_SouhrnneHlaseni WHERE ID=@ID", Vykaz)
        End Try
    End Sub

    <Fact>
    Public Sub DPH_PREHLED_PLNENI_TheTaxDocumentsListEachDocumentWithItsBaseAndTax()
        Dim Doklad = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum) VALUES ('FV-DD-1', '20250910'); SELECT SCOPE_IDENTITY()"))
        Dim Vykaz As Integer = -1
        Try
            Value("INSERT INTO UCTO_DPH (ID_Doklad, Datum, Zaklad, Dan, ID_Radek) VALUES (@ID, '20250910', 1000, 210, 1), (@ID, '20250910', 200, 24, 2)", Doklad)
            Vykaz = SestavaDPH(3, 73, "UCTO_DPH_VYKAZ_DanoveDoklady", Mesicni(Of Tisk_DPH_DanoveDoklady)(2025, 9))
            ' Both rates of the one document sum into a single row: 1000 + 200 = 1200 base and 210
            ' + 24 = 234 tax.
            Assert.Equal("FV-DD-1|1200.00|234.00", Value("SELECT Cislo_Dokladu + '|' + convert(varchar(20), Zaklad) + '|' + convert(varchar(20), Dan) FROM UCTO_DPH_VYKAZ_DanoveDoklady_Polozky WHERE ID_Vykaz=" & Vykaz & " AND ID_Doklad=@ID", Doklad))
        Finally
            Value("DELETE FROM UCTO_DPH WHERE ID_Doklad=@ID; DELETE FROM DOKLADY WHERE ID=@ID", Doklad)
            Value("DELETE FROM UCTO_DPH_VYKAZ_DanoveDoklady_Polozky WHERE ID_Vykaz=@ID; DELETE FROM UCTO_DPH_VYKAZ_DanoveDoklady WHERE ID=@ID", Vykaz)
        End Try
    End Sub

    <Fact>
    Public Sub UCTO_HLAVNIKNIHA_TheBalanceTransferClosesLastYearsAccountsAndOpensThisYears()
        ' Last year, so the transfer closes that year and opens the current one.
        Dim Rok = Now.Year - 1
        Try
            ' Last year's invoice of 1000: the receivable is closed to 702 and opened again against 701,
            ' the revenue closed to 710.
            Value("INSERT INTO UCTO_Denik (Datum, UCT_MD_Raw, UCT_DL_Raw, UCT_MD_Castka, UCT_DL_Castka) VALUES ('" & Rok & "0610', '311901', '604901', 1000, 1000)")
            Using F = Open(New FrmHlavniUcetniKniha)
                ' Fill does nothing, so the dialog's defaults are used.
                Prevod(Of frmPrevodZustatku)(Sub() ClickTool(F, "Převod zůstatků"), Sub(Dlg) Return)
            End Using
            ' The closing entries are dated 31 December of last year. Type 2 closes the 1000
            ' receivable, 702000 debit against 311901 credit, and type 1 closes revenue, 604901
            ' debit against 710000 credit.
            Assert.Equal("702000|311901|1000.00", Value("SELECT UCT_MD_Raw + '|' + UCT_DL_Raw + '|' + convert(varchar(20), UCT_MD_Castka) FROM UCTO_Denik WHERE ID_TypOperace=2 AND UCT_DL_Raw='311901' AND Datum='" & Rok & "1231'"))
            Assert.Equal("604901|710000|1000.00", Value("SELECT UCT_MD_Raw + '|' + UCT_DL_Raw + '|' + convert(varchar(20), UCT_MD_Castka) FROM UCTO_Denik WHERE ID_TypOperace=1 AND UCT_MD_Raw='604901' AND Datum='" & Rok & "1231'"))
            ' Type 3 opens the receivable again on 1 January of this year, 311901 debit against
            ' 701000 credit.
            Assert.Equal("311901|701000|1000.00", Value("SELECT UCT_MD_Raw + '|' + UCT_DL_Raw + '|' + convert(varchar(20), UCT_MD_Castka) FROM UCTO_Denik WHERE ID_TypOperace=3 AND UCT_MD_Raw='311901' AND Datum='" & (Rok + 1) & "0101'"))
            ' Revenue accounts are not opened again.
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM UCTO_Denik WHERE ID_TypOperace=3 AND '604901' IN (UCT_MD_Raw, UCT_DL_Raw)")))
        Finally
            ' Every generated transfer entry is deleted by its type. The June entry goes in
            ' Dispose.
            Value("DELETE FROM UCTO_Denik WHERE ID_TypOperace IN (1, 2, 3, 4, 5)")
        End Try
    End Sub

    <Fact>
    Public Sub UCTO_HLAVNIKNIHA_TheAccountSwapMovesTheYearsEntriesToTheNewAccount()
        Ucty.Add(CInt(Value("INSERT INTO UCTO_Predkontace (Cislo, Nazev, ID_TypUctu) VALUES ('602901', N'Služby test', 4); SELECT SCOPE_IDENTITY()")))
        Try
            ' This year's entry moves to 602901 on its credit side; last year's stays.
            Value("INSERT INTO UCTO_Denik (Datum, UCT_MD, UCT_MD_Raw, UCT_DL, UCT_DL_Raw, UCT_MD_Castka, UCT_DL_Castka, Text) VALUES " &
                  "(getdate(), '000-000-311901-000', '311901', '000-000-604901-000', '604901', 300, 300, N'Letos'), " &
                  "(dateadd(year, -1, getdate()), '000-000-311901-000', '311901', '000-000-604901-000', '604901', 300, 300, N'Loni')")
            Using F = Open(New FrmHlavniUcetniKniha)
                ' Only the credit side is swapped: the debit box is cleared and the credit box
                ' ticked.
                Prevod(Of frmZamenaUctu)(Sub() ClickTool(F, "Záměna účtů"),
                                         Sub(Dlg)
                                             Find(Of Ixleza.Controls.ITextEditor)(Dlg, "txtUcetPuvodni").Text = "604901"
                                             Find(Of Ixleza.Controls.ITextEditor)(Dlg, "txtUcetNovy").Text = "602901"
                                             Find(Of Ixleza.Controls.IStandardCheckBox)(Dlg, "chkPrevodUctuMD").Checked = False
                                             Find(Of Ixleza.Controls.IStandardCheckBox)(Dlg, "chkPrevodUctuDL").Checked = True
                                         End Sub)
            End Using
            ' Both the bare and the full credit account must change, to 602901 and
            ' 000-000-602901-000.
            Assert.Equal("602901|000-000-602901-000", Value("SELECT UCT_DL_Raw + '|' + UCT_DL FROM UCTO_Denik WHERE Text=N'Letos' AND UCT_MD_Raw='311901'"))
            Assert.Equal("604901", Value("SELECT UCT_DL_Raw FROM UCTO_Denik WHERE Text=N'Loni' AND UCT_MD_Raw='311901'"))
        Finally
            ' The moved rows are removed by their new credit account.
            Value("DELETE FROM UCTO_Denik WHERE UCT_DL_Raw='602901'")
        End Try
    End Sub
End Class
