' Drives the task list and calendar screens end to end inside a real MDI host, against a database
' the tests write into directly. The constructor sets up the test environment: it logs in user
' Admin, inserts a partner row, replaces the partner interface with PickPartner and the MDI parent
' with Host, and starts a timer that records and closes any message box. Dispose undoes each of
' these steps and deletes the rows the tests made. Each test opens a screen through Open, reaches
' its controls by name with Find, and drives them through protected input handlers or
' PerformClick, pumping messages with Application.DoEvents. It then checks both the database and
' the grid or view, and finally that no message box was recorded.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinSchedule
Imports Ixleza._7.Project

''' <summary>
''' Menu keys UKOLY_SEZNAM / MAIN_SCHEDULER (frmTasksList) and UKOLY_KALENDAR / MAIN_CALENDAR
''' (frmCalendar) through 054's own screens on the SQL Server stand-in: a task added with 'Nový'
''' and its editor is listed; an event added in the calendar is shown in its views.
''' </summary>
<Collection("Start")>
Public Class ProjectTests
    Implements IDisposable

    ''' <summary>
    ''' User ID the tests log in with; the SQL below writes the literal 1 for IDSupervisor and for
    ''' team IDUser, so those rows belong to this same user.
    ''' </summary>
    Private Const Admin As Integer = 1
    ''' <summary>
    ''' MDI parent the screens open in; the constructor installs it as the program-wide MDIForm, and
    ''' Dispose disposes it after every other open form.
    ''' </summary>
    Private ReadOnly Host As New Ixleza.Controls.IMDIForm
    ''' <summary>
    ''' ID of the SYSTEM_Kontakty row the constructor inserts; Dispose deletes the tasks by this
    ''' IDPartner, so tasks that do not carry it stay behind.
    ''' </summary>
    Private ReadOnly Partner As Integer
    ''' <summary>
    ''' A Windows Forms timer, so its ticks only run while the thread pumps messages, which each
    ''' DoEvents call in the tests does.
    ''' </summary>
    Private ReadOnly Watch As New Timer With {.Interval = 300}
    ''' <summary>
    ''' Texts of each message box the timer closed; every test ends with Assert.Empty on it, so any
    ''' box shown during a test fails that test.
    ''' </summary>
    Private ReadOnly Shown As New List(Of String)
    ''' <summary>
    ''' Field initializers run before the constructor body, so this keeps the partner interface that
    ''' was in place before PickPartner replaces it; Dispose puts it back.
    ''' </summary>
    Private ReadOnly Partners As Core.NETCore.Partneri.IxlezaInterface_Partner = Core.NETCore.Partneri.Partner.GetNew
    ''' <summary>
    ''' Captured before the constructor points MDIForm at Host, for the same restore in Dispose.
    ''' </summary>
    Private ReadOnly MainWindow As Ixleza.Controls.IMDIForm = Ixleza.Controls.UI.MDIForm

    ''' <summary>The partner list (046's, handed in by MapClasses): here it picks the test's partner.</summary>
    Private Class PickPartner
        Inherits Core.NETCore.Partneri.IxlezaInterface_Partner
        Private ReadOnly ID As Integer
        Public Sub New(ID As Integer)
            Me.ID = ID
        End Sub
        ''' <summary>
        ''' No partner is ever added: this and the other Add methods answer -1, and Open and
        ''' OpenPerson answer False.
        ''' </summary>
        Public Overrides Function Add(SourceListHandle As String) As Integer
            Return -1
        End Function
        Public Overrides Function Open(ID As Integer, SourceListHandle As String) As Boolean
            Return False
        End Function
        ''' <summary>
        ''' Each List overload answers the test's partner ID, whatever the search text or filters,
        ''' so a pick that goes through the list yields Partner without showing a window.
        ''' </summary>
        Public Overrides Function List() As Integer
            Return ID
        End Function
        Public Overrides Sub ShowSetting_Supplier(IDSupplier As Integer)
        End Sub
        Public Overrides Function OpenPerson(ID As Integer) As Boolean
            Return False
        End Function
        Public Overrides Function List(HledanyText As String) As Integer
            Return ID
        End Function
        Public Overrides Function List(HledanyText As String, Metoda As Core.Enums.MetodaHledani) As Integer
            Return ID
        End Function
        Public Overrides Function List(HledanyText As String, StavKarty As Core.NETCore.Partneri.Enums.StavKarty, PravniForma As Core.NETCore.Partneri.Enums.PravniForma, Metoda As Core.Enums.MetodaHledani, Rozsah As Core.NETCore.Partneri.Enums.RozsahHledani, ViewBranchSelect As Boolean) As Integer
            Return ID
        End Function
        Public Overrides Function Add_Provozovna(IDSidlo As Integer) As Integer
            Return -1
        End Function
        Public Overrides Function Add_Dealer(IDSidlo As Integer) As Integer
            Return -1
        End Function
        Public Overrides Function AK_Upresnit_Provozovnu(IDSidlo As Integer) As Integer
            Return -1
        End Function
        Public Overrides Sub ShowSetting_Supplier(IDSupplier As Integer, Sekce As Core.NETCore.Partneri.UI.SupllierSection)
        End Sub
        Public Overrides Sub ShowSetting_EDI(IDSupplier As Integer)
        End Sub
        Public Overrides Sub ShowPriceSetting(IDpartner As Integer)
        End Sub
        Public Overrides Function SupplierEditCode(IDMinicross As Integer) As Boolean
            Return False
        End Function
        Public Overrides Function SupplierAddCode(IDSupplier As Integer, SupplierCode As String, SupplierPrefix As String, SupplierBrand As String, SuppplierName As String) As Integer
            Return -1
        End Function
        Public Overrides Sub ShowCRM()
        End Sub
        Public Overrides Sub ShowCRM(IDPartner As Integer)
        End Sub
        Public Overrides Sub ShowCRM(IDPartner As Integer, IDDoklad As Integer)
        End Sub
    End Class

    Public Sub New(Fixture As StartFixture)
        ' Logs in as Admin before any screen is built; the rows the tests insert and check are
        ' keyed to this user.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(Admin, Admin, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        ' SCOPE_IDENTITY returns a numeric value, hence CInt; the row only serves as the owner of
        ' the test's tasks.
        Partner = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy) VALUES (N'Úkoly Test s.r.o.'); SELECT SCOPE_IDENTITY()"))
        ' From here on, partner lookups answer with this row's ID.
        Core.NETCore.Partneri.Partner.SetNew(New PickPartner(Partner))
        ' The main window (MainFormV9) is the MDI parent the parts open their screens and dialogs from.
        Ixleza.Controls.UI.MDIForm = Host
        ' Shown before any child opens, since ShowFormInMDI places the screens in it.
        Host.Show()
        ' An error the screens show in a message box is noted and the box closed, so no test waits on it.
        AddHandler Watch.Tick, Sub()
                                   ' Forms are matched by a type name containing "MessageBox";
                                   ' ToList copies OpenForms first, because Close removes forms
                                   ' from that collection during the loop.
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.Contains("MessageBox")).ToList
                                       ' The box's text sits in non-public string fields, so all
                                       ' of them are joined into one entry.
                                       Shown.Add(String.Join(" ", f.GetType.GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                                       f.Close()
                                   Next
                               End Sub
        ' Started only after the handler is attached.
        Watch.Start()
        ' Errors the screens hand to the error handler show in its box too, and so are noted.
        Core.[Shared].ErrorHandler.IsUiEnabled = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposed first, so no tick closes or records anything while forms are torn down.
        Watch.Dispose()
        Core.[Shared].ErrorHandler.IsUiEnabled = False
        ' Copied with ToList because disposing a form removes it from OpenForms; Host is left out
        ' here and disposed after its children.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot Host).ToList
            f.Dispose()
        Next
        Host.Dispose()
        ' Restores the captured globals, so other classes in the Start collection see the
        ' program's own MDI parent and partner interface.
        Ixleza.Controls.UI.MDIForm = MainWindow
        Core.NETCore.Partneri.Partner.SetNew(Partners)
        ' Child tables go first: their deletes find the items through PROJECT_Items by IDPartner,
        ' so the items must still exist at that point; the partner row goes last.
        Value("DELETE FROM PROJECT_Items_Recurrence WHERE IDProjectItem IN (SELECT ID FROM PROJECT_Items WHERE IDPartner=@ID); DELETE FROM PROJECT_Items_Team WHERE IDTaskItem IN (SELECT ID FROM PROJECT_Items WHERE IDPartner=@ID); DELETE FROM PROJECT_Items_Recipient WHERE IDItem IN (SELECT ID FROM PROJECT_Items WHERE IDPartner=@ID); DELETE FROM PROJECT_Items WHERE IDPartner=@ID; DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Partner)
        ' Events are keyed to the user, not the partner, so this removes every event assigned to
        ' user Admin, including the ones the calendar tests made.
        Value("DELETE FROM PROJECT_Events WHERE IDUserAssigned=@ID", Admin)
    End Sub

    ''' <summary>Opens the screen as MainFormV9's RunModuleInternal does (ChildManager.ShowFormInMDI).</summary>
    Private Function Open(Of T As {Ixleza.Controls.IForm, New})() As T
        ' The New constraint lets the screen be built here; DoEvents lets its load handlers run
        ' before the test reads its controls.
        Dim F As New T
        Host.ChildManager.ShowFormInMDI(F)
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>
    ''' A click does not hand back the dialog it opened, so the newest open form of type T is taken;
    ''' Last throws if no such form is open.
    ''' </summary>
    Private Shared Function OpenDialog(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T).Last
    End Function

    ''' <summary>Clicks an IFormButton (a drawn control, which answers the mouse click) as the mouse does.</summary>
    Private Shared Sub Click(c As Control)
        ' Calls the protected OnMouseClick by reflection with one left click at (5, 5), then pumps
        ' messages so whatever the click opens is shown.
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Application.DoEvents()
    End Sub

    Private Shared Function Subjects(L As ctlTaskList) As String()
        ' Reads the TaskSubject cell of each row of the list's inner grid, in grid order.
        Return Find(Of Core.IxleZaGrid)(L, "IxleZaGrid1").Rows.Select(Function(r) CStr(r.Cells("TaskSubject").Value)).ToArray
    End Function

    <Fact>
    Public Sub TasksList_ANewTaskIsSavedAndListed()
        Using F = Open(Of frmTasksList)()
            Click(Find(Of Control)(F, "btnAdd"))
            ' The editor opened by btnAdd is taken as the newest AddItem.
            Dim Editor = OpenDialog(Of AddItem)()
            Find(Of Infragistics.Win.UltraWinEditors.UltraTextEditor)(Editor, "txtNazev").Text = "Zavolat zákazníkovi"
            ' Checked before the click, so a disabled OK fails here rather than later as a missing
            ' task.
            Assert.True(Find(Of Control)(Editor, "btnOK").Enabled)
            Click(Find(Of Control)(Editor, "btnOK"))
            ' OK both saves the task and closes the editor.
            Assert.True(Editor.IsDisposed)
            ' The saved task asks whom to tell (frmConfirmEmailInfo); nobody here.
            OpenDialog(Of frmConfirmEmailInfo)().Close()

            ' The row is found by the test's partner, so the new task has to carry Partner as its
            ' IDPartner.
            Assert.Equal("Zavolat zákazníkovi", Value("SELECT TaskName FROM PROJECT_Items WHERE IDPartner=@ID", Partner))
            ' The creator supervises it: the 'Sledované' list shows it.
            Assert.Contains("Zavolat zákazníkovi", Subjects(Find(Of ctlTaskList)(F, "CtlTaskList2")))
            Assert.Empty(Shown)
        End Using
    End Sub

    <Fact>
    Public Sub Calendar_ANewEventIsSavedAndShown()
        Using F = Open(Of frmCalendar)()
            Dim Days = Find(Of UltraDayView)(F, "ViewDays")
            ' A double-click on an empty part of the day view asks for a new event on the active day.
            Days.OpenNew()
            Dim Dlg = OpenDialog(Of frmAddEvent)()
            Find(Of Infragistics.Win.UltraWinEditors.UltraTextEditor)(Dlg, "txtNazev").Text = "Porada"
            Assert.True(Find(Of Control)(Dlg, "btnOK").Enabled)
            Find(Of Infragistics.Win.Misc.UltraButton)(Dlg, "btnOK").PerformClick()
            Application.DoEvents()

            ' Counted by name and by user Admin, so the new event must be assigned to the
            ' logged-in user and saved exactly once.
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM PROJECT_Events WHERE EventName=N'Porada' AND IDUserAssigned=@ID", Admin)))
            Dim Ev = Days.VisibleAppointments.Single(Function(a) a.Subject = "Porada")
            ' Date.Today is midnight, so the event runs from 01:00 (plus one hour) to 01:30
            ' (thirty minutes more).
            Assert.Equal(Date.Today.AddHours(1), Ev.StartDateTime)
            Assert.Equal(Date.Today.AddHours(1).AddMinutes(30), Ev.EndDateTime)
            Assert.Empty(Shown)
        End Using
    End Sub

    <Fact>
    Public Sub Calendar_ACancelledNewEventLeavesNoRow()
        Using F = Open(Of frmCalendar)()
            ' Counts all events, so rows left by other tests do not disturb the before/after
            ' comparison.
            Dim Before = CInt(Value("SELECT count(*) FROM PROJECT_Events"))
            Find(Of UltraDayView)(F, "ViewDays").OpenNew()
            ' The dialog's event row exists while it is open (Database.NewID).
            Dim Dlg = OpenDialog(Of frmAddEvent)()
            ' Opening the dialog alone raises the count by one.
            Assert.Equal(Before + 1, CInt(Value("SELECT count(*) FROM PROJECT_Events")))
            Find(Of Infragistics.Win.Misc.UltraButton)(Dlg, "btnCancel").PerformClick()
            Application.DoEvents()
            ' Cancel must remove the row the dialog made, bringing the count back to Before.
            Assert.Equal(Before, CInt(Value("SELECT count(*) FROM PROJECT_Events")))
            Assert.Empty(Shown)
        End Using
    End Sub

    <Fact>
    Public Sub Calendar_ATaskShownAsAllDayIsOnlyHiddenWhenRemoved()
        ' An open task of the user's team, meant for the calendar, planned for tomorrow.
        Dim Task = CInt(Value("INSERT INTO PROJECT_Items (IDPartner, TaskName, ViewInEvents, PlanedDate_Start, TaskFinished) VALUES (@ID, N'Revize kotle', 1, dateadd(day, 1, getdate()), 0); SELECT SCOPE_IDENTITY()", Partner))
        ' Team membership for user 1, the logged-in user.
        Value("INSERT INTO PROJECT_Items_Team (IDTaskItem, IDUser) VALUES (@ID, 1)", Task)
        Using F = Open(Of frmCalendar)()
            ' The 'Den' tab, moved on to tomorrow.
            Dim Tabs = Find(Of Ixleza.Controls.ITab)(F, "ITab2")
            Tabs.SelectedTab = Tabs.Tabs("DayView")
            Dim Days = Find(Of UltraDayView)(F, "ViewDays")
            ' Only with tomorrow active is the task among VisibleAppointments.
            Days.CalendarInfo.ActivateDay(Date.Today.AddDays(1))
            Dim Item = Days.VisibleAppointments.Single(Function(a) a.Subject = "Revize kotle")
            Assert.True(Item.AllDayEvent)
            ' DataKey is the task ID followed by "_2"; for example, task 57 gives "57_2".
            Assert.Equal(Task & "_2", CStr(Item.DataKey))
            ' Delete on the item: a task is taken off the calendar, not deleted.
            Dim List = Days.Controls.OfType(Of ListView).Single
            List.Items(Days.VisibleAppointments.IndexOf(Item)).Selected = True
            ' Delete is sent through the protected OnKeyDown, the way a key press arrives.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List, {New KeyEventArgs(Keys.Delete)})
            Application.DoEvents()
            ' The row stays, and only ViewInEvents drops to 0.
            Assert.Equal(0, CInt(Value("SELECT ViewInEvents FROM PROJECT_Items WHERE ID=@ID", Task)))
            Assert.DoesNotContain(Days.VisibleAppointments, Function(a) a.Subject = "Revize kotle")
            Assert.Empty(Shown)
        End Using
    End Sub

    <Fact>
    Public Sub TaskListEmbedded_ListsTheCRMItemsOpenTasksAndTheFinishedUnderArchive()
        ' A CRM session of the partner with an open and a finished task (046's Karta_CRM hosts this list).
        Dim Session = CInt(Value("INSERT INTO SYSTEM_Kontakty_CRM_Session (IDKontakt, Datum) VALUES (@ID, getdate()); SELECT SCOPE_IDENTITY()", Partner))
        Try
            ' Nabídka is open and Prezentace finished, both tied to the session through IDCRMItem.
            Value("INSERT INTO PROJECT_Items (IDPartner, IDCRMItem, IDProject, TaskName, TaskFinished) VALUES (@ID, " & Session & ", -1, N'Nabídka', 0), (@ID, " & Session & ", -1, N'Prezentace', 1)", Partner)
            ' A plain form hosts the control, which has no screen of its own here.
            Using F As New Form
                Dim L As New ctlTaskListEmbedded With {.Dock = DockStyle.Fill}
                F.Controls.Add(L)
                F.Show()
                ' Loads the list for this session only.
                L.LoadFormByCRMItem(Session)
                Dim Grid = Find(Of Core.IxleZaGrid)(L, "IxleZaGrid1")
                ' Before the archive is shown, only the open task is listed.
                Assert.Equal({"Nabídka"}, Grid.Rows.Select(Function(r) CStr(r.Cells("TaskSubject").Value)).ToArray)
                ' The 'Archív' item is searched for in ToolStrips that are direct children of the
                ' control or one level below them; First throws if it is not found there.
                Dim Archive = L.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control).Concat({c})).OfType(Of ToolStrip).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = "Archív")
                Archive.PerformClick()
                Application.DoEvents()
                ' Sorted before comparing, so the check does not depend on grid order.
                Assert.Equal({"Nabídka", "Prezentace"}, Grid.Rows.Select(Function(r) CStr(r.Cells("TaskSubject").Value)).OrderBy(Function(x) x).ToArray)
                Assert.Empty(Shown)
            End Using
        Finally
            ' Removes the session row even when an assert fails; its tasks go in Dispose through
            ' IDPartner.
            Value("DELETE FROM SYSTEM_Kontakty_CRM_Session WHERE ID=@ID", Session)
        End Try
    End Sub

    <Fact>
    Public Sub TasksList_TheSupervisorClosesATaskFromItsPreview()
        ' IDSupervisor 1 makes the logged-in user the task's supervisor, which lists it on the
        ' 'Watching' tab.
        Value("INSERT INTO PROJECT_Items (IDPartner, IDProject, IDSupervisor, TaskName, TaskFinished) VALUES (@ID, -1, 1, N'Objednat díly', 0)", Partner)
        Using F = Open(Of frmTasksList)()
            Dim Tabs = Find(Of Ixleza.Controls.ITab)(F, "tbItems")
            Tabs.SelectedTab = Tabs.Tabs("Watching")
            Dim L = Find(Of ctlTaskList)(F, "CtlTaskList2")
            ' Selecting the row fills the preview, and DoEvents lets that happen.
            Find(Of Core.IxleZaGrid)(L, "IxleZaGrid1").Rows.Single(Function(r) CStr(r.Cells("TaskSubject").Value) = "Objednat díly").Selected = True
            Application.DoEvents()
            Dim Preview = Find(Of ctlTaskPreview)(F, "CtlTaskPreview1")
            Assert.Equal("Objednat díly", Find(Of Control)(Preview, "lblSubject").Text)
            ' The task's supervisor gets the task management box: 'Uzavřít úkol'.
            Dim Box = Find(Of ctlTaskPreviewMyInfoSupervisor)(Preview, "CtlTaskPreviewMyInfoSupervisor1")
            Assert.True(Box.Visible)
            ' The button is found by its text among the box's Button children; Single throws if
            ' none or several match.
            Box.Controls.OfType(Of Button).Single(Function(b) b.Text = "Uzavřít úkol").PerformClick()
            Application.DoEvents()
            ' Queried by partner; this test makes only this one task for the partner.
            Assert.Equal(1, CInt(Value("SELECT TaskFinished FROM PROJECT_Items WHERE IDPartner=@ID", Partner)))
            ' A closed task leaves the list of open ones.
            Assert.DoesNotContain("Objednat díly", Subjects(L))
            Assert.Empty(Shown)
        End Using
    End Sub

    <Fact>
    Public Sub TasksList_ATaskWithSeveralDueRecurrencesIsListedOnce()
        ' A repeated task the user supervises, with two occurrences due and not finished.
        Dim Task = CInt(Value("INSERT INTO PROJECT_Items (IDPartner, IDProject, IDSupervisor, TaskName, TaskFinished, Recurrence) VALUES (@ID, -1, 1, N'Týdenní kontrola', 0, 1); SELECT SCOPE_IDENTITY()", Partner))
        ' The earlier due occurrence, 14 days ago; its ID is what the single list row must point
        ' at.
        Dim First = CInt(Value("INSERT INTO PROJECT_Items_Recurrence (IDProject, IDProjectItem, RecurDate) VALUES (-1, @ID, dateadd(day, -14, getdate())); SELECT SCOPE_IDENTITY()", Task))
        ' A second occurrence, 7 days ago, which is also due.
        Value("INSERT INTO PROJECT_Items_Recurrence (IDProject, IDProjectItem, RecurDate) VALUES (-1, @ID, dateadd(day, -7, getdate()))", Task)
        Using F = Open(Of frmTasksList)()
            Dim Rows = Find(Of Core.IxleZaGrid)(Find(Of ctlTaskList)(F, "CtlTaskList2"), "IxleZaGrid1").Rows.Where(Function(r) CStr(r.Cells("TaskSubject").Value) = "Týdenní kontrola").ToList
            ' One row, which opens the earliest occurrence still due.
            Assert.Single(Rows)
            ' IDRecurrence must be First, the occurrence from 14 days ago, not the one from 7 days
            ' ago.
            Assert.Equal(First, CInt(Rows(0).Cells("IDRecurrence").Value))
            Assert.Empty(Shown)
        End Using
    End Sub

    <Fact>
    Public Sub TasksList_ATaskPickedOnTheByUserTabOpensAtItsOwnOccurrence()
        ' A repeated task of the user's team, with an occurrence due and one to come, and a plain one.
        Dim Task = CInt(Value("INSERT INTO PROJECT_Items (IDPartner, IDProject, IDSupervisor, TaskName, TaskFinished, Recurrence) VALUES (@ID, -1, 1, N'Měsíční uzávěrka', 0, 1); SELECT SCOPE_IDENTITY()", Partner))
        ' A plain task with no recurrence, used as the competing selection below.
        Dim Plain = CInt(Value("INSERT INTO PROJECT_Items (IDPartner, IDProject, IDSupervisor, TaskName, TaskFinished) VALUES (@ID, -1, 1, N'Objednat toner', 0); SELECT SCOPE_IDENTITY()", Partner))
        ' Both tasks join user 1's team: @ID fills the first pair with Task, and Plain is
        ' concatenated into the second.
        Value("INSERT INTO PROJECT_Items_Team (IDTaskItem, IDUser) VALUES (@ID, 1), (" & Plain & ", 1)", Task)
        ' One occurrence 7 days past and one 7 days ahead, so the task has two occurrences and
        ' only the first is due.
        Value("INSERT INTO PROJECT_Items_Recurrence (IDProject, IDProjectItem, RecurDate) VALUES (-1, @ID, dateadd(day, -7, getdate())), (-1, @ID, dateadd(day, 7, getdate()))", Task)
        Using F = Open(Of frmTasksList)()
            ' The plain task picked on the 'Attached' tab first.
            Dim Tabs = Find(Of Ixleza.Controls.ITab)(F, "tbItems")
            Tabs.SelectedTab = Tabs.Tabs("Attached")
            Dim Attached = Find(Of Core.IxleZaGrid)(Find(Of ctlTaskList)(F, "CtlTaskList3"), "IxleZaGrid1")
            ' Clears any earlier selection, so only the plain task is selected on this tab.
            Attached.Selected.Rows.Clear()
            Attached.Rows.Single(Function(r) CInt(r.Cells("ID").Value) = Plain).Selected = True
            Application.DoEvents()
            Tabs.SelectedTab = Tabs.Tabs("Preview")
            ' On the 'Preview' tab, the by-user grid has one row per user.
            Dim Grid = Find(Of Core.IxleZaGrid)(Find(Of ctlTaskListByUser)(F, "CtlTaskListByUser1"), "IxleZaGrid1")
            ' The user's tasks are in the first child band of that row, where the recurring task
            ' is selected.
            Grid.Rows.Single(Function(r) CInt(r.Cells("IDUser").Value) = Admin).ChildBands(0).Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = Task).Selected = True
            Application.DoEvents()
            ' The preview's edit button opens the task at the occurrence due, the first of two.
            Click(Find(Of Control)(Find(Of ctlTaskPreview)(F, "CtlTaskPreview1"), "IFormButtonSilver2"))
            ' Using disposes the editor after the check without saving it.
            Using Editor = OpenDialog(Of AddItem)()
                ' "1 z 2": the editor opened at the due occurrence, the first of the two.
                Assert.Equal("Platí pouze pro toto opakování (1 z 2)", Find(Of Control)(Editor, "lblRecurrenceInfo").Text)
            End Using
            Assert.Empty(Shown)
        End Using
    End Sub

    <Fact>
    Public Sub Calendar_APartnerPickedForAnEventIsSaved()
        ' An event for user Admin today from 10:00 (10 hours after midnight) to 10:30 (630 minutes
        ' after midnight).
        Dim Ev = CInt(Value("INSERT INTO PROJECT_Events (IDProject, IDUserAssigned, EventName, DateStart, DateFinish) VALUES (-1, @ID, N'Schůzka', dateadd(hour, 10, convert(date, getdate())), dateadd(minute, 630, convert(date, getdate()))); SELECT SCOPE_IDENTITY()", Admin))
        Using F = Open(Of frmCalendar)()
            ' A double-click on the event in the 'Den' tab opens its editor; the only change is the partner.
            Dim Tabs = Find(Of Ixleza.Controls.ITab)(F, "ITab2")
            Tabs.SelectedTab = Tabs.Tabs("DayView")
            Dim Days = Find(Of UltraDayView)(F, "ViewDays")
            ' The appointment's index in VisibleAppointments selects its ListView item, as in the
            ' delete test.
            Dim List = Days.Controls.OfType(Of ListView).Single
            List.Items(Days.VisibleAppointments.IndexOf(Days.VisibleAppointments.Single(Function(a) a.Subject = "Schůzka"))).Selected = True
            ' The double-click is sent through the protected OnDoubleClick.
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List, {EventArgs.Empty})
            Dim Dlg = OpenDialog(Of frmAddEvent)()
            ' The customer button asks the partner interface, which PickPartner answers with
            ' Partner without a window.
            Find(Of Infragistics.Win.Misc.UltraButton)(Dlg, "btnGetCustomer").PerformClick()
            Assert.True(Find(Of Control)(Dlg, "btnOK").Enabled)
            Find(Of Infragistics.Win.Misc.UltraButton)(Dlg, "btnOK").PerformClick()
            Application.DoEvents()
            ' Since Partner can only come from PickPartner, this shows the picked ID was written
            ' to the event.
            Assert.Equal(Partner, CInt(Value("SELECT IDPartner FROM PROJECT_Events WHERE ID=@ID", Ev)))
            Assert.Empty(Shown)
        End Using
    End Sub

    <Fact>
    Public Sub Calendar_ATaskMovedToAnotherDayStaysThereAfterAReload()
        ' Planned for tomorrow, open, shown on the calendar, and in user 1's team through the next
        ' insert.
        Dim Task = CInt(Value("INSERT INTO PROJECT_Items (IDPartner, TaskName, ViewInEvents, PlanedDate_Start, TaskFinished) VALUES (@ID, N'Servis vozidla', 1, dateadd(day, 1, getdate()), 0); SELECT SCOPE_IDENTITY()", Partner))
        Value("INSERT INTO PROJECT_Items_Team (IDTaskItem, IDUser) VALUES (@ID, 1)", Task)
        Using F = Open(Of frmCalendar)()
            Dim Tabs = Find(Of Ixleza.Controls.ITab)(F, "ITab2")
            Tabs.SelectedTab = Tabs.Tabs("DayView")
            Dim Days = Find(Of UltraDayView)(F, "ViewDays")
            Days.CalendarInfo.ActivateDay(Date.Today.AddDays(1))
            ' Alt+Right on the item moves it a day on, as dragging it does.
            Dim List = Days.Controls.OfType(Of ListView).Single
            List.Items(Days.VisibleAppointments.IndexOf(Days.VisibleAppointments.Single(Function(a) a.Subject = "Servis vozidla"))).Selected = True
            ' Alt+Right is sent through OnKeyDown on the selected item.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List, {New KeyEventArgs(Keys.Right Or Keys.Alt)})
            Application.DoEvents()
            ' InitForm reloads the screen, so the check below reads what was saved, not what the
            ' view moved in memory.
            F.InitForm()
            Days.CalendarInfo.ActivateDay(Date.Today.AddDays(2))
            ' Tomorrow plus one day: after the reload, the item must start on the day after
            ' tomorrow.
            Assert.Equal(Date.Today.AddDays(2), Days.VisibleAppointments.Single(Function(a) a.Subject = "Servis vozidla").StartDateTime.Date)
            Assert.Empty(Shown)
        End Using
    End Sub
End Class
