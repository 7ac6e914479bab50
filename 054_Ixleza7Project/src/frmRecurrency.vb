' Runs a modal dialog that edits the recurrence settings of one project item and previews the
' dates those settings produce. The constructor loads the stored settings and dates into the
' controls, then sets iLoaded so that later edits to any control regenerate the preview list
' through GenerateRecurrence. Closing with OK runs ValidateForm, then SaveForm. SaveForm always
' updates the settings row, but rewrites the stored recurrence dates only if the preview was
' regenerated. The close is cancelled when validation is declined or any database step fails.
Imports Core.NETCore

Public Class frmRecurrency
    ''' <summary>
    ''' Start date of the series. Each mode treats it as the first candidate date, and the month and
    ''' year modes always list it first.
    ''' </summary>
    Private iDateBegin As Date = Nothing
    ''' <summary>
    ''' Key of the project item whose settings and dates are read and written. It stays -1 only
    ''' until the constructor assigns it.
    ''' </summary>
    Private iIDProjectItem As Integer = -1
    ''' <summary>
    ''' Stays False while LoadForm fills the controls, so the change handlers fired by that filling
    ''' do not regenerate the list or mark the form as changed.
    ''' </summary>
    Private iLoaded As Boolean = False
    ''' <summary>
    ''' Set by GenerateRecurrence. It tells SaveForm to replace the stored dates and tells
    ''' ValidateForm to ask for confirmation.
    ''' </summary>
    Private iChanged As Boolean = False
    ''' <summary>
    ''' True when stored recurrence dates existed at load time. ValidateForm only asks before
    ''' overwriting or removing dates when this is set.
    ''' </summary>
    Private iHasItems As Boolean = False
    ''' <summary>
    ''' Collects failures from SaveForm and its helper calls. FormClosing resets it before saving
    ''' and reads it afterwards.
    ''' </summary>
    Private iSaveFailed As Boolean = False

    ''' <summary>
    ''' The order matters: LoadForm must fill the controls before SetButtonLayout reads them, and
    ''' iLoaded is raised last so the load itself does not trigger regeneration.
    ''' </summary>
    Public Sub New(ByVal IDProjectItem As Integer, ByVal DateBegin As Date)
        InitializeComponent()

        ' Nastav promenne
        iIDProjectItem = IDProjectItem
        iDateBegin = DateBegin

        LoadForm()
        SetButtonLayout()
        iLoaded = True
    End Sub

    ''' <summary>
    ''' Rebuilds the preview list from iDateBegin using the selected mode, producing
    ''' nmOpakovani.Value dates. When no mode option is checked, the list is left empty.
    ''' </summary>
    Private Sub GenerateRecurrence()
        Dim iDate As Date
        Dim i As Integer

        ' The form counts as changed even if the loop adds no dates. SaveForm will then still
        ' delete the stored dates.
        iChanged = True
        lstRecurDates.Items.Clear()
        lstRecurDates.BeginUpdate()
        lstRecurDates.ViewSettingsDetails.ImageSize = Size.Empty

        iDate = iDateBegin
        Try
            ' Weekly-day mode walks forward one calendar day at a time and keeps only days whose
            ' weekday box is checked. For example, starting on a Wednesday with Monday and Friday
            ' checked and a count of 3, it yields Friday, Monday, Friday.
            If optRecur_Den.Checked Then
                iDate = iDateBegin
                i = 0
                While i < nmOpakovani.Value
                    ' With no weekday checked, no day could ever be counted, so the loop stops
                    ' here and leaves the list empty instead of running forever.
                    If Not (chkRecur_Tyden_Pondeli.Checked Or chkRecur_Tyden_Utery.Checked Or _
                       chkRecur_Tyden_Streda.Checked Or chkRecur_Tyden_Ctvrtek.Checked Or _
                       chkRecur_Tyden_Patek.Checked Or chkRecur_Tyden_Sobota.Checked Or _
                       chkRecur_Tyden_Nedele.Checked) Then
                        Exit While
                    End If

                    ' The start date itself is included when its weekday is checked, and the
                    ' counter only advances on a match.
                    If iDate.DayOfWeek = DayOfWeek.Monday And chkRecur_Tyden_Pondeli.Checked Then
                        AddListItem(iDate)
                        i = i + 1
                    ElseIf iDate.DayOfWeek = DayOfWeek.Tuesday And chkRecur_Tyden_Utery.Checked Then
                        AddListItem(iDate)
                        i = i + 1
                    ElseIf iDate.DayOfWeek = DayOfWeek.Wednesday And chkRecur_Tyden_Streda.Checked Then
                        AddListItem(iDate)
                        i = i + 1
                    ElseIf iDate.DayOfWeek = DayOfWeek.Thursday And chkRecur_Tyden_Ctvrtek.Checked Then
                        AddListItem(iDate)
                        i = i + 1
                    ElseIf iDate.DayOfWeek = DayOfWeek.Friday And chkRecur_Tyden_Patek.Checked Then
                        AddListItem(iDate)
                        i = i + 1
                    ElseIf iDate.DayOfWeek = DayOfWeek.Saturday And chkRecur_Tyden_Sobota.Checked Then
                        AddListItem(iDate)
                        i = i + 1
                    ElseIf iDate.DayOfWeek = DayOfWeek.Sunday And chkRecur_Tyden_Nedele.Checked Then
                        AddListItem(iDate)
                        i = i + 1
                    End If

                    ' The day advances whether or not it matched.
                    iDate = iDate.AddDays(1)
                End While

            ElseIf optRecur_Mesic.Checked Then
                ' Monthly mode: the first entry is the start date unchanged. Each later entry uses
                ' the chosen day number in the month reached by adding one month to the previous
                ' entry.
                iDate = iDateBegin
                i = 0
                While i < nmOpakovani.Value
                    If i = 0 Then
                        iDate = DateSerial(iDate.Year, iDate.Month, iDate.Day)
                        AddListItem(iDate)
                    Else
                        ' DateSerial rolls an excess day into the next month. For example, day 31
                        ' with iDate in April 2024 gives 01.05.2024, and the following entry is
                        ' then computed from May.
                        iDate = DateSerial(iDate.Year, iDate.Month, nmRecur_Mesicni_Den.Value)
                        AddListItem(iDate)
                    End If
                    i = i + 1
                    ' The shift happens after the item is added, so the next iteration's month is
                    ' one later than the entry just listed. For example, start 15.01.2024 with day
                    ' 20 gives 15.01, 20.02, 20.03.
                    iDate = iDate.AddMonths(1)
                End While

            ElseIf optRecur_Rok.Checked Then
                ' Yearly mode: the first entry is the start date. Each later entry takes the
                ' chosen month and day in the next year.
                iDate = iDateBegin
                i = 0
                While i < nmOpakovani.Value
                    If i = 0 Then
                        iDate = DateSerial(iDate.Year, iDate.Month, iDate.Day)
                        AddListItem(iDate)
                    Else
                        ' For example, start 10.03.2024 with month 6 and day 1 gives 10.03.2024,
                        ' 01.06.2025, 01.06.2026. Only the year comes from iDate.
                        iDate = DateSerial(iDate.Year, nmRecur_Rocni_Mesic.Value, nmRecur_Rocni_Den.Value)
                        AddListItem(iDate)
                    End If
                    i = i + 1
                    iDate = iDate.AddYears(1)
                End While

            End If
        Catch ex As Exception
            ' Any error, such as a date leaving the valid range, is shown with the method name.
            ' The dates added before it stay in the list.
            MsgBox("Chyba v: " & System.Reflection.MethodBase.GetCurrentMethod().ToString & vbNewLine & ex.Message.ToString)
        Finally
            ' Ends the batch update even after an error, so the list resumes repainting.
            lstRecurDates.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the date in day.month.year form, with the culture-dependent weekday name in the first
    ''' subitem. The Date itself goes in Tag, which SaveForm reads back when writing the stored
    ''' dates.
    ''' </summary>
    Private Sub AddListItem(ByVal Datum As Date)
        Dim l As New Infragistics.Win.UltraWinListView.UltraListViewItem
        l.Value = Format(Datum, "dd.MM.yyyy")
        lstRecurDates.Items.Add(l)
        l.SubItems(0).Value = Format(Datum, "dddd")
        l.Tag = Datum
    End Sub

    ''' <summary>
    ''' Rebuilds the preview list on demand through the same path as the control handlers.
    ''' </summary>
    Private Sub btnRecur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GenerateRecurrence()
    End Sub

