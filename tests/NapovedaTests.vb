' Tests that drive the directives screen through its toolbar and check the results in the SMERNICE
' table and in the screen's grid. Each test seeds rows with direct SQL through InsertClass or
' Scalar and opens the screen with OpenScreen. It then presses a toolbar button with ClickTool and
' fills in every modal window through RunWithDialogs, whose steps run in order. The user is static
' state that every test shares, so the constructor resets it to a supervisor, and the one test
' that lowers it restores it in a Finally.
Imports System.Data.SqlClient
Imports System.Reflection
Imports Core.Login.Enums

''' <summary>
''' 018 IxleZaNapoveda: the directives screen (FrmSmernice) lists the directives and, from its
''' toolbar, adds a class (frmAddRoot), adds a directive under it (FrmAddSmernice), edits and
''' deletes one and prints them (Tisk_Smernice). Its modal dialogs are filled in by a timer, as a
''' user would.
''' </summary>
<Collection("Start")>
Public Class NapovedaTests
    Private ReadOnly F As StartFixture

    Public Sub New(Fixture As StartFixture)
        F = Fixture
        ' What the start does after the login: the user, the session's centre and the ADODB
        ' connection the screens work through.
        SetUser(True)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(Core.NETCore.Users.User.IDStredisko(1), Core.NETCore.Users.User.IDSklad(1))
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
    End Sub

    <Fact>
    Public Sub ListShowsClassesWithTheirValidity()
        ' The third argument is written to Je_Zruseno, and the grid's KEY_ZRUSENO cell is expected
        ' to read "Platná" for 0 and "Neplatná" for 1.
        Dim Valid = InsertClass("1", "Platná třída", 0)
        Dim Cancelled = InsertClass("2", "Zrušená třída", 1)
        Using Frm = OpenScreen()
            Assert.Equal("Platná", RowOf(Frm, Valid).Cells("KEY_ZRUSENO").Value)
            Assert.Equal("Neplatná", RowOf(Frm, Cancelled).Cells("KEY_ZRUSENO").Value)
        End Using
    End Sub

    <Fact>
    Public Sub AddRootSavesANewClass()
        Dim Name = Unique("Třída z testu")
        Using Frm = OpenScreen()
            RunWithDialogs(Sub() ClickTool(Frm, "AddRoot"),
                Function(d)
                    ' Returning False for any other window makes RunWithDialogs report it as
                    ' unexpected and fail the test.
                    If Not TypeOf d Is IxleZa.Napoveda.frmAddRoot Then Return False
                    Ctl(Of TextBox)(d, "txtTrida").Text = Name
                    Ctl(Of NumericUpDown)(d, "numKodTridy").Value = 77
                    DirectCast(d, IxleZa.Napoveda.frmAddRoot).BtnOK.PerformClick()
                    Return True
                End Function)
            ' The lookup is by the unique name, so it can only find the row this run created. The
            ' class is expected at layer 1 with code "77". Kod is trimmed before the comparison,
            ' so padding in the stored value does not matter.
            Dim ID = Scalar("SELECT ID FROM SMERNICE WHERE Nazev=@N", Name)
            Assert.NotNull(ID)
            Assert.Equal(1, CInt(Scalar("SELECT ID_Vrstva FROM SMERNICE WHERE ID=@N", ID)))
            Assert.Equal("77", CStr(Scalar("SELECT Kod FROM SMERNICE WHERE ID=@N", ID)).Trim())
            Assert.NotNull(Scalar("SELECT Datum FROM SMERNICE WHERE ID=@N", ID))
            ' The list was loaded again and shows the new class.
            Assert.NotNull(RowOf(Frm, CInt(ID)))
        End Using
    End Sub

    <Fact>
    Public Sub AddPutsADirectiveUnderTheSelectedClass()
        Dim Parent = InsertClass("3", "Třída pro podsměrnici", 0)
        Dim Name = Unique("Podsměrnice z testu")
        Using Frm = OpenScreen()
            ' The selection decides the dialog's context: with a layer-1 class selected, the
            ' dialog is expected to open at layer 2.
            SelectRow(Frm, Parent)
            RunWithDialogs(Sub() ClickTool(Frm, "Add"),
                Function(d)
                    If Not TypeOf d Is IxleZa.Napoveda.FrmAddSmernice Then Return False
                    Dim Dlg = DirectCast(d, IxleZa.Napoveda.FrmAddSmernice)
                    Assert.Equal(2, Dlg.Layer)
                    Ctl(Of Control)(d, "TxtNazev").Text = Name
                    Ctl(Of Control)(d, "TxtKod").Text = "3.1"
                    Ctl(Of Control)(d, "TxtPopis").Text = "Popis podsměrnice"
                    ' The parents offered are the classes of layer 1; the user picks one.
                    Dim Cbo = Ctl(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(d, "CboTrida")
                    ' Only an item whose DataValue equals the seeded class is selected. If none
                    ' matches, nothing is picked and the ID_Parent assertion below fails.
                    For i = 0 To Cbo.Items.Count - 1
                        If CInt(Cbo.Items(i).DataValue) = Parent Then Cbo.SelectedIndex = i
                    Next
                    Dlg.BtnOK.PerformClick()
                    Return True
                End Function)
        End Using
        ' These checks run after the screen has been disposed, so they look only at the stored
        ' row.
        Dim ID = Scalar("SELECT ID FROM SMERNICE WHERE Nazev=@N", Name)
        Assert.NotNull(ID)
        Assert.Equal(Parent, CInt(Scalar("SELECT ID_Parent FROM SMERNICE WHERE ID=@N", ID)))
        Assert.Equal(2, CInt(Scalar("SELECT ID_Vrstva FROM SMERNICE WHERE ID=@N", ID)))
        Assert.Equal("Popis podsměrnice", CStr(Scalar("SELECT Text FROM SMERNICE WHERE ID=@N", ID)))
    End Sub

    <Fact>
    Public Sub EditRenamesAndCancelsAClass()
        Dim ID = InsertClass("4", "Třída k úpravě", 0)
        Using Frm = OpenScreen()
            SelectRow(Frm, ID)
            RunWithDialogs(Sub() ClickTool(Frm, "Edit"),
                Function(d)
                    If Not TypeOf d Is IxleZa.Napoveda.frmAddRoot Then Return False
                    ' The dialog shows the class as it is stored.
                    Assert.Equal("Třída k úpravě", Ctl(Of TextBox)(d, "txtTrida").Text)
                    Ctl(Of TextBox)(d, "txtTrida").Text = "Třída upravená"
                    ' Cancelling the class must show up as "Neplatná" in the grid row, which shows
                    ' that the list was reloaded after the save.
                    Ctl(Of CheckBox)(d, "ChkZruseno").Checked = True
                    DirectCast(d, IxleZa.Napoveda.frmAddRoot).BtnOK.PerformClick()
                    Return True
                End Function)
            Assert.Equal("Třída upravená", CStr(Scalar("SELECT Nazev FROM SMERNICE WHERE ID=@N", ID)))
            Assert.Equal("Neplatná", RowOf(Frm, ID).Cells("KEY_ZRUSENO").Value)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedClassOnYes()
        Dim ID = InsertClass("5", "Třída ke smazání", 0)
        Using Frm = OpenScreen()
            SelectRow(Frm, ID)
            ' The confirmation is answered Yes. The row must then be gone from the table and from
            ' the grid.
            RunWithDialogs(Sub() ClickTool(Frm, "Delete"), AnswerMessage(DialogResult.Yes))
            Assert.Null(Scalar("SELECT ID FROM SMERNICE WHERE ID=@N", ID))
            Assert.Null(RowOf(Frm, ID))
        End Using
    End Sub

    <Fact>
    Public Sub OnlyASupervisorChangesDirectives()
        ' With a non-supervisor user the toolbar action must be refused. The Finally puts the
        ' supervisor back, because later tests read the same static user.
        SetUser(False)
        Try
            Using Frm = OpenScreen()
                ' Scalar always binds @N, so the count takes it as ID>-1, which counts every row
                ' whose ID is above -1.
                Dim Before = CInt(Scalar("SELECT COUNT(*) FROM SMERNICE WHERE ID>@N", -1))
                ' Only the refusal's message box opens, no class dialog.
                RunWithDialogs(Sub() ClickTool(Frm, "AddRoot"), AnswerMessage(DialogResult.OK))
                Assert.Equal(Before, CInt(Scalar("SELECT COUNT(*) FROM SMERNICE WHERE ID>@N", -1)))
            End Using
        Finally
            SetUser(True)
        End Try
    End Sub

    <Fact>
    Public Sub PrintQueuesOneJobPerClass()
        ' Jobs queued by earlier runs are counted first, so only the growth is checked.
        Dim Before = CInt(Scalar("SELECT COUNT(*) FROM OBROLIN_PrintSpooler WHERE ReportName=@N", "Smernice"))
        Using Frm = OpenScreen()
            RunWithDialogs(Sub() ClickTool(Frm, "Tisk"),
                Function(d)
                    If Not TypeOf d Is IxleZa.Napoveda.Tisk_Smernice Then Return False
                    ' The directives' print form and "Vše" (all classes) are chosen.
                    Assert.Equal("Směrnice", Ctl(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(d, "CboDokument").SelectedItem.DisplayText)
                    Assert.Equal(0, Ctl(Of ComboBox)(d, "cboTiskPodle").SelectedIndex)
                    Ctl(Of Button)(d, "BtnTisk").PerformClick()
                    Return True
                End Function)
        End Using
        ' One job is expected for each row with that CiselnikID. For example, 5 jobs before and 3
        ' such rows must leave 8 jobs.
        Dim Classes = CInt(Scalar("SELECT COUNT(*) FROM a_Ciselnik WHERE CiselnikID=@N", 11001))
        Assert.Equal(Before + Classes, CInt(Scalar("SELECT COUNT(*) FROM OBROLIN_PrintSpooler WHERE ReportName=@N", "Smernice")))
        ' At least one queued job must carry the record filter for class 1100101.
        Assert.NotNull(Scalar("SELECT ID FROM OBROLIN_PrintSpooler WHERE ReportQry=@N", "{Print_Smernice.ID_Trida} = 1100101"))
    End Sub

    <Fact>
    Public Sub PreviewShowsTheClassesDirectivesAndSettingsKeepTheCopies()
        Dim Name = Unique("Směrnice náhledu")
        ' A directive is inserted under class 1100101 so the preview has a known row to show. The
        ' Finally deletes it and sets Copies back to 1, so each run starts from the same report
        ' settings.
        Dim ID = CInt(Scalar("INSERT INTO SMERNICE (Nazev, ID_Parent, ID_Vrstva, Kod) VALUES (@N, 1100101, 1, N'T'); SELECT SCOPE_IDENTITY()", Name))
        Dim IDReport = CInt(Scalar("SELECT ID FROM PRINT_Report WHERE ID_Skupina=27 AND Nazev=@N", "Směrnice"))
        Try
            Using Frm = OpenScreen()
                RunWithDialogs(Sub() ClickTool(Frm, "Tisk"),
                    Function(d)
                        If Not TypeOf d Is IxleZa.Napoveda.Tisk_Smernice Then Return False
                        ' By class: the first class (1100101) is chosen.
                        Ctl(Of ComboBox)(d, "cboTiskPodle").SelectedIndex = 1
                        Ctl(Of Button)(d, "BtnNahled").PerformClick()
                        ' The settings dialog opens after this step, so the next step can fill it in.
                        d.BeginInvoke(New MethodInvoker(Sub()
                                                            Ctl(Of Button)(d, "BtnSeting").PerformClick()
                                                            d.Close()
                                                        End Sub))
                        Return True
                    End Function,
                    Function(d)
                        ' The print form's settings: three copies, saved.
                        Ctl(Of NumericUpDown)(d, "Kopie").Value = 3
                        ' If the settings dialog has no AcceptButton, the exception is caught by
                        ' RunWithDialogs and fails the test.
                        d.AcceptButton.PerformClick()
                        Return True
                    End Function)
            End Using
            ' The preview stays open after the print dialog closes. It is found by its caption,
            ' taking the last such form, and it is closed explicitly below.
            Dim Preview = Application.OpenForms.Cast(Of Form).Last(Function(x) x.Text = "Smernice")
            Dim Viewer = Preview.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer).Single
            Dim Rows = DirectCast(Viewer.Grid.DataSource, DataTable).Rows.Cast(Of DataRow)
            Assert.Contains(Name, Rows.Select(Function(r) CStr(r("Nazev"))))
            ' Every row in the preview's data must belong to the chosen class, which shows that
            ' the by-class filter was applied.
            Assert.All(Rows, Sub(r) Assert.Equal(1100101, CInt(r("ID_Trida"))))
            Preview.Close()
            ' The three copies set in the settings dialog must have been saved to the report row.
            Assert.Equal(3, CInt(Scalar("SELECT Copies FROM PRINT_Report WHERE ID=@N", IDReport)))
        Finally
            Scalar("DELETE SMERNICE WHERE ID=@N", ID)
            Scalar("UPDATE PRINT_Report SET Copies=1 WHERE ID=@N", IDReport)
        End Try
    End Sub

#Region "Helpers"
    ''' <summary>A name no earlier run has used.</summary>
    Private Shared Function Unique(Name As String) As String
        ' The "N" format gives 32 hex digits without hyphens, and the first 8 are appended, for
        ' example "Třída z testu 3f2a9c1b".
        Return Name & " " & Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

    Private Shared Sub SetUser(Supervisor As Boolean)
        ' Only the Supervisor flag changes between calls. Every other argument of the user stays
        ' the same.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", Supervisor, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
    End Sub

    Private Shared Function OpenScreen() As IxleZa.Napoveda.FrmSmernice
        Dim Frm As New IxleZa.Napoveda.FrmSmernice
        ' Show runs with no steps, so any modal window that appears while the screen loads fails
        ' the test.
        RunWithDialogs(Sub() Frm.Show())
        Return Frm
    End Function

    Private Shared Function Grid(Frm As Form) As Infragistics.Win.UltraWinGrid.UltraGrid
        Return Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(Frm, "DirectiveGrid")
    End Function

    Private Shared Function RowOf(Frm As Form, ID As Integer) As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' Returns Nothing when no row has that ID, which the delete test relies on.
        Return Grid(Frm).Rows.FirstOrDefault(Function(r) CInt(r.Cells("ID").Value) = ID)
    End Function

    Private Shared Sub SelectRow(Frm As Form, ID As Integer)
        Grid(Frm).Selected.Rows.Clear()
        ' Throws if the ID is not in the grid, so a missing row fails here.
        RowOf(Frm, ID).Selected = True
    End Sub

    ''' <summary>Presses the toolbar button with the given key (its Tag).</summary>
    Private Shared Sub ClickTool(Frm As Form, Key As String)
        Dim Bar = Ctl(Of ToolBar)(Frm, "ToolBar1")
        Dim Button = Bar.Buttons.Cast(Of ToolBarButton).First(Function(b) CStr(b.Tag) = Key)
        ' ToolBarButton has no public click method, so ToolBar's protected OnButtonClick is
        ' invoked by reflection. This raises the bar's ButtonClick event with that button. First
        ' throws when no button has the given Tag.
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {New ToolBarButtonClickEventArgs(Button)})
    End Sub

    Private Shared Function Ctl(Of T As Control)(Parent As Control, Name As String) As T
        ' Find searches all descendants. Indexing throws when no control has that name, and
        ' DirectCast throws when the control is not a T.
        Return DirectCast(Parent.Controls.Find(Name, True)(0), T)
    End Function

    Private Shared Function AllControls(Parent As Control) As IEnumerable(Of Control)
        ' Each control is followed by all of its descendants, so the whole tree is returned
        ' depth-first.
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>What a window says: its controls' texts and, for a message box, its message.</summary>
    Private Shared Function WindowText(f As Form) As String
        Dim Texts = AllControls(f).Select(Function(c) c.Text).ToList
        ' Private String fields declared on the form's type are added too, so text held only in
        ' fields is part of the report.
        For Each fi In f.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String))
            Texts.Add(CStr(fi.GetValue(f)))
        Next
        Return String.Join(" ", Texts)
    End Function

    ''' <summary>A step that answers a message box.</summary>
    Private Shared Function AnswerMessage(Answer As DialogResult) As Func(Of Form, Boolean)
        Return Function(d)
                   ' The application's own screens implement IForm, so they are not treated as
                   ' message boxes. Setting DialogResult on a modal form closes it.
                   If TypeOf d Is Ixleza.Controls.IForm Then Return False
                   d.DialogResult = Answer
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Runs Action while a timer hands each open modal window to the steps in turn; a step
    ''' returns False for a window that isn't its own. Every step must have run.
    ''' </summary>
    Private Shared Sub RunWithDialogs(Action As Action, ParamArray Steps() As Func(Of Form, Boolean))
        Dim Done As Integer = 0
        Dim Failure As Exception = Nothing
        ' A WinForms Timer ticks on the UI thread, so its handler also runs inside the modal loop
        ' of any dialog that Action opens. Done is the index of the next step to use.
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick,
                Sub()
                    ' The window on top: the last modal one open.
                    Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                    ' No modal window is open yet, so nothing is done until a later tick.
                    If f Is Nothing Then Return
                    Try
                        ' Once every step has been used, any further modal window is unexpected.
                        If Done < Steps.Length AndAlso Steps(Done)(f) Then
                            Done += 1
                        Else
                            ' A window no step expects (an error message): noted and closed.
                            Throw New Exception("Unexpected window " & f.GetType.Name & ": " & WindowText(f))
                        End If
                    Catch ex As Exception
                        ' Only the first failure is kept. Closing the window ends its modal loop,
                        ' so Action returns instead of hanging.
                        If Failure Is Nothing Then Failure = ex
                        f.Close()
                    End Try
                End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        ' Lets pending messages, such as a posted Close or BeginInvoke, run before the outcome is
        ' checked.
        Application.DoEvents()
        If Failure IsNot Nothing Then Throw Failure
        Assert.Equal(Steps.Length, Done)
    End Sub

    Private Shared Function InsertClass(Kod As String, Nazev As String, Zruseno As Integer) As Integer
        Dim ID = Core.NETCore.Database.NewID("SMERNICE")
        ' The class row is written by an UPDATE on the ID that NewID returned: layer 1, ID_Parent
        ' 0, the given code, name and cancel flag, and today's date.
        Using cm As New SqlCommand("UPDATE SMERNICE SET ID_Parent=0, ID_Vrstva=1, Kod=@Kod, Nazev=@Nazev, Datum=GETDATE(), Je_Zruseno=@Z WHERE ID=@ID", Core.NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@Kod", Kod)
            cm.Parameters.AddWithValue("@Nazev", Nazev)
            cm.Parameters.AddWithValue("@Z", Zruseno)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
            Core.NETCore.Database.Close(cm)
        End Using
        Return ID
    End Function

    Private Shared Function Scalar(Sql As String, N As Object) As Object
        Using cm As New SqlCommand(Sql, Core.NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@N", N)
            Dim v = cm.ExecuteScalar()
            Core.NETCore.Database.Close(cm)
            ' DBNull is mapped to Nothing, so both a missing row and a NULL column give Nothing.
            Return If(v Is DBNull.Value, Nothing, v)
        End Using
    End Function
#End Region

End Class
