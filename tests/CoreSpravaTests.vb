' Drives the administration screens as a user would and checks the database rows behind them. Open
' shows a screen after its right check, and Click presses a named toolbar button. Dialogs then
' handles each modal window the click raises with a prepared step, such as Fill for editors or
' Answer for message boxes. Row, SelectRow and Search read and steer the grid, and Exec reads or
' seeds tables directly. Each test queues its cleanup SQL in Uklid before creating data, and
' Dispose runs the queue after that test. The constructor resets the current user to the admin
' account before every test.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Core's administration screens through their own code on the SQL Server
''' stand-in, opened as MainForm's RunModuleInternal and tool handler open them: users, groups,
''' roles, scheduled tasks, print library, settings, exchange rates, change log, about, process
''' manager and the password changer, whose password 013's login then takes.
''' </summary>
<Collection("Start")>
Public Class CoreSpravaTests
    Implements IDisposable

    ''' <summary>
    ''' Cleanup statements for the current test, run by Dispose in the order added. Tests add them
    ''' before inserting anything, so rows are removed even when a later assert fails.
    ''' </summary>
    Private ReadOnly Uklid As New List(Of String)

    Public Sub New(Fixture As StartFixture)
        ' Restores the admin user before each test, since the USERS test switches to a new account
        ' and the PasswordChange test types "admin" as the current password.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 2, 1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
    End Sub

    ''' <summary>
    ''' xUnit creates a new instance for each test and disposes it afterwards, so each test's queued
    ''' statements run once, after that test alone.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Prikaz In Uklid
            Exec(Prikaz)
        Next
    End Sub

#Region "Helpers"
    ''' <summary>
    ''' Runs SQL on a new connection and returns the first column of the first row: Nothing when no
    ''' row comes back, DBNull.Value for a NULL. For "INSERT …; SELECT SCOPE_IDENTITY()" it returns
    ''' the new identity as a decimal, hence the CInt at the call sites.
    ''' </summary>
    Private Shared Function Exec(Sql As String, ParamArray Args() As Object) As Object
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Sql, cn)
            For i = 0 To Args.Length - 1
                ' Arguments are bound by position, so Args(0) is @p0, Args(1) is @p1, and so on.
                cm.Parameters.AddWithValue("@p" & i, Args(i))
            Next
            Return cm.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Shows a list screen as RunModuleInternal does after its right check.</summary>
    Private Shared Function Open(Of T As Form)(Right As Integer, Make As Func(Of T)) As T
        ' A right of 0 skips the check (the print library is opened that way). Without the right,
        ' no form is made and Nothing is returned.
        If Right > 0 AndAlso Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Right) Then Return Nothing
        Dim F = Make()
        F.Show()
        ' Lets the form's load and show handlers run and fill the grid before the test reads it.
        Application.DoEvents()
        Return F
    End Function

    Private Shared Function Grid(F As Form) As Core.IxleZaGrid
        Return Find(Of Core.IxleZaGrid)(F, "Grd")
    End Function

    Private Shared Function Row(F As Form, Column As String, Value As Object) As UltraGridRow
        ' The shared Equals compares boxed values by type as well as value, so the argument must
        ' have the cell's type: Integer 990001 would not match a Long cell, which is why the
        ' settings test passes 990001L. Returns Nothing when no row matches, which the removal
        ' tests assert.
        Return Grid(F).Rows.FirstOrDefault(Function(r) Equals(r.Cells(Column).Value, Value))
    End Function

    Private Shared Sub SelectRow(F As Form, Column As String, Value As Object)
        ' If no row matches, r is Nothing and setting r.Selected throws, failing the test at this
        ' point.
        Dim r = Row(F, Column, Value)
        ' Clears the old selection so only the target row ends up both selected and active.
        Grid(F).Selected.Rows.Clear()
        r.Selected = True
        Grid(F).ActiveRow = r
    End Sub

    Private Shared Sub Click(F As Form, Name As String)
        ' PerformClick raises the button's Click as a mouse click would, so the screen's own
        ' handler runs.
        Find(Of ToolStrip)(F, "Nastroje").Items(Name).PerformClick()
    End Sub

    ''' <summary>Types into the caption's search box and presses its search button.</summary>
    Private Shared Sub Search(F As Form, Text As String)
        ' The caption is found only as a Control, so its SearchText property is set by reflection.
        Find(Of Control)(F, "IxlezaCaption1").GetType().GetProperty("SearchText").SetValue(Find(Of Control)(F, "IxlezaCaption1"), Text)
        Find(Of Button)(F, "BtnSearch").PerformClick()
        ' Lets the search reload finish before the grid is read.
        Application.DoEvents()
    End Sub

    ''' <summary>Fills an editor's fields by name (text, check box, list value, date) and presses OK.</summary>
    Private Shared Function Fill(ParamArray NamesValues() As Object) As Action(Of Form)
        ' Arguments come in pairs: even index is a control name, odd index its value. A name not
        ' found anywhere in the dialog throws at the (0) index.
        Return Sub(Dlg)
                   For i = 0 To NamesValues.Length - 1 Step 2
                       Dim c = Dlg.Controls.Find(CStr(NamesValues(i)), True)(0)
                       Dim v = NamesValues(i + 1)
                       If TypeOf c Is CheckBox Then
                           CType(c, CheckBox).Checked = CBool(v)
                       ElseIf TypeOf c Is ComboBox Then
                           ' Sets the value, not the shown text: ID_Skupina 1 picks the group
                           ' listed as "Správci".
                           CType(c, ComboBox).SelectedValue = v
                       ElseIf TypeOf c Is DateTimePicker Then
                           CType(c, DateTimePicker).Value = CDate(v)
                       Else
                           ' Any other control takes the text as typed; "25,125" stays a string
                           ' for the screen to parse.
                           c.Text = CStr(v)
                       End If
                   Next
                   ' Setting DialogResult on a modal form closes it, the same as pressing its OK
                   ' button.
                   Dlg.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>
    ''' Yes confirms a removal prompt; OK dismisses an error message.
    ''' </summary>
    Private Shared Function Answer(Result As DialogResult) As Action(Of Form)
        Return Sub(Dlg) Dlg.DialogResult = Result
    End Function

    ''' <summary>
    ''' Runs Action and acts on each modal window it shows, in turn, with the next of Steps;
    ''' returns the titles of the windows acted on.
    ''' </summary>
    Private Shared Function Dialogs(Action As Action, ParamArray Steps() As Action(Of Form)) As List(Of String)
        Dim Done As New List(Of Form)
        Dim Titles As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread, and it keeps ticking inside the modal
        ' message loop that ShowDialog runs. That lets the test act while Action is still blocked
        ' in a dialog.
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' Once every step has been used, later windows are left
                                      ' alone.
                                      If Done.Count >= Steps.Length Then Return
                                      ' The last matching form in OpenForms is the newest modal
                                      ' window, for example a message box raised over an editor.
                                      ' Windows already handled are skipped, so each tick takes at
                                      ' most one new window.
                                      Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Done.Contains(f))
                                      If Dlg Is Nothing Then Return
                                      Done.Add(Dlg)
                                      ' A message box keeps its text in a field of its own, not in a control.
                                      Dim Fields = Dlg.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String))
                                      ' The record holds the caption, every control's text and
                                      ' every private string field, so asserts can search for the
                                      ' message text.
                                      Titles.Add(Dlg.Text & " " & String.Join(" ", Dlg.Controls.Cast(Of Control).Select(Function(c) c.Text).Concat(Fields.Select(Function(x) CStr(x.GetValue(Dlg))))))
                                      ' Done now holds the window just found, so the first window
                                      ' gets Steps(0), the second Steps(1), and so on; Shown(1) is
                                      ' therefore the second window's text.
                                      Dim S = Steps(Done.Count - 1)
                                      ' BeginInvoke defers the step until the tick handler has
                                      ' returned, so the window is not closed from inside the
                                      ' timer callback.
                                      Dlg.BeginInvoke(New MethodInvoker(Sub() S(Dlg)))
                                  End Sub
            Tick.Start()
            ' Blocks until every modal window that Action opened has closed.
            Action()
            ' Processes work queued by the last closing window, such as a grid refresh, before
            ' results are read.
            Application.DoEvents()
            Tick.Stop()
        End Using
        Return Titles
    End Function