#Region "Database"

    ''' <summary>
    ''' Fills the controls from the item's settings row, then fills the list with the stored
    ''' recurrence dates. It also records whether any stored dates existed.
    ''' </summary>
    Private Sub LoadForm()
        ' ************************************************
        ' Pomocna databazova promenna
        ' Funkce: Nacteni hodnot
        ' ************************************************
        Dim cmd As New SqlClient.SqlCommand
        Dim r As SqlClient.SqlDataReader = Nothing

        ' Hlavni try
        Try
            cmd.CommandText = "SELECT * FROM PROJECT_Items WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iIDProjectItem)
            cmd.Connection = Database.Connection
            ' If no row matches the ID, the controls keep their designer values.
            r = cmd.ExecuteReader

            ' Precti hodnoty
            If r.Read Then
                ' Appending an empty string turns a DBNull column into "", which Val reads as 0,
                ' so missing values become 0 rather than raising an error.
                nmOpakovani.Value = Val(r.Item("Recurrence_Count") & "")

                ' Only one mode is applied, checked in the order day, month, year. A row flagging
                ' several modes therefore loads as the first flagged one.
                If Val(r.Item("Recurrence_Day") & "") = 1 Then
                    optRecur_Den.Checked = True
                    chkRecur_Tyden_Pondeli.Checked = IIf(Val(r.Item("Recurrence_Day_1") & "") = 1, True, False)
                    chkRecur_Tyden_Utery.Checked = IIf(Val(r.Item("Recurrence_Day_2") & "") = 1, True, False)
                    chkRecur_Tyden_Streda.Checked = IIf(Val(r.Item("Recurrence_Day_3") & "") = 1, True, False)
                    chkRecur_Tyden_Ctvrtek.Checked = IIf(Val(r.Item("Recurrence_Day_4") & "") = 1, True, False)
                    chkRecur_Tyden_Patek.Checked = IIf(Val(r.Item("Recurrence_Day_5") & "") = 1, True, False)
                    chkRecur_Tyden_Sobota.Checked = IIf(Val(r.Item("Recurrence_Day_6") & "") = 1, True, False)
                    chkRecur_Tyden_Nedele.Checked = IIf(Val(r.Item("Recurrence_Day_7") & "") = 1, True, False)
                ElseIf Val(r.Item("Recurrence_Month") & "") = 1 Then
                    optRecur_Mesic.Checked = True
                    nmRecur_Mesicni_Den.Value = Val(r.Item("Recurrence_Month_DayInMonth") & "")
                ElseIf Val(r.Item("Recurrence_Year") & "") = 1 Then
                    optRecur_Rok.Checked = True
                    nmRecur_Rocni_Mesic.Value = Val(r.Item("Recurrence_Year_MonthInYear") & "")
                    nmRecur_Rocni_Den.Value = Val(r.Item("Recurrence_Year_DayInMonth") & "")
                End If

                ' The master recurrence checkbox is applied after the mode, independently of it.
                chkRecurrency.Checked = IIf(Val(r.Item("Recurrence") & "") = 1, True, False)
            End If

            ' The first reader must be closed before the same command runs a second query on the
            ' connection.
            r.Close()

            ' The command is reused, so the @ID parameter added above still supplies the item key
            ' here.
            cmd.CommandText = "SELECT * FROM PROJECT_Items_Recurrence WHERE IDProjectItem=@ID"
            cmd.Connection = Database.Connection
            r = cmd.ExecuteReader

            lstRecurDates.BeginUpdate()
            lstRecurDates.Items.Clear()
            lstRecurDates.ViewSettingsDetails.ImageSize = Size.Empty

            ' Stored dates are added as they come, in whatever order the query returns them.
            While r.Read
                AddListItem(CDate(r.Item("RecurDate")))
            End While
            lstRecurDates.EndUpdate()

            ' Only the stored dates count here, since GenerateRecurrence cannot have run yet while
            ' iLoaded is False.
            If lstRecurDates.Items.Count > 0 Then
                iHasItems = True
            End If
        Catch ex As Exception
            ' Load errors are only reported. The form still opens with whatever controls were
            ' filled before the failure.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            ' Uklid
            Database.Close(r, cmd)
        End Try
    End Sub
