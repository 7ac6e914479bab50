' Edits one row of PROJECT_Items chosen by ID, optionally together with one row of
' PROJECT_Items_Recurrence chosen by iIDRecurrency. The constructor adds the customer menu, runs
' LoadForm to fill every control from the database, and only then sets iLoaded, so change handlers
' fired while loading neither mark the form changed nor stamp the current time into date editors.
' Closing with OK runs ValidateForm and then SaveForm, and a failed save keeps the form open. Any
' other close deletes the row when the form was opened in new mode. SaveFormOtherInfo writes only
' the attachment and comment flags.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Users
Imports Core.IO.Files
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Public Class AddItem

    ''' <summary>
    ''' False while the constructor's LoadForm runs, then True for good; nearly every handler tests
    ''' it so that values set by code during the first load are not treated as user edits.
    ''' </summary>
    Dim iLoaded As Boolean = False  ' bere v úvahu načtení formuláře
    ''' <summary>
    ''' A value above 0 selects a recurrence row whose started and finished state overrides the
    ''' task's own in LoadForm and is written back in SaveForm; -1 (or 0) means a standalone task.
    ''' btnRecurrence_Click can replace it with the lowest recurrence ID or -1.
    ''' </summary>
    Dim iIDRecurrency As Integer = -1   ' bere v úvahu načtení opakovaného úkolu
    ''' <summary>
    ''' The row with this ID already exists when the form opens, even in new mode; the flag makes
    ''' Cancel delete it and makes SaveForm write IDUserCreated.
    ''' </summary>
    Dim iNewMode As Boolean = False ' Bere v úvahu stav, kdy je úkol přidáván do systému (není uložený v db)
    ''' <summary>
    ''' Read from the row in LoadForm, written back unchanged by SaveForm and passed to the product
    ''' items control; if no row is read it keeps its -1.
    ''' </summary>
    Dim iIDParnter As Integer = -1

    ''' <summary>
    ''' Stays -1 when the row's IDUserCreated is 0 or null, which LoadForm labels as created by the
    ''' customer; SetButtonLayout compares it with the supervisor and the current user.
    ''' </summary>
    Dim iIDUserCreated As Integer = -1  ' Bere v úvahu to, kdo položku vytvořil (operátor x zákazník)
    Dim iChanged As Boolean = False

    Dim CommentAdded As Boolean = False

    ''' <summary>
    ''' Reset at the start of every SaveForm and set in its Catch; FormClosing reads it because
    ''' SaveForm reports errors only through a message box.
    ''' </summary>
    Dim iSaveFailed As Boolean = False

    ''' <summary>
    ''' The order matters: controls must exist before anything touches them, ID must be set before
    ''' LoadForm queries by it, and the Customer menu must be added before LoadForm writes its Text.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDRecurrency As Integer, ByVal NewMode As Boolean)
        ' Toto volání je vyžadováno návrhářem.

        InitializeComponent()

        ' Nastavit identifikátor
        Me.ID = ID

        ' identifikátor opakovaného úkolu, v případě samostatného úkolu je hodnota -1
        iIDRecurrency = IDRecurrency

        ' Nastavit režim - pokud je True, pak je položka vkládána
        iNewMode = NewMode

        ' Přidej pointer na zákazníka

        Dim cCustomer As New IFormMainBarCustomMenu
        cCustomer.IsDropDown = True
        cCustomer.Text = ""
        cCustomer.Key = "Customer"
        cCustomer.IsDropDown = True
        cCustomer.DropDownMenuKey = "CustomerMenu"
        ' LoadForm finds this menu by the key Customer and puts the partner name into its Text.
        Me.IFormMainBar1.CustomMenus.Add(cCustomer)

        ' Runs with iLoaded still False, so handlers triggered by the loaded values stay silent.
        LoadForm()

        iLoaded = True
    End Sub

    ''' <summary>
    ''' Runs for every way of closing, including the window's close box, where DialogResult is not
    ''' OK and the else branch applies.
    ''' </summary>
    Private Sub addTemplate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = DialogResult.OK Then
            If ValidateForm() Then
                SaveForm()

                ' SaveForm catches its own exceptions, so this flag is the only way to know the
                ' update failed and keep the user's edits on screen.
                If iSaveFailed Then
                    e.Cancel = True
                    Return
                End If

                'Vyvolani udalosti na zmenu vazby
                ProjectCore.ProjectEventsHandler.Raise_OnTaskChange(ID)
            Else
                ' ValidateForm has already shown its message, so the form just stays open.
                e.Cancel = True
            End If
        Else
            ' A new item's row is created before the form opens, so leaving without OK removes it;
            ' once btnRecurrence_Click has saved it, iNewMode is False and the row is kept.
            If iNewMode Then
                ProjectCore.ProjectTasks.Delete(ID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the task row, then the optional recurrence row, then loads the child controls and
    ''' layout. It runs from the constructor and again from btnRecurrence_Click, where iLoaded is
    ''' already True. Any exception shows its full text and skips the remaining steps, and Finally
    ''' always closes the reader and command and restores the cursor.
    ''' </summary>
    Sub LoadForm()
        Me.Cursor = Cursors.WaitCursor
        ' DoEvents lets the wait cursor appear before the blocking queries start.
        Application.DoEvents()

        Dim cm As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing

        Try
            cm.CommandText = "SELECT * FROM PROJECT_Items WHERE ID=" & ID
            cm.Connection = Database.Connection
            dr = cm.ExecuteReader

            ' With no row the controls keep their current values, but the recurrence, child
            ' controls and layout steps below still run.
            If dr.Read Then
                ' Appending "" turns DBNull into an empty string; with Val the same pattern gives
                ' 0 for a null number column.
                txtNazev.Text = dr("TaskName") & ""

                ' Null planned dates leave the editors at their current value instead of failing
                ' the assignment.
                If dr("PlanedDate_Start") IsNot DBNull.Value Then dtBeginTask.Value = dr("PlanedDate_Start")
                If dr("PlanedDate_Finish") IsNot DBNull.Value Then dtEndTask.Value = dr("PlanedDate_Finish")

                nmPlanedHours.Value = Database.cSysnum(dr("PlanedHours") & "")

                ' Each fill builds its list and selects the stored ID; a null ID arrives as 0.
                Core.NETCore.Project.UI.FillListOfTaskItemTypes(cboTyp, Val(dr("IDType") & ""))
                Core.NETCore.Project.UI.FillListOfTaskItemGroups(cboGroup, Val(dr("IDGroup") & ""))
                WorldRegions.UI.FillListOfSupportedCountries(cboCountry, Val(dr("IDCountry") & ""), True, TSaver.TranslateObject("(bez omezení)"))

                ' Each checkbox is set before its date, so when iLoaded is already True the Now()
                ' written by the checkbox handler is replaced by the stored date on the next line.
                chkStarted.Checked = IIf(Val(dr("TaskStarted") & "") = 1, True, False)
                dtStarted.Value = dr("TaskStartedDate")
                chkFinished.Checked = IIf(Val(dr("TaskFinished") & "") = 1, True, False)
                dtFinished.Value = dr("TaskFinishedDate")

                chkCanceled.Checked = IIf(Val(dr("TaskCancelled") & "") = 1, True, False)
                dtCanceled.Value = dr("TaskCancelledDate")
                txtCancelReason.Text = Trim(dr("TaskCancelledReason") & "")

                chkRejected.Checked = IIf(Val(dr("TaskRejected") & "") = 1, True, False)
                dtRejected.Value = dr("TaskRejectedDate")
                txtRejectReason.Text = Trim(dr("TaskRejectedReason") & "")

                txtPoznamky.Text = Trim(dr("Description") & "")

                iIDParnter = Val(dr("IDPartner") & "")

                IFormMainBar1.CustomMenus("Customer").Text = Partneri.Partner.Nazev(Val(dr("IDPartner") & ""))

                ' SetButtonLayout and ValidateForm later read
                ' cboSupervisor.SelectedItem.DataValue, so they rely on this fill having selected
                ' an item.
                Users.UI.FillListOfUsers(cboSupervisor, Val(dr("IDSupervisor") & ""), Users.Enums.UserTypes.All, False, False, False)
                Me.chkSupervise.Checked = IIf(Val(dr("HoldControl") & "") = 1, True, False)
                tbPriority.Value = Val(dr("Priority") & "")

                ' Nastavit informace o autorovi
                If Val(dr("IDUserCreated") & "") > 0 Then
                    ' A positive creator ID is an operator, shown by name and kept in
                    ' iIDUserCreated.
                    lblCreatedDate.Text = "Vytvořeno: " & dr("CreatedDate") & " (" & User.JmenoUzivatele(Val(dr("IDUserCreated") & ""), "") & ")"
                    iIDUserCreated = Val(dr("IDUserCreated") & "")
                Else
                    ' An ID of 0 or null is shown as created by the customer and leaves
                    ' iIDUserCreated at -1.
                    lblCreatedDate.Text = "Vytvořeno zákazníkem: " & dr("CreatedDate")

                End If

                ' This is a text test on the formatted date: any ChangedDate whose text contains
                ' 1900 is shown as having no change information.
                If Not Trim(dr("ChangedDate") & "").Contains("1900") Then
                    lblChangedDate.Text = "Změněno: " & dr("ChangedDate") & " (" & User.JmenoUzivatele(Val(dr("IDUserChanged") & ""), "") & ")"

                Else
                    lblChangedDate.Text = "Změněno: žádná informace"
                End If

                If Val(dr("ViewInEvents") & "") = 1 Then chkViewInEvents.Checked = True Else chkViewInEvents.Checked = False
                If Val(dr("IsCharged") & "") = 1 Then chkPlaceno.Checked = True Else chkPlaceno.Checked = False

            End If

            ' The reader must be closed before the same command runs another query on the
            ' connection.
            dr.Close()

            ' Nahrání opakovaného úkolu
            If iIDRecurrency > 0 Then
                ' The recurrence row's started and finished values replace those just read from
                ' the task row, so the form shows the state of this one occurrence.
                cm.CommandText = "SELECT * FROM PROJECT_Items_Recurrence WHERE ID=" & iIDRecurrency
                cm.Connection = Database.Connection
                dr = cm.ExecuteReader

                If dr.Read Then
                    chkStarted.Checked = IIf(Val(dr("TaskStarted") & "") = 1, True, False)
                    dtStarted.Value = dr("TaskStartedDate")
                    chkFinished.Checked = IIf(Val(dr("TaskFinished") & "") = 1, True, False)
                    dtFinished.Value = dr("TaskFinishedDate")
                End If
                dr.Close()
                ' Nastavit poznámku o bodu záznamu o opakování
                lblRecurrenceInfo.Visible = True
                ' The count is the number of recurrence rows, while the index counts the rows
                ' with a lower ID plus one. With three rows and the second one open, the label
                ' reads "2 z 3".
                lblRecurrenceInfo.Text = "Platí pouze pro toto opakování (" & RecurrenceIndexOfCurrent() & " z " & RecurrenceCount() & ")"

            Else
                ' Clearing the label keeps a standalone task from showing a stale occurrence note
                ' after a reload.
                lblRecurrenceInfo.Visible = False
                lblRecurrenceInfo.Text = ""

            End If

            ' Načtení pracovníků
            CtlAttachedUsers1.Nacist(ID)

            ' Files and notes are both loaded by the task ID with the same attachment document
            ' type.
            FilesView1.Nacist(ID, Core.IO.Files.Enums.AttachDocType.NeprojektovyUkol)
            Notes1.Nacist(ID, Core.IO.Files.Enums.AttachDocType.NeprojektovyUkol)

            ' The product items control receives the partner read above, or -1 if no row was found
            ' on the first load.
            CtlTaskProductItems1.Nacist(ID, iIDParnter)


            ' Needed here because the date handlers skip ShowDuration while iLoaded is False.
            ShowDuration()

            ' Runs after the supervisor list and chkPlaceno are filled, since the layout depends
            ' on both.
            SetButtonLayout()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            Database.Close(dr, cm)
            Me.Cursor = Cursors.Default
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Saves in this order: product items, the task row, the recurrence row, then attached users.
    ''' An exception stops the remaining steps, sets iSaveFailed and shows the error, so the product
    ''' items may already be saved when the UPDATE fails.
    ''' </summary>
    Sub SaveForm()
        Dim cm As New SqlClient.SqlCommand

        iSaveFailed = False
        ' The UPDATE is built by concatenating control values into SQL; dates and numbers go
        ' through the Database helpers and text through CorrectSQLString with a length argument of
        ' 50 for the name, 250 for each reason and 4000 for the description.
        Try
            ' Save task items
            CtlTaskProductItems1.Save()

            ' Save main form
            cm.CommandText = "UPDATE      PROJECT_Items " & vbNewLine & _
                "SET         Duration_Days= " & DateDiff(DateInterval.Day, CType(dtBeginTask.Value, Date), CType(dtEndTask.Value, Date)) & ", " & vbNewLine & _
                "            Duration_Hours=" & Database.cSQLnum(nmPlanedHours.Value) & ", " & vbNewLine & _
                "            PlanedDate_Start=" & Database.cSQLDat(dtBeginTask.Value) & ", " & vbNewLine & _
                "            PlanedDate_Finish=" & Database.cSQLDat(dtEndTask.Value) & ", " & vbNewLine & _
                "            PlanedHours=" & Database.cSQLnum(nmPlanedHours.Value) & ", " & vbNewLine & _
                vbTab & vbTab & vbTab & " IDSupervisor=" & cboSupervisor.SelectedItem.DataValue & ", " & vbNewLine & _
                vbTab & vbTab & vbTab & " HoldControl=" & IIf(Me.chkSupervise.Checked, 1, 0) & ", " & _
                "            IDPredecessor=" & -1 & ", " & vbNewLine & _
                "            IDTemplateItem=" & -1 & ", " & vbNewLine & _
                "            DependentOnThirdParty=" & 0 & " , " & vbNewLine & _
                "            TaskName='" & Database.CorrectSQLString(txtNazev.Text, 50) & "', " & vbNewLine & _
                "" & _
                "            TaskStarted=" & IIf(chkStarted.Checked, 1, 0) & ", " & vbNewLine & _
                "            TaskStartedDate=" & Database.cSQLDat(dtStarted.Value) & ", " & vbNewLine & _
                "            TaskFinished=" & IIf(chkFinished.Checked, 1, 0) & ", " & vbNewLine & _
                "            TaskFinishedDate=" & Database.cSQLDat(dtFinished.Value) & ", " & vbNewLine & _
                "            TaskCancelled=" & IIf(chkCanceled.Checked, 1, 0) & ", " & _
                "            TaskCancelledDate=" & Database.cSQLDat(dtCanceled.Value) & ", " & vbNewLine & _
                "            TaskCancelledReason='" & Database.CorrectSQLString(txtCancelReason.Text, 250) & "', " & vbNewLine & _
                "            TaskRejected=" & IIf(chkRejected.Checked, 1, 0) & ", " & vbNewLine & _
                "            TaskRejectedDate=" & Database.cSQLDat(dtRejected.Value) & ", " & vbNewLine & _
                "            TaskRejectedReason='" & Database.CorrectSQLString(txtRejectReason.Text, 250) & "', " & vbNewLine & _
                "" & _
                "            Description='" & Database.CorrectSQLString(txtPoznamky.Text, 4000) & "', " & _
                "            Priority=" & tbPriority.Value & ", " & vbNewLine & _
                "            " & IIf(iNewMode, "IDUserCreated=" & Core.CurrentConnection.mdCurrent.User.ID & ", ", " ") & " " & vbNewLine & _
                "            IDProject=-1,  " & vbNewLine & _
                "            IDUserChanged=" & Core.CurrentConnection.mdCurrent.User.ID & ", " & vbNewLine & _
                "            ChangedDate=GetDate() , " & vbNewLine & _
                "            IDPartner=" & iIDParnter & ", " & vbNewLine & _
                vbTab & vbTab & vbTab & " IDType=" & cboTyp.SelectedItem.DataValue & ", " & vbNewLine & _
                vbTab & vbTab & vbTab & " IDCountry=" & cboCountry.SelectedItem.DataValue & ", " & vbNewLine & _
                vbTab & vbTab & vbTab & " IDGroup=" & cboGroup.SelectedItem.DataValue & ", " & vbNewLine & _
                "            ViewInEvents=" & IIf(chkViewInEvents.Checked, 1, 0) & ", " & vbNewLine & _
                "            EventDate=" & Database.cSQLDat(dtBeginTask.Value) & ", " & vbNewLine & _
                "            IsCharged=" & IIf(chkPlaceno.Checked, 1, 0) & " " & vbNewLine & _
                "WHERE       ID=" & ID

            ' Duration_Days is DateDiff in days between the planned start and end, e.g. the 3rd to
            ' the 10th gives 7 and an end before the start gives a negative number. Duration_Hours
            ' and PlanedHours both take nmPlanedHours, EventDate repeats the planned start,
            ' IDPredecessor, IDTemplateItem and IDProject are always written as -1 and
            ' DependentOnThirdParty as 0, and IDUserCreated is included only in new mode so an
            ' existing author is kept.
            cm.Connection = Database.Connection
            cm.ExecuteNonQuery()

            ' Aktualizuj informace o krocích
            If iIDRecurrency > 0 Then
                ' Only the started and finished flags and dates go to the recurrence row, the same
                ' values just written to the task row.
                cm.CommandText = "UPDATE      PROJECT_Items_Recurrence " & _
                                 "SET             TaskStarted=" & IIf(chkStarted.Checked, 1, 0) & ", " & _
                                 "                   TaskStartedDate=" & Database.cSQLDat(dtStarted.Value) & ", " & _
                                 "                   TaskFinished=" & IIf(chkFinished.Checked, 1, 0) & ", " & _
                                 "                   TaskFinishedDate=" & Database.cSQLDat(dtFinished.Value) & " " & _
                                 "WHERE       ID=" & iIDRecurrency
                cm.Connection = Database.Connection
                cm.ExecuteNonQuery()

            End If

            ' Save user information

            CtlAttachedUsers1.Ulozit()

        Catch ex As Exception
            ' FormClosing sees this flag and cancels the close.
            iSaveFailed = True
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)

        Finally
            Database.Close(cm)
            ' Being in Finally, the status update runs even after a failed save.
            Core.NETCore.Project.Item.UpdateStatusByUser(ID, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets HasAttachement and HasComment to 1 when the files or notes control holds any item, else
    ''' 0; errors are shown but not recorded in iSaveFailed.
    ''' </summary>
    Sub SaveFormOtherInfo()
        Dim cm As New SqlClient.SqlCommand
        Try
            ' Save main form
            cm.CommandText = "UPDATE      PROJECT_Items SET " & _
                "        HasAttachement= " & IIf(FilesView1.ItemsCount > 0, 1, 0) & ", " & _
                "            HasComment=" & IIf(Notes1.ItemsCount > 0, 1, 0) & " " & _
                             "WHERE       ID=" & ID

            cm.Connection = Database.Connection
            cm.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)

        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Výpočet délky</summary>
    Private Sub ShowDuration()
        ' The three branches cover every combination, so the label is always replaced: both
        ' checked shows the day count (started the 1st, finished the 4th shows 3), started only
        ' shows "Nedokončeno", and not started shows "Nezahájeno" whatever chkFinished is.
        If chkStarted.Checked And chkFinished.Checked Then
            lblDurationDays.Text = DateDiff(DateInterval.Day, CType(dtStarted.Value, Date), CType(dtFinished.Value, Date))

        ElseIf chkStarted.Checked And chkFinished.Checked = False Then
            lblDurationDays.Text = "Nedokončeno"

        ElseIf chkStarted.Checked = False Then
            lblDurationDays.Text = "Nezahájeno"

        End If

    End Sub

    Private Sub chkRecurrency_CheckedChanged(sender As Object, e As EventArgs)
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Výchozí zobrazení opakovaného úkolu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetButtonLayout()
        ' For a recurring task the planned begin date is locked and the started and finished
        ' editors are tinted, while a standalone task gets them enabled and white again, so
        ' calling this after a reload undoes an earlier recurrence layout.
        If iIDRecurrency > 0 Then
            dtBeginTask.Enabled = False
            dtStarted.Appearance.BackColor = Color.FromArgb(255, 255, 192)
            dtFinished.Appearance.BackColor = Color.FromArgb(255, 255, 192)

        Else
            dtBeginTask.Enabled = True
            dtStarted.Appearance.BackColor = Color.White
            dtFinished.Appearance.BackColor = Color.White


        End If

        ' Zobrazit - skrýt záložku s platbou
        If chkPlaceno.Checked = True Then
            ' The Payment tab follows chkPlaceno, which is why chkPlaceno_CheckedChanged calls
            ' this method.
            ITab1.Tabs("Payment").Visible = True
        Else
            ITab1.Tabs("Payment").Visible = False
        End If

        ' Podminky pro zruseni a tvorbu podtasku, tasky sipou upravovat jen supervisor nebo opet kdo si sipu prebral, IDUseru 
        ' pokud jsem ja - puvodni uzivatel (tvurce ukolu) - IIDUserCreated a v ukolu je supervisorem nekdo jiny (dal jsem jej sipou na praci jinemu kolegovi) a 

        If cboSupervisor.SelectedItem.DataValue <> iIDUserCreated And iIDUserCreated = CurrentConnection.mdCurrent.User.ID Then
            ' chkSupervise is enabled only when the current user created the item and someone else
            ' is supervisor, e.g. creator 5, current user 5 and supervisor 8 enables it, while
            ' supervisor 5 disables it.
            chkSupervise.Enabled = True
        Else
            chkSupervise.Enabled = False
        End If

    End Sub

    Private Sub btnRecur_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Vrací první ID opakovaní, nebo nastavuje -1 pokud není opakování vytvořeno
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RecurrenceFirstID() As Integer
        ' Min over no rows returns NULL, which becomes "" and then 0, so the function returns -1;
        ' if the query throws it returns the default 0 after the message.
        Dim cm As New SqlClient.SqlCommand

        Try
            cm.CommandText = "SELECT Min(ID) as ID FROM PROJECT_Items_Recurrence WHERE IDProjectItem=" & ID
            cm.Connection = Database.Connection

            RecurrenceFirstID = Val(cm.ExecuteScalar & "")

            If RecurrenceFirstID = 0 Then RecurrenceFirstID = -1

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)

        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Vrací true / false podle toho, zda je zde nějaké opakování
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RecurrenceCreated() As Boolean
        ' Returns True when at least one recurrence row points to this item; on an error it
        ' returns False.
        Dim cm As New SqlClient.SqlCommand

        Try
            cm.CommandText = "SELECT Count(ID) FROM PROJECT_Items_Recurrence WHERE IDProjectItem=" & ID
            cm.Connection = Database.Connection

            RecurrenceCreated = IIf(Val(cm.ExecuteScalar & "") > 0, True, False)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)

        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Vrací počet vytvořených opakování
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RecurrenceCount() As Integer
        ' On an error the result stays at its default 0.
        Dim cm As New SqlClient.SqlCommand

        Try
            cm.CommandText = "SELECT Count(ID) FROM PROJECT_Items_Recurrence WHERE IDProjectItem=" & ID
            cm.Connection = Database.Connection

            RecurrenceCount = Val(cm.ExecuteScalar & "")

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)

        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Vrací index aktuálního opakování
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RecurrenceIndexOfCurrent() As Integer
        ' The position is by ID order only; on an error the result stays 0 because the assignment
        ' is skipped.
        Dim cm As New SqlClient.SqlCommand

        Try
            cm.CommandText = "SELECT Count(ID) as ID FROM PROJECT_Items_Recurrence WHERE IDProjectItem=" & ID & " AND ID<" & iIDRecurrency
            cm.Connection = Database.Connection

            RecurrenceIndexOfCurrent = Val(cm.ExecuteScalar & "") + 1

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)

        Finally
            Database.Close(cm)
        End Try
    End Function


    ''' <summary>
    ''' The slider value is shown plus one, so values 0 to 4 read 1 to 5; the label also updates
    ''' during loading, while OnChange waits for iLoaded.
    ''' </summary>
    Private Sub tbPriority_ValueChanged(sender As Object, e As EventArgs) Handles tbPriority.ValueChanged
        lblPriorityFlag.Text = tbPriority.Value + 1
        lblPriorityFlag.Appearance.ForeColor = GetPriorityColor(tbPriority.Value)

        If iLoaded Then OnChange()
    End Sub

    ''' <summary>
    ''' Values outside 0 to 4 fall back to black, the same as 2.
    ''' </summary>
    Private Function GetPriorityColor(ByVal P As Integer) As Color
        Select Case P
            Case 0
                Return System.Drawing.Color.DimGray
            Case 1
                Return System.Drawing.Color.SteelBlue
            Case 2
                Return System.Drawing.Color.Black
            Case 3
                Return System.Drawing.Color.Gold
            Case 4
                Return System.Drawing.Color.Crimson
            Case Else
                Return System.Drawing.Color.Black
        End Select
    End Function

    Private Sub dtBeginTask_ValueChanged(sender As Object, e As EventArgs) Handles dtBeginTask.ValueChanged
        If iLoaded Then OnChange()
    End Sub

    Private Sub txtNazev_ValueChanged(sender As Object, e As EventArgs) Handles txtNazev.ValueChanged
        If iLoaded Then OnChange()
    End Sub

    Private Sub cboSkupina_ValueChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
    End Sub

    Private Sub cboPartner_ValueChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
    End Sub
    Private Sub nmDaysToDeadLine_ValueChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
    End Sub

    Private Sub chkDependOnThird_CheckedChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
    End Sub

    Private Sub nmPlanedHours_ValueChanged(sender As Object, e As EventArgs) Handles nmPlanedHours.ValueChanged
        If iLoaded Then OnChange()
        If Not iLoaded Then Exit Sub

    End Sub

    Private Sub cboZdroje_ValueChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
    End Sub
    Private Sub txtPoznamky_ValueChanged(sender As Object, e As EventArgs) Handles txtPoznamky.ValueChanged
        If iLoaded Then OnChange()
    End Sub

    Private Sub nmHours_ValueChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
    End Sub

    ''' <summary>
    ''' The only place in this form that enables btnOK.
    ''' </summary>
    Private Sub OnChange()
        btnOK.Enabled = True
        iChanged = True
    End Sub

    Private Sub CtlTasksComment1_OnCommentAdded()
        CommentAdded = True

        OnChange()
    End Sub

    Private Sub CtlTasksComment1_OnCommentCountChanged(ByVal Count As Integer)
        If Not iLoaded Then Exit Sub
        SaveFormOtherInfo()
    End Sub

    Private Sub CtlFilesView1_OnFileCountChange(ByVal Count As Integer)
        If Not iLoaded Then Exit Sub
        SaveFormOtherInfo()
    End Sub

    Private Sub chkViewInEvents_CheckedChanged(sender As Object, e As EventArgs) Handles chkViewInEvents.CheckedChanged
        If iLoaded Then OnChange()
    End Sub

    Private Sub dtEventsShow_ValueChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
    End Sub

    Private Sub chkPlaceno_CheckedChanged(sender As Object, e As EventArgs) Handles chkPlaceno.CheckedChanged
        If iLoaded Then OnChange()
        SetButtonLayout()
    End Sub

    Private Sub nmCena_ValueChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
    End Sub

    Private Sub chkOdsouhlaseno_CheckedChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
        SetButtonLayout()
    End Sub

    Private Sub chkFakturovano_CheckedChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
        SetButtonLayout()
    End Sub

    Private Sub UltraDateTimeEditor1_ValueChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
    End Sub

    Private Sub dtFakturace_ValueChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
    End Sub

    Private Sub cboTyp_ValueChanged(sender As Object, e As EventArgs) Handles cboTyp.ValueChanged
        If iLoaded Then OnChange()
    End Sub

    ''' <summary>
    ''' Recurrence rows are tied to the item ID, so a new item is saved first. After saving,
    ''' iNewMode is cleared so a later Cancel keeps the row and SaveForm no longer writes
    ''' IDUserCreated.
    ''' </summary>
    Private Sub btnRecurrence_Click(sender As Object, e As EventArgs) Handles btnRecurrence.Click
        ' Pokud je úkol přidáván do systému musí být uložen
        If iNewMode Then
            If MsgBox("Položka není uložena. Pro nastavení opakování je potřeba položku nejdříve uložit. Uložit položku nyní?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                SaveForm()
                iNewMode = False

            Else
                ' Jinak se opakování nebude nastavovat
                Return

            End If
        End If

        ' The dialog receives the task ID and the planned begin date.
        Dim FormRecurrency As New frmRecurrency(ID, dtBeginTask.Value)

        If FormRecurrency.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' After the dialog the form switches to the first occurrence (lowest ID) or back to
            ' standalone, then reloads; iLoaded is already True, so handlers fired by the reload
            ' behave as for user edits.
            If RecurrenceCreated() Then
                iIDRecurrency = RecurrenceFirstID()
            Else
                iIDRecurrency = -1
            End If

            LoadForm()

            If iLoaded Then OnChange()
        End If
    End Sub

    ''' <summary>
    ''' Finished, rejected and canceled exclude each other: checking one clears the other two, and
    ''' those handlers run only their unchecked branch, so the chain stops. Finishing also checks
    ''' chkStarted, but only after loading so stored states are shown as they are.
    ''' </summary>
    Private Sub chkFinished_CheckedChanged(sender As Object, e As EventArgs) Handles chkFinished.CheckedChanged
        If chkFinished.Checked Then
            If iLoaded Then
                ' The date is stamped only for user clicks, so the date LoadForm sets next is
                ' kept.
                dtFinished.Value = Now()
            End If
            dtFinished.Enabled = True

            If chkStarted.Checked = False AndAlso iLoaded Then
                chkStarted.Checked = True
            End If
            chkRejected.Checked = False
            chkCanceled.Checked = False
        Else
            dtFinished.Enabled = False

        End If

        If iLoaded Then OnChange()

    End Sub

    Private Sub chkRejected_CheckedChanged(sender As Object, e As EventArgs) Handles chkRejected.CheckedChanged
        ' Checking rejected enables its date and reason and clears finished and canceled.
        If chkRejected.Checked Then
            If iLoaded Then
                dtRejected.Value = Now()
            End If
            dtRejected.Enabled = True
            txtRejectReason.Enabled = True
            chkFinished.Checked = False
            chkCanceled.Checked = False
        Else
            dtRejected.Enabled = False
            txtRejectReason.Enabled = False
        End If

        If iLoaded Then OnChange()

    End Sub

    Private Sub chkCanceled_CheckedChanged(sender As Object, e As EventArgs) Handles chkCanceled.CheckedChanged
        ' Checking canceled enables its date and reason and clears rejected and finished.
        If chkCanceled.Checked Then
            If iLoaded Then dtCanceled.Value = Now()
            dtCanceled.Enabled = True
            txtCancelReason.Enabled = True

            chkRejected.Checked = False
            chkFinished.Checked = False
        Else
            dtCanceled.Enabled = False
            txtCancelReason.Enabled = False
        End If

        If iLoaded Then OnChange()

    End Sub

    Private Sub dtEndTask_ValueChanged(sender As Object, e As EventArgs) Handles dtEndTask.ValueChanged
        If iLoaded Then OnChange()
    End Sub

    Private Sub dtRejected_ValueChanged(sender As Object, e As EventArgs) Handles dtRejected.ValueChanged
        If iLoaded Then OnChange()
    End Sub

    Private Sub dtCanceled_ValueChanged_1(sender As Object, e As EventArgs) Handles dtCanceled.ValueChanged
        If iLoaded Then OnChange()
    End Sub

    Private Sub txtRejectReason_ValueChanged(sender As Object, e As EventArgs) Handles txtRejectReason.ValueChanged

        If iLoaded Then OnChange()
    End Sub


    Private Sub txtCancelReason_ValueChanged(sender As Object, e As EventArgs) Handles txtCancelReason.ValueChanged
        If iLoaded Then OnChange()
    End Sub


    Private Sub CtlAttachedUsers1_Load(sender As Object, e As EventArgs) Handles CtlAttachedUsers1.Load

    End Sub

    ''' <summary>
    ''' The control's hour total replaces the planned hours, which SaveForm then writes into both
    ''' hour columns.
    ''' </summary>
    Private Sub CtlAttachedUsers1_OnEdit(ByVal UserCount As Integer, ByVal Hours As Double) Handles CtlAttachedUsers1.OnEdit
        ITab1.TabIndicator("Users") = UserCount
        nmPlanedHours.Value = Hours

        If iLoaded Then OnChange() ' Operátor přidán nebo smazán

    End Sub

    Private Sub CtlAttachedUsers1_OnChange(ByVal UserCount As Integer) Handles CtlAttachedUsers1.OnChange
        ITab1.TabIndicator("Users") = UserCount
    End Sub


    Private Sub Notes1_OnEdit() Handles Notes1.OnEdit
        If iLoaded Then OnChange()
    End Sub

    Private Sub Notes1_Resize(sender As Object, e As EventArgs) Handles Notes1.Resize

    End Sub

    Private Sub AddItem_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        Try
            ' Keeps the notes panel at a third of the form width, e.g. 900 gives 300; any
            ' exception is ignored.
            Notes1.Width = Me.Width / 3

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cboMena_ValueChanged(sender As Object, e As EventArgs)
        If iLoaded Then OnChange()
    End Sub

    Private Sub cboSupervisor_ValueChanged(sender As Object, e As EventArgs) Handles cboSupervisor.ValueChanged
        ' SetButtonLayout waits for iLoaded because LoadForm already calls it at its end.
        If iLoaded Then
            OnChange()
            SetButtonLayout()
        End If

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' DialogResult must be set before Close so FormClosing takes the save branch.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancel makes FormClosing skip saving and delete the row in new mode.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cboGroup_ValueChanged(sender As Object, e As EventArgs) Handles cboGroup.ValueChanged
        If iLoaded Then OnChange()
    End Sub

    Private Sub cboCountry_ValueChanged(sender As Object, e As EventArgs) Handles cboCountry.ValueChanged
        If iLoaded Then OnChange()
    End Sub

    Private Sub CtlTaskProductItems1_Load(sender As Object, e As EventArgs) Handles CtlTaskProductItems1.Load
        If iLoaded Then OnChange()
    End Sub

    ''' <summary>
    ''' Called from FormClosing before saving; each failure shows its own message and returns False.
    ''' </summary>
    Public Function ValidateForm() As Boolean
        ' kontroluje zadání povinných hodnot
        If txtNazev.Text.Length = 0 Then
            MsgBox("Předmět je povinný", MsgBoxStyle.Exclamation)
            Return False

        End If

        ' A supervisor value below 1 means none is chosen, so a started or finished task is
        ' rejected, e.g. supervisor 0 with chkStarted checked fails.
        If cboSupervisor.SelectedItem.DataValue < 1 And (chkStarted.Checked Or chkFinished.Checked) Then
            MsgBox("Úkol nemůže být zahájen pokud není nastaven supervisor.", MsgBoxStyle.Information)
            Return False
        End If

        Return True

    End Function


    Private Sub chkStarted_CheckedChanged(sender As Object, e As EventArgs) Handles chkStarted.CheckedChanged
        ' Stamping Now() only after loading keeps the date LoadForm reads; setting the date fires
        ' dtStarted_ValueChanged, which recalculates the duration.
        If chkStarted.Checked Then
            If iLoaded Then
                dtStarted.Value = Now()
            End If

            dtStarted.Enabled = True
        Else
            dtStarted.Enabled = False
        End If

        If iLoaded Then OnChange()
    End Sub

    Private Sub dtStarted_ValueChanged(sender As Object, e As EventArgs) Handles dtStarted.ValueChanged
        ' During loading the duration is calculated once at the end of LoadForm instead of on
        ' every date change.
        If Not iLoaded Then Exit Sub

        ShowDuration()

        If iLoaded Then OnChange()

    End Sub

    Private Sub dtCanceled_ValueChanged(sender As Object, e As EventArgs)
        If Not iLoaded Then Exit Sub

        ShowDuration()

    End Sub

    Private Sub dtFinished_ValueChanged(sender As Object, e As EventArgs) Handles dtFinished.ValueChanged
        ' Like the start date, this recalculates the duration only for changes made after loading.
        If Not iLoaded Then Exit Sub

        ShowDuration()

        If iLoaded Then OnChange()

    End Sub

End Class
