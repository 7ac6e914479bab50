' Drives the personnel forms end to end under xUnit. Each test seeds rows with SQL, opens a real
' Windows Forms window, works it through toolbars, grids and buttons as a user would, and then
' checks both the grid and the database. The constructor switches the thread culture, the UI
' language and the logged-in user before every test. Dispose restores the culture and language and
' deletes every person whose birth number is in RC, together with rows that hang on them. Modal
' windows that would block the test thread are answered by the timer in AnswerDialogs, and most
' tests start from the one-employment person that NewZamestnanec builds.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Personalistika

''' <summary>
''' 034's jobs on the SQL Server stand-in: ZAMESTNANCI (employees entered through the add wizard
''' and the employee card, then listed), ZAMESTNANCI_KONTAKTY (their phones and e-mails),
''' ORGANIZ_SRUKTURA (the company structure) and the tool 'Docházka_Old' (a work sheet).
''' </summary>
<Collection("Start")>
Public Class PersonalistikaTests
    Implements IDisposable

    ''' <summary>
    ''' Birth numbers kept as a ready SQL list for the IN (...) clauses. A test that creates a
    ''' person must use one of these three, or Dispose leaves the row behind and, for example, the
    ''' count of 2 checked in the first test grows on the next run.
    ''' </summary>
    Private Const RC As String = "'8001011234','7505052345','6006063456'"
    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the culture from before
    ''' the switch to cs-CZ, and Dispose can put it back.
    ''' </summary>
    Private ReadOnly Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' Captured the same way as Culture, before the constructor sets Czech, so Dispose restores the
    ''' caller's language.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    ''' <summary>
    ''' Fixture comes from the "Start" collection. xUnit builds a fresh instance for each test, so
    ''' this setup and Dispose bracket every single test.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        ' The part reads and writes dates in the Czech form (d.M.yyyy), as on its users' machines.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        ' The start takes the language from the connect dialog; a Czech user here.
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' Sets the user the forms run under. Dispose does not reset it; the next test's
        ' constructor replaces it.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        ' MainWindow is set as the main form again for each test; Dispose does not undo this
        ' either.
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
    End Sub

    ''' <summary>Removes the people the tests made, with their contacts, employments and work days.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Restored first, so a failing DELETE below cannot leave the thread in cs-CZ.
        Threading.Thread.CurrentThread.CurrentCulture = Culture
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' Child rows go before UZIVATELE because each subquery finds the person by RC1. If
        ' UZIVATELE were deleted first, the subqueries would match nothing and the contacts,
        ' sheets and employments would stay.
        Value("DELETE UZIVATELE_Kontakty WHERE OsobaID IN (SELECT ID FROM UZIVATELE WHERE RC1 IN (" & RC & "));" &
              "DELETE PRACOVNIVYKAZY_UkoloveListy WHERE ID_Zamestnanec IN (SELECT ID FROM UZIVATELE WHERE RC1 IN (" & RC & "));" &
              "DELETE PERSONALISTIKA_PracovniPomer WHERE ID_Zamestnanec IN (SELECT ID FROM UZIVATELE WHERE RC1 IN (" & RC & "));" &
              "DELETE UZIVATELE WHERE RC1 IN (" & RC & ")")
    End Sub

#Region "Helpers"
    ''' <summary>Clicks the shown toolbar item with this caption, as the user does.</summary>
    Private Shared Sub ClickTool(C As Control, Caption As String)
        ' Items are gathered from every ToolStrip anywhere under C, not only its direct children,
        ' since toolbars sit inside nested user controls.
        Dim Items As New List(Of ToolStripItem)
        For Each s In All(C).OfType(Of ToolStrip)()
            Items.AddRange(s.Items.Cast(Of ToolStripItem))
        Next
        ' Takes the first enabled item whose text matches exactly. If none exists, First throws
        ' InvalidOperationException and the test fails at this point. A click that opens a modal
        ' window returns only when that window closes.
        Items.First(Function(i) i.Text = Caption AndAlso i.Enabled).PerformClick()
        ' Lets messages queued by the click's handlers, such as a grid refresh, run before the
        ' caller reads the form.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Yields every descendant of C depth-first, each parent before its children, leaving out C
    ''' itself. Each nesting level adds one iterator layer.
    ''' </summary>
    Private Shared Iterator Function All(C As Control) As IEnumerable(Of Control)
        For Each Ch As Control In C.Controls
            Yield Ch
            For Each D In All(Ch)
                Yield D
            Next
        Next
    End Function

    ''' <summary>
    ''' Runs Action while a timer answers the modal windows it opens: the add wizard gets the
    ''' birth number and the name, the employee card its pension currency, and both their OK; a
    ''' message box is closed and counted, and the window that stays open behind it gets Storno.
    ''' Returns the number of message boxes.
    ''' </summary>
    Private Shared Function AnswerDialogs(Action As Action, RodneCislo As String, Jmeno As String, Prijmeni As String) As Integer
        ' State shared with the tick handler across ticks. Seen holds windows already filled and
        ' sent OK, Stornoed holds windows sent Storno and waiting to close, and Messages counts
        ' the closed message boxes.
        Dim Seen As New HashSet(Of Form), Stornoed As New HashSet(Of Form), Messages As Integer
        ' A Windows Forms timer ticks on the UI thread through the message loop. A modal
        ' ShowDialog inside Action pumps that loop, so the ticks keep arriving while Action is
        ' blocked.
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' The last visible modal form in OpenForms is the one on
                                      ' top, i.e. the one that currently takes input.
                                      Dim Dlg = Application.OpenForms.OfType(Of Form).LastOrDefault(Function(d) d.Visible AndAlso d.Modal)
                                      ' Nothing is shown, or the top window was already sent
                                      ' Storno and only needs time to close.
                                      If Dlg Is Nothing OrElse Stornoed.Contains(Dlg) Then Return
                                      ' Anything that is neither the wizard nor the card is taken
                                      ' for a message box: it is counted and closed.
                                      If Not (TypeOf Dlg Is addZamestnanec_Wizard OrElse TypeOf Dlg Is Zamestnanci.frmZamestnanec) Then
                                          Messages += 1
                                          Dlg.Close()
                                      ElseIf Seen.Contains(Dlg) AndAlso Messages > 0 Then
                                          Stornoed.Add(Dlg)
                                          ' BeginInvoke lets this tick return before the button's
                                          ' handlers run. A window those handlers open is then met
                                          ' by a later tick instead of inside this one.
                                          Dlg.BeginInvoke(New MethodInvoker(Sub() Find(Of Button)(Dlg, "BtnStorno").PerformClick()))
                                      ElseIf Not Seen.Contains(Dlg) Then
                                          Seen.Add(Dlg)
                                          If TypeOf Dlg Is addZamestnanec_Wizard Then
                                              Find(Of Control)(Dlg, "TxtRodneCislo").Text = RodneCislo
                                              Find(Of Control)(Dlg, "TxtJmeno").Text = Jmeno
                                              Find(Of Control)(Dlg, "TxtPrijmeni").Text = Prijmeni
                                          Else
                                              ' The card is given pension currency item 1 before
                                              ' OK, as the card test further down also does before
                                              ' saving.
                                              Find(Of UltraComboEditor)(Dlg, "cboDuchodMena").Value = 1
                                          End If
                                          ' Seen windows with no message yet are left alone on
                                          ' later ticks, waiting for this OK to close them.
                                          Dlg.BeginInvoke(New MethodInvoker(Sub() Find(Of Button)(Dlg, "BtnOK").PerformClick()))
                                      End If
                                  End Sub
            ' Started before Action so the first dialog is met as soon as it appears.
            Tick.Start()
            Action()
            ' Action returns only after the last modal loop has ended, so no window is left to
            ' answer.
            Tick.Stop()
        End Using
        ' Tests that expect a refusal compare this with 1. A run with no message box returns 0.
        Return Messages
    End Function

    ''' <summary>
    ''' One trimmed string per top-level row. The &amp; "" turns Nothing or DBNull into an empty
    ''' string, so Trim never sees a null.
    ''' </summary>
    Private Shared Function Rows(Grd As UltraGrid, Column As String) As List(Of String)
        Return Grd.Rows.Cast(Of UltraGridRow).Select(Function(r) Trim(r.Cells(Column).Value & "")).ToList
    End Function

    ''' <summary>A person with an employment started a year ago, as the employee card saves it.</summary>
    Private Shared Function NewZamestnanec(RodneCislo As String, Jmeno As String, Prijmeni As String) As Integer
        ' The INSERT and SCOPE_IDENTITY run in one batch, so the ID returned is the new row's. The
        ' N prefix keeps the Czech letters in the names.
        Dim ID = CInt(Value("INSERT INTO UZIVATELE (RC1, Jmeno, Prijmeni, Je_Zamestnanec, Je_Zamestnanec_Aktivni) VALUES ('" & RodneCislo & "', N'" & Jmeno & "', N'" & Prijmeni & "', 1, 1); SELECT SCOPE_IDENTITY()"))
        ' The employment started a year ago and is not ended (RozvazaniAno 0), so every day of the
        ' current month falls inside it.
        Value("INSERT INTO PERSONALISTIKA_PracovniPomer (ID_Zamestnanec, Vznik, RozvazaniAno, Druh) VALUES (@ID, dateadd(year, -1, getdate()), 0, 0)", ID)
        ' The two Fncs routines are run after the rows exist, in this order, so the person matches
        ' what the card would leave.
        Fncs.Zamestnanec_AktualizujAktivituPracovnihoPomeru(ID)
        Fncs.Zamestnanec_AktualizaceZamestance(ID)
        Return ID
    End Function
#End Region

    <Fact>
    Public Sub Zamestnanci_TwoEmployeesEnteredThroughTheWizardAndTheCardAreListed()
        ' The list form is disposed at End Using, before the database check below.
        Using F As New frmZamestnanci
            F.Show()
            Application.DoEvents()
            ' Each run walks the wizard, then the employee card, both filled and confirmed by
            ' AnswerDialogs with the given name.
            AnswerDialogs(Sub() ClickTool(F, "Nový"), "8001011234", "Jana", "Nováková")
            AnswerDialogs(Sub() ClickTool(F, "Nový"), "7505052345", "Petr", "Svoboda")
            ' The Jmeno column carries the full "first last" name, which is what the assertions
            ' compare against.
            Dim Jmena = Rows(Find(Of UltraGrid)(F, "Grd"), "Jmeno")
            Assert.Contains("Jana Nováková", Jmena)
            Assert.Contains("Petr Svoboda", Jmena)
        End Using
        ' Both people must be stored as employees and active. The count is limited to RC, so other
        ' rows in UZIVATELE do not matter.
        Assert.Equal(2, CInt(Value("SELECT count(*) FROM UZIVATELE WHERE RC1 IN (" & RC & ") AND Je_Zamestnanec=1 AND Je_Zamestnanec_Aktivni=1")))
    End Sub

    <Fact>
    Public Sub Zamestnanci_ABirthNumberOfAnActiveEmployeeIsRefusedAndLeavesNoRow()
        NewZamestnanec("6006063456", "Eva", "Malá")
        ' Counts every person, not only those in RC, so any stray insert by the wizard is caught.
        Dim Pocet = CInt(Value("SELECT count(*) FROM UZIVATELE"))
        Using F As New frmZamestnanci
            F.Show()
            Application.DoEvents()
            ' Exactly one message box is expected, the refusal, after which the wizard is
            ' cancelled.
            Assert.Equal(1, AnswerDialogs(Sub() ClickTool(F, "Nový"), "6006063456", "Eva", "Jiná"))
        End Using
        Assert.Equal(Pocet, CInt(Value("SELECT count(*) FROM UZIVATELE")))
        ' The first person's surname is unchanged, so the refused entry did not overwrite her.
        Assert.Equal("Malá", Value("SELECT Prijmeni FROM UZIVATELE WHERE RC1='6006063456'"))
    End Sub

    <Fact>
    Public Sub Zamestnanci_DecliningToActivateAnArchivedCardLeavesNoRow()
        Dim ID = NewZamestnanec("6006063456", "Eva", "Malá")
        ' Archives the person so the wizard meets an archived card rather than an active one.
        Value("UPDATE UZIVATELE SET Je_Zamestnanec_Aktivni=0 WHERE ID=@ID", ID)
        Dim Pocet = CInt(Value("SELECT count(*) FROM UZIVATELE"))
        Using F As New frmZamestnanci
            F.Show()
            Application.DoEvents()
            ' The question whether to activate the archived card is answered No.
            Assert.Equal(1, AnswerDialogs(Sub() ClickTool(F, "Nový"), "6006063456", "Eva", "Malá"))
        End Using
        Assert.Equal(Pocet, CInt(Value("SELECT count(*) FROM UZIVATELE")))
    End Sub

    <Fact>
    Public Sub Zamestnanci_AnArchivedCardLeavesTheContactsOverview()
        Dim ID = NewZamestnanec("6006063456", "Eva", "Malá")
        Using Karta As New Zamestnanci.frmZamestnanec(ID, False)
            Karta.Show()
            Application.DoEvents()
            ' The archive control holds a single Button. Single fails if it holds more or none.
            Dim Archivace = Find(Of Core.DescButtonVertical)(Karta, "btnZamestnanec")
            Archivace.Controls.OfType(Of Button).Single().PerformClick()
            ' The control's label text changes once the card is archived.
            Assert.StartsWith("Karta zaměstnance ja archivována", Archivace.LabelText)
        End Using
        ' Read after the card is disposed, so the stored flag is checked rather than the form's
        ' state.
        Assert.Equal(0, CInt(Value("SELECT Je_Zamestnanec_Aktivni FROM UZIVATELE WHERE ID=@ID", ID)))
        Using F As New frmZamestnanciPrehled
            F.Show()
            Application.DoEvents()
            ' The overview grid must not list the archived person's ID at all.
            Assert.DoesNotContain(ID, Find(Of UltraGrid)(F, "Grd").Rows.Cast(Of UltraGridRow).Select(Function(r) CInt(r.Cells("ID").Value)))
        End Using
    End Sub

    ''' <summary>
    ''' A new employment entered on the card (indefinite, class T5, 25 000, 40 h) is saved with no
    ''' wage group picked: the list's empty item.
    ''' </summary>
    <Fact>
    Public Sub Zamestnanci_AnEmploymentEnteredOnTheCardIsSaved()
        ' Inserted without an employment, unlike NewZamestnanec, so the only employment row is the
        ' one entered on the card.
        Dim ID = CInt(Value("INSERT INTO UZIVATELE (RC1, Jmeno, Prijmeni, Je_Zamestnanec, Je_Zamestnanec_Aktivni) VALUES ('6006063456', N'Eva', N'Malá', 1, 1); SELECT SCOPE_IDENTITY()"))
        ' The class "T5" is added to code list 34005 so the class combo can offer it.
        Dim Trida = CInt(Value("INSERT INTO a_Ciselnik (CiselnikID, Val_1) VALUES (34005, N'T5'); SELECT SCOPE_IDENTITY()"))
        ' Finally removes the code-list row even when an assertion fails. The person is removed by
        ' Dispose through RC.
        Try
            Using Karta As New Zamestnanci.frmZamestnanec(ID, False)
                Karta.Show()
                Application.DoEvents()
                Dialogy(Sub() Nastroj(Find(Of ctlPracovniPomery)(Karta, "CtlPracovniPomery1"), "Add"),
                        Sub(Pomer)
                            ' The employment's start date is set to today in the dialog that
                            ' Dialogy passes in as Pomer.
                            Find(Of Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)(Pomer, "cboPracVznik").Value = Now.Date
                            Find(Of UltraComboEditor)(Pomer, "cboPlatovaTrida").Value = Trida
                            Find(Of Ixleza.Controls.INumericEditor)(Pomer, "tZaklPlat").Value = 25000
                            Find(Of Ixleza.Controls.INumericEditor)(Pomer, "tDPU").Value = 40
                            Klik(Find(Of Control)(Pomer, "BtnOK"))
                        End Sub)
            End Using
            ' All conditions sit in one WHERE, so the salary matches only if class, kind and wage
            ' group were all saved as expected.
            Assert.Equal(25000.0, CDbl(Value("SELECT ZakladniPlat FROM PERSONALISTIKA_PracovniPomer WHERE ID_Zamestnanec=@ID AND PlatovaTrida=" & Trida & " AND Druh=0 AND ID_MzdovaSkupina=-1", ID)))
        Finally
            Value("DELETE FROM a_Ciselnik WHERE ID=@ID", Trida)
        End Try
    End Sub

    ''' <summary>An employment opened and saved with OK keeps its job description and its probation (3).</summary>
    <Fact>
    Public Sub Zamestnanci_AnEmploymentSavedAgainKeepsItsDescriptionAndProbation()
        Dim ID = NewZamestnanec("6006063456", "Eva", "Malá")
        Dim Pomer = CInt(Value("SELECT ID FROM PERSONALISTIKA_PracovniPomer WHERE ID_Zamestnanec=@ID", ID))
        Dim Trida = CInt(Value("INSERT INTO a_Ciselnik (CiselnikID, Val_1) VALUES (34005, N'T5'); SELECT SCOPE_IDENTITY()"))
        Try
            ' Description and probation are stored first, so saving the dialog unchanged must
            ' write them back the same.
            Value("UPDATE PERSONALISTIKA_PracovniPomer SET PlatovaTrida=" & Trida & ", ZakladniPlat=25000, DelkaUvazku=40, ZkusebniDoba=N'3', Napln=N'Vedení skladu' WHERE ID=@ID", Pomer)
            Using F As New frmPracovniPomer(Pomer, ID, False)
                F.Show()
                Application.DoEvents()
                ' OK is clicked with nothing edited.
                Klik(Find(Of Control)(F, "BtnOK"))
            End Using
            Assert.Equal("Vedení skladu", Value("SELECT Napln FROM PERSONALISTIKA_PracovniPomer WHERE ID=@ID", Pomer))
            ' Val reads the stored text as a number: "3" gives 3.0, and a NULL becomes "" through
            ' & "" and gives 0.
            Assert.Equal(3.0, Val(Value("SELECT ZkusebniDoba FROM PERSONALISTIKA_PracovniPomer WHERE ID=@ID", Pomer) & ""))
        Finally
            Value("DELETE FROM a_Ciselnik WHERE ID=@ID", Trida)
        End Try
    End Sub

    ''' <summary>The card shows the stored birth region in its own field.</summary>
    <Fact>
    Public Sub Zamestnanci_TheCardShowsTheBirthRegion()
        Dim ID = NewZamestnanec("6006063456", "Eva", "Malá")
        ' Place and region are stored in separate columns. The test reads only the region field.
        Value("UPDATE UZIVATELE SET Misto_Narozeni=N'Brno', Kraj_Narozeni=N'Jihomoravský' WHERE ID=@ID", ID)
        Using Karta As New Zamestnanci.frmZamestnanec(ID, False)
            Karta.Show()
            Application.DoEvents()
            Assert.Equal("Jihomoravský", Find(Of Control)(Karta, "tNarozeniKraj").Text)
        End Using
    End Sub

    ''' <summary>A stored foreign account, edited on the card and saved unchanged, keeps its bank.</summary>
    <Fact>
    Public Sub Zamestnanci_AForeignAccountSavedOnTheCardKeepsItsBank()
        Dim ID = NewZamestnanec("6006063456", "Eva", "Malá")
        ' A row in code list 1 is created and removed around the test.
        Dim Banky = CInt(Value("INSERT INTO a_Ciselnik (CiselnikID, Val_1, Val_2) VALUES (1, N'Komerční banka', N'0100'); SELECT SCOPE_IDENTITY()"))
        Dim Banka = CInt(Value("INSERT INTO a_Ciselnik (CiselnikID, Val_1) VALUES (53, N'Deutsche Bank'); SELECT SCOPE_IDENTITY()"))
        Try
            ' The account references the Banka row, and the test checks that this reference
            ' survives a save.
            Value("INSERT INTO UZIVATELE_BankovniUcty (ID_Uzivatel, TypUctu, ID_Mena, ID_Banka, CisloUctu_Text) VALUES (@ID, 2, 2, " & Banka & ", N'DE89370400440532013000')", ID)
            Using Karta As New Zamestnanci.frmZamestnanec(ID, False)
                Karta.Show()
                Application.DoEvents()
                Dim Ucty = Find(Of Uzivatele_BankUcty)(Karta, "Uzivatele_BankUcty1")
                ' Selects the only account so the Edit tool acts on it.
                Find(Of UltraGrid)(Ucty, "Grd").Rows(0).Selected = True
                Dialogy(Sub() Nastroj(Ucty, "Edit"), Sub(Dlg) Klik(Find(Of Control)(Dlg, "BtnOK")))
            End Using
            ' After OK the stored bank ID must still be the one inserted.
            Assert.Equal(Banka, CInt(Value("SELECT ID_Banka FROM UZIVATELE_BankovniUcty WHERE ID_Uzivatel=@ID", ID)))
        Finally
            Value("DELETE FROM UZIVATELE_BankovniUcty WHERE ID_Uzivatel=@ID; DELETE FROM a_Ciselnik WHERE ID IN (" & Banky & ", " & Banka & ")", ID)
        End Try
    End Sub

    <Fact>
    Public Sub ZamestnanciKontakty_ContactsEnteredOnTheCardAreShown()
        Dim ID = NewZamestnanec("6006063456", "Eva", "Malá")
        Using Karta As New Zamestnanci.frmZamestnanec(ID, False)
            Karta.Show()
            Application.DoEvents()
            Dim Kontakty = Find(Of Control)(Karta, "AX_Kontakt1")
            ' The type values are code-list IDs. As the overview assertions show, the first lands
            ' in Telefon and the second in Email.
            For Each Kontakt In {New With {.Typ = 423, .Text = "777 123 456"}, New With {.Typ = 424, .Text = "eva.mala@firma.cz"}}
                ' A new contact opens with no error box.
                Assert.Empty(ErrorBoxes(Sub() ClickTool(Kontakty, "Nový"),
                                        Sub(Dlg)
                                            Find(Of UltraComboEditor)(Dlg, "cboTypKontaktu").Value = Kontakt.Typ
                                            Find(Of Control)(Dlg, "TxtKontakt").Text = Kontakt.Text
                                            Find(Of Button)(Dlg, "BtnOK").PerformClick()
                                        End Sub))
            Next
            ' Both entered contacts appear in the card's contact grid.
            Assert.Equal(2, Find(Of UltraGrid)(Kontakty, "Grd").Rows.Count)
        End Using
        Using F As New frmZamestnanciPrehled
            F.Show()
            Application.DoEvents()
            Dim Grd = Find(Of UltraGrid)(F, "Grd")
            ' Single also checks the overview lists the person exactly once.
            Dim Radek = Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = ID)
            ' The overview prefixes each contact with its kind, e.g. "Tel.: " before the number.
            Assert.Equal("Tel.: 777 123 456", Radek.Cells("Telefon").Value)
            Assert.Equal("Email: eva.mala@firma.cz", Radek.Cells("Email").Value)
        End Using
    End Sub

    <Fact>
    Public Sub StrukturaFirmy_ShowsTheCompanyAndTheEmployeesWithoutASuperior()
        Dim ID = NewZamestnanec("6006063456", "Eva", "Malá")
        Using F As New FrmStrukturaFirmy
            F.Show()
            Application.DoEvents()
            ' The structure grid's Nazev column includes the company's row.
            Assert.Contains("(01) - Vzorová firma s.r.o.", Rows(Find(Of UltraGrid)(Find(Of Control)(F, "Zamestnanci_Struktura1"), "Grd"), "Nazev"))
            ' The person from NewZamestnanec has no superior and is listed under the Zamestnanec
            ' column.
            Assert.Contains("Eva Malá", Rows(Find(Of UltraGrid)(Find(Of Control)(F, "Zamestnanci_Seznam1"), "Grd"), "Zamestnanec"))
        End Using
    End Sub

    <Fact>
    Public Sub DochazkaOld_TheWorkSheetListsTheMonthAndTakesAHoliday()
        Dim ID = NewZamestnanec("6006063456", "Eva", "Malá")
        Using F As New PracovniVykazy.frm_UkoloveListy(ID, True)
            F.Show()
            Application.DoEvents()
            Dim Listy = Find(Of PracovniVykazy.AX_UkoloveListy)(F, "AX_UkoloveListy1")
            Dim Grd = Find(Of UltraGrid)(Listy, "Grd")
            ' One row per day of the current month, e.g. 31 in a 31-day month. The year-old
            ' employment covers all of them.
            Assert.Equal(Date.DaysInMonth(Now.Year, Now.Month), Grd.Rows.Count)
            ' Day 2 of this month, picked in the grid, becomes a holiday day through the context menu.
            Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("den").Value) = 2).Selected = True
            ' The context menu acts on the selected row.
            Grd.ContextMenu.MenuItems.Cast(Of MenuItem).Single(Function(m) m.Text = "Dovolená").PerformClick()
            ' Lets the menu's changes reach the grid before it is read.
            Application.DoEvents()
            Assert.Equal("Dovolená", Grd.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("den").Value) = 2).Cells("druhprace").Value)
            ' Closing takes the form's handlers off the date picker's shared events.
            F.Close()
        End Using
        ' Checked after the form is disposed; the holiday is stored with DruhPrace 2.
        Assert.Equal(2, CInt(Value("SELECT DruhPrace FROM PRACOVNIVYKAZY_UkoloveListy WHERE ID_Zamestnanec=@ID AND Den=2", ID)))
    End Sub

    <Fact>
    Public Sub StrukturaFirmy_SavingACardWithAnEmploymentNotYetStartedKeepsTheEmployeeOut()
        ' PracovniPomer_Aktivni starts at 1, so the save must overwrite this stale value.
        Dim ID = CInt(Value("INSERT INTO UZIVATELE (RC1, Jmeno, Prijmeni, Je_Zamestnanec, Je_Zamestnanec_Aktivni, PracovniPomer_Aktivni) VALUES ('6006063456', N'Eva', N'Malá', 1, 1, 1); SELECT SCOPE_IDENTITY()"))
        ' The employment starts a month ahead but is marked Aktivni 1, another stale value the
        ' save has to correct.
        Value("INSERT INTO PERSONALISTIKA_PracovniPomer (ID_Zamestnanec, Vznik, RozvazaniAno, Druh, Aktivni) VALUES (@ID, dateadd(month, 1, getdate()), 0, 0, 1)", ID)
        Using Karta As New Zamestnanci.frmZamestnanec(ID, False)
            Karta.Show()
            Application.DoEvents()
            ' Currency is set before OK, as AnswerDialogs does for the card.
            Find(Of UltraComboEditor)(Karta, "cboDuchodMena").Value = 1
            Find(Of Button)(Karta, "BtnOK").PerformClick()
        End Using
        ' 2: one employment that starts later (enumPracovniPomerStav.BudeNastoupen), none in force.
        Assert.Equal(2, CInt(Value("SELECT PracovniPomer_Aktivni FROM UZIVATELE WHERE ID=@ID", ID)))
        ' The save recomputed the employment itself as not active.
        Assert.Equal(0, CInt(Value("SELECT Aktivni FROM PERSONALISTIKA_PracovniPomer WHERE ID_Zamestnanec=@ID", ID)))
        Using F As New FrmStrukturaFirmy
            F.Show()
            Application.DoEvents()
            ' With no employment in force the person is left out of the structure list.
            Assert.DoesNotContain("Eva Malá", Rows(Find(Of UltraGrid)(Find(Of Control)(F, "Zamestnanci_Seznam1"), "Grd"), "Zamestnanec"))
        End Using
    End Sub

    <Fact>
    Public Sub DochazkaOld_DaysBeforeTheEmploymentStartAreNotWorkDays()
        Dim ID = CInt(Value("INSERT INTO UZIVATELE (RC1, Jmeno, Prijmeni, Je_Zamestnanec, Je_Zamestnanec_Aktivni) VALUES ('6006063456', N'Eva', N'Malá', 1, 1); SELECT SCOPE_IDENTITY()"))
        ' The start is day 10 of this month. The "yyyy-MM-dd" text does not depend on the cs-CZ
        ' culture set in the constructor.
        Value("INSERT INTO PERSONALISTIKA_PracovniPomer (ID_Zamestnanec, Vznik, RozvazaniAno, Druh) VALUES (@ID, '" & Format(New Date(Now.Year, Now.Month, 10), "yyyy-MM-dd") & "', 0, 0)", ID)
        Using F As New PracovniVykazy.frm_UkoloveListy(ID, True)
            F.Show()
            Application.DoEvents()
            ' Rows keyed by day number. ToDictionary throws if a day appears twice.
            Dim Dny = Find(Of UltraGrid)(Find(Of Control)(F, "AX_UkoloveListy1"), "Grd").Rows.Cast(Of UltraGridRow).ToDictionary(Function(r) CInt(r.Cells("den").Value), Function(r) r)
            ' Day 9 lies before the start, so it is marked as not an employee and locked.
            Assert.Equal("<není zaměstnanec>", Dny(9).Cells("druhprace").Value)
            Assert.True(CBool(Dny(9).Cells("Locked").Value))
            ' & "" makes a NULL cell comparable as "", and day 10, the start, must not carry the
            ' mark.
            Assert.NotEqual("<není zaměstnanec>", Dny(10).Cells("druhprace").Value & "")
            F.Close()
        End Using
    End Sub

    ''' <summary>A night shift stored from midnight to 8:00 is listed with its times and its eight hours.</summary>
    <Fact>
    Public Sub DochazkaOld_AShiftFromMidnightIsListed()
        Dim ID = NewZamestnanec("6006063456", "Eva", "Malá")
        ' ISO date text used both for Datum and for the times below.
        Dim Den = Format(New Date(Now.Year, Now.Month, 3), "yyyy-MM-dd")
        ' INSERT ... SELECT takes the employment ID from the single employment NewZamestnanec
        ' made, so exactly one row is inserted.
        Value("INSERT INTO PRACOVNIVYKAZY_UkoloveListy (ID_Zamestnanec, ID_PracovniPomer, Rok, Mesic, Den, Datum, DruhPrace, PracovniDobaOd, PracovniDobaDo, Locked) " &
              "SELECT @ID, ID, " & Now.Year & ", " & Now.Month & ", 3, '" & Den & "', 1, '" & Den & " 00:00', '" & Den & " 08:00', 0 FROM PERSONALISTIKA_PracovniPomer WHERE ID_Zamestnanec=@ID", ID)
        ' The sheet opens with no error box.
        Assert.Empty(ErrorBoxes(Sub()
                                    Using F As New PracovniVykazy.frm_UkoloveListy(ID, True)
                                        F.Show()
                                        Application.DoEvents()
                                        Dim Den3 = Find(Of UltraGrid)(Find(Of Control)(F, "AX_UkoloveListy1"), "Grd").Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("den").Value) = 3)
                                        ' The start is shown as "0:00", with no leading zero.
                                        Assert.Equal("0:00", Den3.Cells("pdod").Value)
                                        ' The total runs from 00:00 to 08:00, giving eight hours.
                                        Assert.Equal("8:00", Den3.Cells("odprcelkem").Value)
                                        F.Close()
                                    End Using
                                End Sub))
    End Sub

    ''' <summary>A manager's work sheet offers the employee whose function is under the manager's.</summary>
    <Fact>
    Public Sub DochazkaOld_AManagersSheetOffersTheSubordinate()
        Dim Vedouci = CInt(Value("INSERT INTO ORGANIZACNISTRUKTURA_Funkce (Nazev) VALUES (N'Vedoucí'); SELECT SCOPE_IDENTITY()"))
        ' ID_Parent makes Skladník the function under Vedoucí.
        Dim Skladnik = CInt(Value("INSERT INTO ORGANIZACNISTRUKTURA_Funkce (ID_Parent, Nazev) VALUES (" & Vedouci & ", N'Skladník'); SELECT SCOPE_IDENTITY()"))
        Try
            ' Both people use birth numbers in RC, so Dispose removes them and their employments.
            Dim Sef = NewZamestnanec("7505052345", "Petr", "Svoboda")
            Dim ID = NewZamestnanec("6006063456", "Eva", "Malá")
            ' The manager gets the parent function and Eva the child, linking them only through
            ' the function tree.
            Value("UPDATE PERSONALISTIKA_PracovniPomer SET Funkce=" & Vedouci & " WHERE ID_Zamestnanec=@ID", Sef)
            Value("UPDATE PERSONALISTIKA_PracovniPomer SET Funkce=" & Skladnik & " WHERE ID_Zamestnanec=@ID", ID)
            Using F As New PracovniVykazy.frm_UkoloveListy(Sef, True)
                F.Show()
                Application.DoEvents()
                ' The person picker lives on the date control inside the sheet form.
                Dim Uzivatel = Find(Of UltraComboEditor)(Find(Of Control)(F, "AX_UkoloveListyDatum1"), "cboUser")
                ' Items show "surname first-name", hence "Malá Eva".
                Assert.Contains("Malá Eva", Uzivatel.Items.Cast(Of Infragistics.Win.ValueListItem).Select(Function(i) i.DisplayText))
                F.Close()
            End Using
        Finally
            ' The functions are deleted here because Dispose removes only people and their rows.
            Value("DELETE FROM ORGANIZACNISTRUKTURA_Funkce WHERE ID IN (" & Vedouci & ", " & Skladnik & ")")
        End Try
    End Sub

End Class