#End Region

#Region "Database"
    ''' <summary>
    ''' Writes every control's current value to the settings row, including fields of the modes not
    ''' selected. It then replaces the stored dates with the list contents, but only when the list
    ''' was regenerated.
    ''' </summary>
    Private Sub SaveForm()
        ' ************************************************
        ' Pomocna databazova promenna
        ' Funkce: Ulozeni hodnot
        ' ************************************************
        Dim cmd As New SqlClient.SqlCommand
        Dim i As Integer

        ' Hlavni try
        Try
            cmd.CommandText = "UPDATE     PROJECT_Items " & _
                           "SET            Recurrence_Count = @Recurrence_Count, " & _
                           "                   Recurrence = @Recurrence , " & _
                           "                   Recurrence_Day = @Recurrence_Day, " & _
                           "                   Recurrence_Day_1 = @Recurrence_Day_1, " & _
                           "                   Recurrence_Day_2 = @Recurrence_Day_2, " & _
                           "                   Recurrence_Day_3 = @Recurrence_Day_3, " & _
                           "                   Recurrence_Day_4 = @Recurrence_Day_4, " & _
                           "                   Recurrence_Day_5 = @Recurrence_Day_5, " & _
                           "                   Recurrence_Day_6 = @Recurrence_Day_6, " & _
                           "                   Recurrence_Day_7 = @Recurrence_Day_7, " & _
                           "                   Recurrence_Month = @Recurrence_Month, " & _
                           "                   Recurrence_Month_DayInMonth = @Recurrence_Month_DayInMonth, " & _
                           "                   Recurrence_Year = @Recurrence_Year, " & _
                           "                   Recurrence_Year_MonthInYear = @Recurrence_Year_MonthInYear, " & _
                           "                   Recurrence_Year_DayInMonth = @Recurrence_Year_DayInMonth " & _
                           "WHERE      ID=@ID"
            ' Flags are stored as 1 or 0, matching the "= 1" tests LoadForm uses to read them
            ' back.
            cmd.Parameters.AddWithValue("@Recurrence_Count", nmOpakovani.Value)
            cmd.Parameters.AddWithValue("@Recurrence", IIf(chkRecurrency.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@Recurrence_Day", IIf(optRecur_Den.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@Recurrence_Day_1", IIf(chkRecur_Tyden_Pondeli.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@Recurrence_Day_2", IIf(chkRecur_Tyden_Utery.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@Recurrence_Day_3", IIf(chkRecur_Tyden_Streda.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@Recurrence_Day_4", IIf(chkRecur_Tyden_Ctvrtek.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@Recurrence_Day_5", IIf(chkRecur_Tyden_Patek.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@Recurrence_Day_6", IIf(chkRecur_Tyden_Sobota.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@Recurrence_Day_7", IIf(chkRecur_Tyden_Nedele.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@Recurrence_Month", IIf(optRecur_Mesic.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@Recurrence_Month_DayInMonth", nmRecur_Mesicni_Den.Value)
            cmd.Parameters.AddWithValue("@Recurrence_Year", IIf(optRecur_Rok.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@Recurrence_Year_MonthInYear", nmRecur_Rocni_Mesic.Value)
            cmd.Parameters.AddWithValue("@Recurrence_Year_DayInMonth", nmRecur_Rocni_Den.Value)
            cmd.Parameters.AddWithValue("@ID", iIDProjectItem)

            cmd.Connection = Database.Connection
            cmd.ExecuteNonQuery()

            ' Without a regeneration, the stored dates are left untouched even if the settings row
            ' changed.
            If iChanged Then
                ' The old dates are deleted even when recurrence is now off. In that case nothing
                ' is inserted, so unchecking removes all stored dates.
                ClearRecurTask()
                ' Each list item's Tag holds the Date written by AddListItem. Each insert runs as
                ' a separate command, and a failure in one does not stop the rest.
                If chkRecurrency.Checked Then
                    For i = 0 To lstRecurDates.Items.Count - 1
                        SaveRecurTask(CDate(lstRecurDates.Items(i).Tag))
                    Next
                End If
            End If

        Catch ex As Exception
            ' Marks the failure so FormClosing cancels the close and the dialog stays open.
            iSaveFailed = True
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            ' Uklid
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every stored recurrence date of the item. Errors set iSaveFailed instead of
    ''' propagating, so SaveForm continues to the inserts.
    ''' </summary>
    Private Sub ClearRecurTask()
        ' ************************************************
        ' Pomocna databazova promenna
        ' Funkce: Odstraneni hodnot
        ' ************************************************
        Dim cmd As New SqlClient.SqlCommand

        ' Hlavni try
        Try
            cmd.CommandText = "DELETE         PROJECT_Items_Recurrence " & _
                              "WHERE IDProjectItem =@IDProjectItem "
            cmd.Parameters.AddWithValue("@IDProjectItem", iIDProjectItem)
            cmd.Connection = Database.Connection
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            iSaveFailed = True
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            ' Uklid
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one recurrence date. The new ID is computed in the same statement as the current
    ''' maximum plus one, or 1 when the table is empty. The date is embedded as the literal produced
    ''' by Database.cSQLDat.
    ''' </summary>
    Private Sub SaveRecurTask(ByVal Datum As Date)
        ' ************************************************
        ' Pomocna databazova promenna
        ' Funkce: Ulozeni hodnot
        ' ************************************************
        Dim cmd As New SqlClient.SqlCommand

        ' Hlavni try
        Try
            cmd.CommandText = "INSERT          PROJECT_Items_Recurrence " & _
                              "(ID, " & _
                              " IDProject, " & _
                              " IDProjectItem, " & _
                              " RecurDate) " & _
                              "SELECT  isnull((SELECT Max(ID) FROM PROJECT_Items_Recurrence) ,0) + 1 ," & _
                              "@IDProject, " & _
                              "@IDProjectItem, " & _
                              "" & Database.cSQLDat(Datum) & " "
            ' The project key is always written as -1. Only the item key links the row back to
            ' this form's item.
            cmd.Parameters.AddWithValue("@IDProject", -1)
            cmd.Parameters.AddWithValue("@IDProjectItem", iIDProjectItem)
            cmd.Connection = Database.Connection
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            iSaveFailed = True
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            ' Uklid
            Database.Close(cmd)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Disables every recurrence input, then re-enables only those of the selected mode, and only
    ''' while the master checkbox is on. The mode options themselves are never disabled.
    ''' </summary>
    Private Sub SetButtonLayout()
        chkRecur_Tyden_Pondeli.Enabled = False
        chkRecur_Tyden_Utery.Enabled = False
        chkRecur_Tyden_Streda.Enabled = False
        chkRecur_Tyden_Ctvrtek.Enabled = False
        chkRecur_Tyden_Patek.Enabled = False
        chkRecur_Tyden_Sobota.Enabled = False
        chkRecur_Tyden_Nedele.Enabled = False
        nmRecur_Mesicni_Den.Enabled = False
        nmRecur_Rocni_Den.Enabled = False
        nmRecur_Rocni_Mesic.Enabled = False
        nmOpakovani.Enabled = False

        ' With recurrence off, even the repeat count is locked, although GenerateRecurrence can
        ' still fill the list from the current values.
        If chkRecurrency.Checked Then
            nmOpakovani.Enabled = True

            If optRecur_Den.Checked Then
                chkRecur_Tyden_Pondeli.Enabled = True
                chkRecur_Tyden_Utery.Enabled = True
                chkRecur_Tyden_Streda.Enabled = True
                chkRecur_Tyden_Ctvrtek.Enabled = True
                chkRecur_Tyden_Patek.Enabled = True
                chkRecur_Tyden_Sobota.Enabled = True
                chkRecur_Tyden_Nedele.Enabled = True
            ElseIf optRecur_Mesic.Checked Then
                nmRecur_Mesicni_Den.Enabled = True
            ElseIf optRecur_Rok.Checked Then
                nmRecur_Rocni_Den.Enabled = True
                nmRecur_Rocni_Mesic.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mode changes also fire while LoadForm checks an option, so the layout updates during load.
    ''' Regeneration waits for iLoaded.
    ''' </summary>
    Private Sub optRecur_Den_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRecur_Den.CheckedChanged
        SetButtonLayout()
        If iLoaded Then GenerateRecurrence()
    End Sub

    Private Sub optRecur_Mesic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRecur_Mesic.CheckedChanged
        SetButtonLayout()
        If iLoaded Then GenerateRecurrence()
    End Sub

    Private Sub optRecur_Rok_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRecur_Rok.CheckedChanged
        SetButtonLayout()
        If iLoaded Then GenerateRecurrence()
    End Sub

    ''' <summary>
    ''' Setting DialogResult before Close lets FormClosing know the user confirmed, which is what
    ''' triggers validation and saving.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only an OK close saves. Any other close, including Cancel, discards the edits without
    ''' touching the database.
    ''' </summary>
    Private Sub frmRecurrency_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                ' Reset before each attempt, so a failure from an earlier OK does not block a
                ' later successful save.
                iSaveFailed = False
                SaveForm()
                ' Keeps the dialog open after a database error, so the user can retry or cancel.
                If iSaveFailed Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when stored dates exist and the list was regenerated. Answering
    ''' No blocks the close. In every other case it returns True without asking.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ' Recurrence still on: the new dates will replace the stored ones.
        If iHasItems And iChanged And chkRecurrency.Checked Then
            If MsgBox("Nahradit všechny původní původní naplánování novými? Původní naplánování bude odstraněno.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            End If
        End If

        ' Recurrence now off: the stored dates will be deleted with nothing added.
        If iHasItems And iChanged And Not chkRecurrency.Checked Then
            If MsgBox("Zrušit opakování této položky? Původní naplánování bude odstraněno.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Each weekday box regenerates the list once loaded. Changes made while in another mode also
    ''' regenerate and mark the form as changed.
    ''' </summary>
    Private Sub chkRecur_Tyden_Pondeli_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRecur_Tyden_Pondeli.CheckedChanged
        If iLoaded Then GenerateRecurrence()
    End Sub

    Private Sub chkRecur_Tyden_Utery_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRecur_Tyden_Utery.CheckedChanged
        If iLoaded Then GenerateRecurrence()
    End Sub

    Private Sub chkRecur_Tyden_Streda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRecur_Tyden_Streda.CheckedChanged
        If iLoaded Then GenerateRecurrence()
    End Sub

    Private Sub chkRecur_Tyden_Ctvrtek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRecur_Tyden_Ctvrtek.CheckedChanged
        If iLoaded Then GenerateRecurrence()
    End Sub

    Private Sub chkRecur_Tyden_Patek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRecur_Tyden_Patek.CheckedChanged
        If iLoaded Then GenerateRecurrence()
    End Sub

    Private Sub chkRecur_Tyden_Sobota_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRecur_Tyden_Sobota.CheckedChanged
        If iLoaded Then GenerateRecurrence()
    End Sub

    Private Sub chkRecur_Tyden_Nedele_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRecur_Tyden_Nedele.CheckedChanged
        If iLoaded Then GenerateRecurrence()
    End Sub

    ''' <summary>
    ''' Changing the monthly day regenerates the preview, whichever mode is currently selected.
    ''' </summary>
    Private Sub nmRecur_Mesicni_Den_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmRecur_Mesicni_Den.ValueChanged
        If iLoaded Then GenerateRecurrence()
    End Sub

    Private Sub nmRecur_Rocni_Mesic_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmRecur_Rocni_Mesic.ValueChanged
        If iLoaded Then GenerateRecurrence()
    End Sub

    Private Sub nmRecur_Rocni_Den_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmRecur_Rocni_Den.ValueChanged
        If iLoaded Then GenerateRecurrence()
    End Sub

    ''' <summary>
    ''' Changing the repeat count rebuilds the list from the start date rather than extending it.
    ''' </summary>
    Private Sub nmOpakovani_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmOpakovani.ValueChanged
        If iLoaded Then GenerateRecurrence()
    End Sub

    ''' <summary>
    ''' The master checkbox updates which inputs are enabled. It regenerates the list even when
    ''' recurrence is switched off, which sets iChanged so that saving clears the stored dates.
    ''' </summary>
    Private Sub chkRecurrency_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRecurrency.CheckedChanged
        SetButtonLayout()
        If iLoaded Then GenerateRecurrence()
    End Sub
End Class