#End Region

    ''' <summary>
    ''' USERS and PasswordChange: a user added in the list logs in through 013; he changes his
    ''' password and logs in with the new one, not with the old one.
    ''' </summary>
    <Fact>
    Public Sub USERS_AddedUserChangesHisPasswordAndLogsInWithIt()
        Uklid.Add("DELETE FROM UZIVATELE_Ucty WHERE Login=N'jnovak'; DELETE FROM UZIVATELE WHERE Email=N'jnovak@test.cz'")
        Using F = Open(322, Function() New Core.NETCore.Users.GUI.frmUsersList)
            ' Valid input shows no message box, so a single step is enough.
            Dialogs(Sub() Click(F, "BtnNovy"), Fill("Jmeno", "Jan", "Prijmeni", "Novák", "Email", "jnovak@test.cz", "Login", "jnovak", "Heslo", "start1", "ID_Skupina", 1))
            Dim r = Row(F, "Login", "jnovak")
            Assert.Equal("Novák", r.Cells("Prijmeni").Value)
            Assert.Equal("Správci", r.Cells("Skupina").Value)
        End Using
        Dim IDUser = CInt(Exec("SELECT ID FROM UZIVATELE WHERE Email=N'jnovak@test.cz'"))
        Dim IDAccount = CInt(Exec("SELECT ID FROM UZIVATELE_Ucty WHERE Login=N'jnovak'"))
        ' The account made in the editor logs in with the password typed there.
        Assert.Equal(LoginResponseTypes.UserLogedIn, New StartTests.DialogDriver("jnovak", "start1").Run().Response)

        ' Makes the new account the current user, so the password changer works on his password
        ' instead of admin's.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(IDUser, IDAccount, 1, "Jan Novák", "", False, "start1", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Dim Shown = Dialogs(Sub() Core.NETCore.Users.PersonalSettings.UI.ShowPasswordChanger(),
                            Fill("HesloStare", "start1", "HesloNove", "tajne2", "HesloPotvrzeni", "tajne2"), Answer(DialogResult.OK))
        ' Shown(0) is the changer itself; Shown(1) is the message box that follows it.
        Assert.Contains("Heslo bylo změněno.", Shown(1))

        Dim Resp = New StartTests.DialogDriver("jnovak", "tajne2").Run()
        Assert.Equal(LoginResponseTypes.UserLogedIn, Resp.Response)
        ' The new password logs in the same person, not a different one.
        Assert.Equal(IDUser, Resp.User.ID)
        Assert.Equal(LoginResponseTypes.AccesDenied, New StartTests.DialogDriver("jnovak", "start1").Run().Response)
    End Sub

    ''' <summary>
    ''' A wrong current password, a confirmation that differs or a password 013's login cannot match
    ''' changes nothing.
    ''' </summary>
    <Fact>
    Public Sub PasswordChange_NeedsTheCurrentPasswordAndAMatchingConfirmation()
        ' The first three cases show the message on a wrong current password, a mismatched
        ' confirmation, and a trailing space.
        Dim Shown = Dialogs(Sub() Core.NETCore.Users.PersonalSettings.UI.ShowPasswordChanger(),
                            Fill("HesloStare", "spatne", "HesloNove", "x1", "HesloPotvrzeni", "x1"), Answer(DialogResult.OK))
        Assert.Contains("Současné heslo není správné.", Shown(1))
        Shown = Dialogs(Sub() Core.NETCore.Users.PersonalSettings.UI.ShowPasswordChanger(),
                        Fill("HesloStare", "admin", "HesloNove", "x1", "HesloPotvrzeni", "x2"), Answer(DialogResult.OK))
        Assert.Contains("Nové heslo a jeho potvrzení se liší.", Shown(1))
        ' 013 compares the typed password (at most 30 characters) with the stored one trimmed.
        Shown = Dialogs(Sub() Core.NETCore.Users.PersonalSettings.UI.ShowPasswordChanger(),
                        Fill("HesloStare", "admin", "HesloNove", "x1 ", "HesloPotvrzeni", "x1 "), Answer(DialogResult.OK))
        Assert.Contains("nesmí být prázdné ani začínat či končit mezerou", Shown(1))
        Shown = Dialogs(Sub() Core.NETCore.Users.PersonalSettings.UI.ShowPasswordChanger(),
                        Fill("HesloStare", "admin", "HesloNove", New String("x"c, 31), "HesloPotvrzeni", New String("x"c, 31)), Answer(DialogResult.OK))
        Assert.Contains("nejvýše 30 znaků", Shown(1))
        ' After four refused attempts, the admin account's stored password is unchanged.
        Assert.Equal("admin", Exec("SELECT Heslo FROM UZIVATELE_Ucty WHERE ID=2"))
    End Sub

    ''' <summary>
    ''' A login already taken is refused; a removed user is archived: he leaves the list and 013
    ''' no longer lets him in.
    ''' </summary>
    <Fact>
    Public Sub USERS_LoginIsUniqueAndARemovedUserCannotLogIn()
        Uklid.Add("DELETE FROM UZIVATELE_Ucty WHERE Login=N'pdvorak'; DELETE FROM UZIVATELE WHERE Email=N'pdvorak@test.cz'")
        Using F = Open(322, Function() New Core.NETCore.Users.GUI.frmUsersList)
            ' "admin" is already a login, so the editor is refused and the message box is
            ' dismissed with OK.
            Dim Shown = Dialogs(Sub() Click(F, "BtnNovy"), Fill("Prijmeni", "Dvořák", "Login", "admin", "Heslo", "h"), Answer(DialogResult.OK))
            Assert.Contains("již používá jiný účet", Shown(1))
            Dialogs(Sub() Click(F, "BtnNovy"), Fill("Prijmeni", "Dvořák", "Email", "pdvorak@test.cz", "Login", "pdvorak", "Heslo", "h"))
            ' One admin row confirms the refused account was not saved.
            Assert.Equal(1, CInt(Exec("SELECT count(*) FROM UZIVATELE_Ucty WHERE Login=N'admin'")))

            SelectRow(F, "Login", "pdvorak")
            ' Yes confirms the removal prompt.
            Dialogs(Sub() Click(F, "BtnOdstranit"), Answer(DialogResult.Yes))
            Assert.Null(Row(F, "Login", "pdvorak"))
        End Using
        Assert.Equal(LoginResponseTypes.AccesDenied, New StartTests.DialogDriver("pdvorak", "h").Run().Response)
    End Sub

    ''' <summary>USERS_GROUPS: a new group counts its members; removing it frees them.</summary>
    <Fact>
    Public Sub USERS_GROUPS_AddedGroupCountsItsMembersAndRemovingFreesThem()
        Uklid.Add("DELETE FROM UZIVATELE_Ucty WHERE Login IN (N'Skladníci', N'skladnik1'); DELETE FROM UZIVATELE WHERE Email=N'sklad@test.cz'")
        Using F = Open(323, Function() New Core.NETCore.Users.GUI.frmUserGroups)
            Dialogs(Sub() Click(F, "BtnNovy"), Fill("Nazev", "Skladníci"))
            Dim IDGroup = CInt(Row(F, "Nazev", "Skladníci").Cells("ID").Value)
            ' The member is inserted directly, bypassing the users screen, and put into the new
            ' group. SCOPE_IDENTITY gives the person's ID.
            Dim IDUser = CInt(Exec("INSERT INTO UZIVATELE (Prijmeni, Email, Je_Uzivatel) VALUES (N'Sklad', N'sklad@test.cz', 1); SELECT SCOPE_IDENTITY()"))
            Exec("INSERT INTO UZIVATELE_Ucty (ID_Uzivatel, ID_Skupina, Login) VALUES (@p0, @p1, N'skladnik1')", IDUser, IDGroup)
            ' Search reloads the grid, so the member count includes the account inserted after the
            ' group was listed.
            Search(F, "Sklad")
            Assert.Equal(1, Grid(F).Rows.Count)
            Assert.Equal(1, CInt(Row(F, "Nazev", "Skladníci").Cells("Clenu").Value))

            SelectRow(F, "Nazev", "Skladníci")
            Dialogs(Sub() Click(F, "BtnOdstranit"), Answer(DialogResult.Yes))
            Assert.Equal(0, Grid(F).Rows.Count)
            ' After the group is removed, the account stays but its group is NULL, which Exec
            ' returns as DBNull.Value.
            Assert.Equal(DBNull.Value, Exec("SELECT ID_Skupina FROM UZIVATELE_Ucty WHERE Login=N'skladnik1'"))
        End Using
    End Sub

    ''' <summary>USER_ROLE (as MainFormV9 shows it): a role is added, renamed and found.</summary>
    <Fact>
    Public Sub USER_ROLE_AddsEditsAndFindsRoles()
        Uklid.Add("DELETE FROM UZIVATELE_Role WHERE Nazev LIKE N'Obchodník%'")
        Using F = Open(201113, Function() New Core.frmUzivateleRole)
            Dialogs(Sub() Click(F, "BtnNovy"), Fill("Nazev", "Obchodník", "Popis", "prodej"))
            SelectRow(F, "Nazev", "Obchodník")
            ' Only the name is changed; the description "prodej" must survive, as checked below.
            Dialogs(Sub() Click(F, "BtnUpravit"), Fill("Nazev", "Obchodník venkovní"))
            Search(F, "venkovní")
            Assert.Equal(1, Grid(F).Rows.Count)
            Assert.Equal("prodej", Row(F, "Nazev", "Obchodník venkovní").Cells("Popis").Value)
        End Using
    End Sub

    ''' <summary>TASKS: a task set is added with its schedule; removing it removes its tasks.</summary>
    <Fact>
    Public Sub TASKS_AddsAScheduledSetAndRemovesItWithItsTasks()
        Uklid.Add("DELETE FROM GLOBAL_Tasks WHERE Popis LIKE N'Noční přepočet%'")
        Using F = Open(136, Function() New Core.frmTaskList)
            ' Active goes to a check box, so a Boolean is passed; the time is typed as text.
            Dialogs(Sub() Click(F, "BtnNovy"), Fill("Popis", "Noční přepočet", "Hodina", "2", "Minuta", "30", "Active", True))
            Dim r = Row(F, "Popis", "Noční přepočet")
            Assert.Equal(2, CInt(r.Cells("Hodina").Value))
            Assert.True(CBool(r.Cells("Active").Value))
            Dim IDSet = CInt(r.Cells("ID").Value)
            ' Sets and their steps share this table: the step points at the set through ID_Sada.
            ' The LIKE count below covers both rows, so 0 means the set and its step are both
            ' gone.
            Exec("INSERT INTO GLOBAL_Tasks (ID_Sada, Popis) VALUES (@p0, N'Noční přepočet - krok')", IDSet)
            ' Integer matches the ID cells' type for the Equals in Row.
            SelectRow(F, "ID", IDSet)
            Dialogs(Sub() Click(F, "BtnOdstranit"), Answer(DialogResult.Yes))
            Assert.Equal(0, CInt(Exec("SELECT count(*) FROM GLOBAL_Tasks WHERE Popis LIKE N'Noční přepočet%'")))
        End Using
    End Sub

    ''' <summary>REPORTS: a print form added to the library is offered in its group's print choice.</summary>
    <Fact>
    Public Sub REPORTS_AddedPrintFormIsOfferedInItsGroup()
        Uklid.Add("DELETE FROM PRINT_Report WHERE Nazev=N'Dodací list A5'")
        Using F = Open(0, Function() New Core.FrmPrintLibrary)
            ' Group 77 is reused below to read the group's print choice.
            Dialogs(Sub() Click(F, "BtnNovy"), Fill("Nazev", "Dodací list A5", "ID_Skupina", "77", "Copies", "2"))
            Assert.Equal(2, CInt(Row(F, "Nazev", "Dodací list A5").Cells("Copies").Value))
        End Using
        Dim Combo As New Infragistics.Win.UltraWinEditors.UltraComboEditor
        ' Fills the combo with the group's available forms; the assert expects the new form to be
        ' first.
        Core.Printing.UI.GetList_AvailableDocs(77, Combo, 0)
        Assert.Equal("Dodací list A5", Combo.Items(0).DisplayText)
    End Sub

    ''' <summary>SETING: a setting is added and edited; a second row for the same number is refused.</summary>
    <Fact>
    Public Sub SETING_AddsAndEditsASettingOncePerNumber()
        Uklid.Add("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=990001")
        Using F = Open(60, Function() New Core.Setting.frmNastaveni)
            Dialogs(Sub() Click(F, "BtnNovy"), Fill("SET_ID", "990001", "SET_VALUE", "A"))
            ' Same number again: the editor is refused, and OK dismisses the message.
            Dim Shown = Dialogs(Sub() Click(F, "BtnNovy"), Fill("SET_ID", "990001", "SET_VALUE", "B"), Answer(DialogResult.OK))
            Assert.Contains("Nastavení 990001 již existuje.", Shown(1))
            SelectRow(F, "SET_ID", 990001L)
            Dialogs(Sub() Click(F, "BtnUpravit"), Fill("SET_VALUE", "C"))
        End Using
        Assert.Equal("C", Exec("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=990001"))
        ' A count of 1 shows the second row was never saved.
        Assert.Equal(1, CInt(Exec("SELECT count(*) FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=990001")))
    End Sub

    ''' <summary>
    ''' KURZ_LISTEK (as MainFormV9 shows it): a rate entered for a currency and day is listed by
    ''' its ISO code, the date filter narrows the list; a rate without currency is refused.
    ''' </summary>
    <Fact>
    Public Sub KURZ_LISTEK_EntersRatesByDayAndCurrency()
        Uklid.Add("DELETE FROM GLOBAL_KurzyMen WHERE Datum IN ('2026-02-02', '2026-02-03')")
        Using F = Open(201, Function() New Core.FrmKurzovniListek)
            ' Kurz is typed with a decimal comma and stored as 25.125, as checked at the end of
            ' the test.
            Dialogs(Sub() Click(F, "BtnNovy"), Fill("Datum", New Date(2026, 2, 2), "ID_Mena", 2, "Kurz", "25,125"))
            Dialogs(Sub() Click(F, "BtnNovy"), Fill("Datum", New Date(2026, 2, 3), "ID_Mena", 2, "Kurz", "25,2"))
            ' No currency is chosen, so the rate is refused.
            Dim Shown = Dialogs(Sub() Click(F, "BtnNovy"), Fill("Datum", New Date(2026, 2, 3), "Kurz", "1"), Answer(DialogResult.OK))
            Assert.Contains("Zadejte měnu a kladný kurz.", Shown(1))

            Dim Caption = Find(Of Core.IxlezaCaption)(F, "IxlezaCaption1")
            Caption.DateFrom = New Date(2026, 2, 3) : Caption.DateTo = New Date(2026, 2, 3)
            ' Both bounds must be checked for the filter to apply; they are set to the second day
            ' alone.
            Caption.DateFromChecked = True : Caption.DateToChecked = True
            ' The search text matches the rate's currency, so only the second day's rate remains.
            Search(F, "EUR")
            Assert.Equal(1, Grid(F).Rows.Count)
            Assert.Equal(25.2D, CDec(Grid(F).Rows(0).Cells("Kurz").Value))
            ' The screen stores a quantity of 1 per rate when none is entered.
            Assert.Equal(1D, CDec(Grid(F).Rows(0).Cells("Kurz_Mnozstvi").Value))
        End Using
        Assert.Equal(25.125D, CDec(Exec("SELECT Kurz FROM GLOBAL_KurzyMen WHERE Datum='2026-02-02' AND ID_Mena=2")))
    End Sub

    ''' <summary>ChangeLog: the log lists changes newest first with their user and finds them by text.</summary>
    <Fact>
    Public Sub ChangeLog_ListsChangesAndFindsThem()
        Uklid.Add("DELETE FROM SYSTEM_ChangeLog WHERE Popis LIKE N'Test změna%'")
        Dim Older = CInt(Exec("INSERT INTO SYSTEM_ChangeLog (Datum, ID_Uzivatel, RecordType, ID_Record, Popis) VALUES (getdate(), 1, 3, 10, N'Test změna ceny'); SELECT SCOPE_IDENTITY()"))
        ' Inserted second, so it gets the higher ID; the list must place it first.
        Dim Newer = CInt(Exec("INSERT INTO SYSTEM_ChangeLog (Datum, ID_Uzivatel, RecordType, ID_Record, Popis) VALUES (getdate(), 1, 3, 11, N'Test změna druhu'); SELECT SCOPE_IDENTITY()"))
        Using Host As New Form With {.ShowInTaskbar = False}
            Host.Show()
            ' The log opens as a form owned by Host and is found through OwnedForms; Single fails
            ' if none or several are open.
            Core.NETCore.ChangeLog.UI.ShowChangeLog(Host)
            Application.DoEvents()
            Dim F = Host.OwnedForms.OfType(Of Core.NETCore.ChangeLog.frmChangeLog).Single
            Dim Ids = Grid(F).Rows.Select(Function(r) CInt(r.Cells("ID").Value)).ToList
            Assert.True(Ids.IndexOf(Newer) < Ids.IndexOf(Older))
            ' User 1 is listed under this name.
            Assert.Equal("Správce Admin", Row(F, "ID", Older).Cells("Uzivatel").Value)
            Search(F, "ceny")
            ' Only the older entry's text contains "ceny".
            Assert.Equal({Older}, Grid(F).Rows.Select(Function(r) CInt(r.Cells("ID").Value)))
            F.Close()
        End Using
    End Sub

    ''' <summary>about: the window names the database the program is connected to and the user.</summary>
    <Fact>
    Public Sub About_ShowsTheDatabaseAndTheUser()
        Dim Text As String = ""
        ' The label is read inside the step, because the window is already closed when Dialogs
        ' returns.
        Dialogs(Sub() Core.NETCore.Help.UI.ShowAbout(), Sub(Dlg)
                                                            Text = Dlg.Controls("LblInfo").Text
                                                            Dlg.DialogResult = DialogResult.OK
                                                        End Sub)
        Assert.Contains("Databáze: " & Core.CurrentConnection.mdCurrent.ConnectFile.DBDatabaseName, Text)
        Assert.Contains("Uživatel: Admin", Text)
    End Sub

    ''' <summary>
    ''' ProcessManager: a server process shows with its task; ending it removes it, also from the
    ''' application's ProcessManager.
    ''' </summary>
    <Fact>
    Public Sub ProcessManager_ListsServerProcessesAndEndsOne()
        Uklid.Add("DELETE FROM GLOBAL_Tasks WHERE Popis=N'Import ceníku'")
        Dim IDTask = CInt(Exec("INSERT INTO GLOBAL_Tasks (Popis) VALUES (N'Import ceníku'); SELECT SCOPE_IDENTITY()"))
        ' The process row points at the task through TaskID, with type 0. Its cleanup is queued
        ' after the insert because the ID is known only then.
        Dim IDProcess = CInt(Exec("INSERT INTO _Sysevents_Processes (TaskID, TaskType, Datum) VALUES (@p0, 0, getdate()); SELECT SCOPE_IDENTITY()", IDTask))
        Uklid.Add("DELETE FROM _Sysevents_Processes WHERE ID=" & IDProcess)
        ' The manager is not modal, so it is found among the open forms instead of through
        ' Dialogs.
        Core.NETCore.ThreadProcessing.UI.ShowProcessManager()
        Application.DoEvents()
        Using F = Application.OpenForms.OfType(Of Core.NETCore.ThreadProcessing.frmProcessManager).Single
            Assert.Equal("Import ceníku", Row(F, "ID", IDProcess).Cells("Uloha").Value)
            Dim Manager = Core.NETCore.ThreadProcessing.ProcessManagerHolder.ActiveProcessManager
            ' The application's manager already knows the inserted process before the removal.
            Assert.Contains(IDProcess, Manager.RemoteProcesses)
            SelectRow(F, "ID", IDProcess)
            Dialogs(Sub() Click(F, "BtnOdstranit"), Answer(DialogResult.Yes))
            Assert.Null(Row(F, "ID", IDProcess))
            ' Removal through the screen also drops the process from the application's manager.
            Assert.DoesNotContain(IDProcess, Manager.RemoteProcesses)
        End Using
    End Sub

End Class
