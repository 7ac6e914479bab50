' A dialog for editing one calendar event row in PROJECT_Events. The constructors load the row by
' ID into the controls. The change handlers keep the finish time after the start and enable OK.
' When the form closes with OK, FormClosing validates and then runs an UPDATE of the same row. Any
' other close in new mode deletes the row, because new mode edits a row that already exists under
' iID rather than inserting one.
Imports System.Data.SqlClient
Imports Core.IO.Files.Enums
Public Class frmAddEvent
  ''' <summary>
  ''' Key of the PROJECT_Events row that is read, updated or deleted; all three statements filter on
  ''' it.
  ''' </summary>
  Dim iID As Integer = -1
  Dim iIDProject As Integer = -1
  ''' <summary>
  ''' Partner key read from the row and replaced only by btnGetCustomer; it is written back as a
  ''' plain number on save.
  ''' </summary>
  Dim iIDPartner As Integer = -1
  ''' <summary>
  ''' True when the caller opened the form for a freshly created row. Save then also stamps
  ''' IDUserCreated, and any non-OK close deletes the row.
  ''' </summary>
  Dim iNewMode As Boolean = False
  ''' <summary>
  ''' Stays False until a constructor has finished, so the value-changed handlers ignore the
  ''' programmatic filling done by Nacist and the defaults.
  ''' </summary>
  Dim iLoaded As Boolean = False

  Public Sub New(ByVal ID As Integer, ByVal IDProject As Integer, ByVal NewMode As Boolean)
    InitializeComponent()
    iID = ID
    iIDProject = IDProject
    iNewMode = NewMode
    Nacist()
    ' New mode overrides the loaded times with the next full hour and a 30-minute length; at
    ' 10:37, for example, start becomes 11:00 and finish 11:30.
    If iNewMode Then
      dtStart.Value = Now
      dtStartHour.Value = Now.Hour + 1
      dtStartMinute.Value = 0
      ' Called directly because iLoaded is still False, so the start-change handlers would not
      ' adjust the finish here.
      btn30Min_Click(New Object, New EventArgs)
    End If
    iLoaded = True
  End Sub

  ''' <summary>
  ''' Same as the other constructor, but the default start is taken from NewDate instead of the
  ''' current time.
  ''' </summary>
  Public Sub New(ByVal ID As Integer, ByVal IDProject As Integer, ByVal NewMode As Boolean, ByVal NewDate As Date)
    InitializeComponent()
    iID = ID
    iIDProject = IDProject
    iNewMode = NewMode
    Nacist()
    If iNewMode Then
      dtStart.Value = NewDate
      dtStartHour.Value = NewDate.Hour + 1
      dtStartMinute.Value = 0
      btn30Min_Click(New Object, New EventArgs)
    End If
    iLoaded = True
  End Sub

  ''' <summary>
  ''' Fills the controls from the row with key iID. If no row matches, the controls keep their
  ''' designer values and the user list is not filled, but attachments are still loaded. Errors are
  ''' shown and swallowed.
  ''' </summary>
  Private Sub Nacist()
    Me.Cursor = Cursors.WaitCursor
    Application.DoEvents()
    Dim cmd As New SqlCommand
    Dim dtr As SqlDataReader
    Try
      cmd.CommandText = "SELECT * FROM PROJECT_Events WHERE ID=" & iID
      cmd.Connection = Core.NETCore.Database.Connection
      dtr = cmd.ExecuteReader
      If dtr.Read Then
        txtNazev.Text = dtr("EventName") & ""
        txtPoznamky.Text = dtr("EventDesc") & ""
        cboSkupina.Text = dtr("GroupName") & ""
        iIDPartner = Val(dtr("IDPartner") & "")
        dtStart.Value = dtr("DateStart")
        ' The start time is split across three controls. dtStart keeps the date, and separate hour
        ' and minute controls hold the time that saving actually uses.
        dtStartHour.Value = CDate(dtStart.Value).Hour
        dtStartMinute.Value = CDate(dtStart.Value).Minute
        dtFinish.Value = dtr("DateFinish")
        dtFinishHour.Value = CDate(dtFinish.Value).Hour
        dtFinishMinute.Value = CDate(dtFinish.Value).Minute
        ' An existing event preselects its assigned user; a new one preselects the logged-in user.
        If iNewMode = False Then
          Core.NETCore.Users.UI.FillListOfUsers(cboZdroje, Val(dtr("IDUserAssigned") & ""), Core.NETCore.Users.Enums.UserTypes.Pracovnik, False, False, False)
        Else
          Core.NETCore.Users.UI.FillListOfUsers(cboZdroje, Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.Enums.UserTypes.Pracovnik, False, False, False)
        End If

      End If
      dtr.Close()

      '---------------Načtení příloh
      Notes1.Nacist(iID, AttachDocType.ProjectUdalost)

    Catch ex As Exception
      MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
    Finally
      Core.NETCore.Database.Close(dtr, cmd)
      Me.Cursor = Cursors.Default
      Application.DoEvents()
    End Try
  End Sub

  Private Sub Ulozit()
    Dim cmd As New SqlCommand
    ' Only the date part of the pickers is used. The time comes from the hour and minute controls,
    ' so 5 May with hour 9 and minute 45 becomes 5 May 09:45.
    Dim datumStart As Date = DateSerial((dtStart.DateTime.Year), dtStart.DateTime.Month, dtStart.DateTime.Day).AddHours(CDbl(dtStartHour.Value)).AddMinutes(CDbl(dtStartMinute.Value))
    Dim datumKonec As Date = DateSerial((dtFinish.DateTime.Year), dtFinish.DateTime.Month, dtFinish.DateTime.Day).AddHours(CDbl(dtFinishHour.Value)).AddMinutes(CDbl(dtFinishMinute.Value))
    Try
      cmd.CommandText = ("UPDATE      PROJECT_Events " &
                         "SET            DateStart=" & Core.NETCore.Database.cSQLDat(datumStart) & ", " &
                         "                   DateFinish=" & Core.NETCore.Database.cSQLDat(datumKonec) & ", " &
                         "                   IDProject=" & iIDProject & ", " &
                         "                   " & IIf(iNewMode = True, "IDUserCreated=" & Core.CurrentConnection.mdCurrent.User.ID & ",", " ") & " " &
                         "                   IDUserChanged=" & Core.CurrentConnection.mdCurrent.User.ID & ", " &
                         "                   IDUserAssigned=@IDUserAssigned, " &
                         "                   GroupName=@GroupName , " &
                         "                   EventName=@EventName , " &
                         "                   EventDesc=@EventDesc , " &
                         "                   IDPartner=" & iIDPartner & " , " &
                         "                   TimeUsingType=" & -1 & "  " &
                         "WHERE       ID=" & iID)
      cmd.Parameters.AddWithValue("@IDUserAssigned", cboZdroje.SelectedItem.DataValue)
      ' Text fields are cut to 50, 250 and 800 characters before binding, so longer input is saved
      ' truncated without warning.
      cmd.Parameters.AddWithValue("@GroupName", Strings.Left(cboSkupina.Text, 50))
      cmd.Parameters.AddWithValue("@EventName", Strings.Left(txtNazev.Text, 250))
      cmd.Parameters.AddWithValue("@EventDesc", Strings.Left(txtPoznamky.Text, 800))
      cmd.Connection = Core.NETCore.Database.Connection
      cmd.ExecuteNonQuery()
    Catch ex As Exception
      ' Errors are shown and not rethrown. DialogResult is reset so the form's closing is cancelled.
      MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
      ' FormClosing checks DialogResult right after this call to decide whether to cancel closing.
      Me.DialogResult = DialogResult.None
    Finally
      Core.NETCore.Database.Close(cmd)
    End Try
  End Sub

  '-----------------------------------------------Zrušení kalendářové akce
  Private Sub DeleteOnCancelNew()
    Dim cmd As New SqlCommand
    Try
      ' Runs only from FormClosing in new mode, removing the row the caller created when the user
      ' leaves without OK.
      cmd.CommandText = "DELETE PROJECT_Events WHERE ID=" & iID
      cmd.Connection = Core.NETCore.Database.Connection
      cmd.ExecuteNonQuery()
    Catch ex As Exception
      MsgBox(ex.ToString(), MsgBoxStyle.Exclamation)
    Finally
      Core.NETCore.Database.Close(cmd)
    End Try
  End Sub

  Private Sub dtStart_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtStart.ValueChanged
    If Not iLoaded Then Exit Sub
    ' Editing any start part enables OK and then pushes the finish forward if needed.
    If iLoaded Then OnChange()
    SetEndDate()
  End Sub

  Private Sub dtStartHour_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtStartHour.ValueChanged
    If Not iLoaded Then Exit Sub
    If iLoaded Then OnChange()
    SetEndDate()
  End Sub

  Private Sub dtStartMinute_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtStartMinute.ValueChanged
    If Not iLoaded Then Exit Sub
    If iLoaded Then OnChange()
    SetEndDate()
  End Sub

  ''' <summary>
  ''' Acts only when the start is at or after the finish. Start 09:45 with finish 09:30 gives a new
  ''' finish of 10:15. Start 23:45 gives 00:15 on the next day, because the finish picker also
  ''' receives the new date.
  ''' </summary>
  Private Sub SetEndDate()
    Dim zacatek As Date = DateSerial((dtStart.DateTime.Year), dtStart.DateTime.Month, dtStart.DateTime.Day).AddHours(CDbl(dtStartHour.Value)).AddMinutes(CDbl(dtStartMinute.Value))
    Dim konec As Date = DateSerial((dtFinish.DateTime.Year), dtFinish.DateTime.Month, dtFinish.DateTime.Day).AddHours(CDbl(dtFinishHour.Value)).AddMinutes(CDbl(dtFinishMinute.Value))
    If zacatek >= konec Then
      Dim nyni As Date = DateSerial((dtStart.DateTime.Year), dtStart.DateTime.Month, dtStart.DateTime.Day).AddHours(CDbl(dtStartHour.Value))
      Dim hodinu As Date = nyni.AddMinutes(CDbl(dtStartMinute.Value)).AddMinutes(30)
      dtFinish.Value = hodinu
      dtFinishHour.Value = hodinu.Hour
      dtFinishMinute.Value = hodinu.Minute
    End If
  End Sub

  ''' <summary>
  ''' Sets the finish to start plus 30 minutes no matter what it was, rolling over midnight into the
  ''' next day when needed.
  ''' </summary>
  Private Sub btn30Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30Min.Click
    Dim zacatek As Date = DateSerial((dtStart.DateTime.Year), dtStart.DateTime.Month, dtStart.DateTime.Day).AddHours(CDbl(dtStartHour.Value)).AddMinutes(CDbl(dtStartMinute.Value))
    Dim nyni As Date = DateSerial((dtStart.DateTime.Year), dtStart.DateTime.Month, dtStart.DateTime.Day).AddHours(CDbl(dtStartHour.Value))
    Dim hodinu As Date = nyni.AddMinutes(CDbl(dtStartMinute.Value)).AddMinutes(30)
    dtFinish.Value = hodinu
    dtFinishHour.Value = hodinu.Hour
    dtFinishMinute.Value = hodinu.Minute
  End Sub

  ''' <summary>
  ''' Same as btn30Min_Click but one hour after the start.
  ''' </summary>
  Private Sub btn1Hod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1Hod.Click
    Dim zacatek As Date = DateSerial((dtStart.DateTime.Year), dtStart.DateTime.Month, dtStart.DateTime.Day).AddHours(CDbl(dtStartHour.Value)).AddMinutes(CDbl(dtStartMinute.Value))
    Dim nyni As Date = DateSerial((dtStart.DateTime.Year), dtStart.DateTime.Month, dtStart.DateTime.Day).AddHours(CDbl(dtStartHour.Value))
    Dim hodinu As Date = nyni.AddMinutes(CDbl(dtStartMinute.Value)).AddHours(1)
    dtFinish.Value = hodinu
    dtFinishHour.Value = hodinu.Hour
    dtFinishMinute.Value = hodinu.Minute
  End Sub

  ''' <summary>
  ''' Same as btn30Min_Click but two hours after the start.
  ''' </summary>
  Private Sub btn2Hod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2Hod.Click
    Dim zacatek As Date = DateSerial((dtStart.DateTime.Year), dtStart.DateTime.Month, dtStart.DateTime.Day).AddHours(CDbl(dtStartHour.Value)).AddMinutes(CDbl(dtStartMinute.Value))
    Dim nyni As Date = DateSerial((dtStart.DateTime.Year), dtStart.DateTime.Month, dtStart.DateTime.Day).AddHours(CDbl(dtStartHour.Value))
    Dim hodinu As Date = nyni.AddMinutes(CDbl(dtStartMinute.Value)).AddHours(2)
    dtFinish.Value = hodinu
    dtFinishHour.Value = hodinu.Hour
    dtFinishMinute.Value = hodinu.Minute
  End Sub

  ''' <summary>
  ''' Closing with OK validates and saves, keeping the form open if either step fails. Only a
  ''' successful save raises the change notification with iID. Every other close, including the
  ''' window's close box, deletes the row in new mode.
  ''' </summary>
  Private Sub frmAddEvent_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    If Me.DialogResult = DialogResult.OK Then
      If ValidateForm() Then
        Ulozit()
        If Me.DialogResult = DialogResult.OK Then
          ProjectCore.ProjectEventsHandler.Raise_OnEventChange(iID)
        Else
          e.Cancel = True
        End If
      Else
        e.Cancel = True
      End If
    Else
      If iNewMode Then DeleteOnCancelNew()    '---------------Při zrušení nově vytvořeného objektu
    End If
  End Sub

  '--------------------Kontrola jestli jsou správně vyplněny validační položky
  Private Function ValidateForm() As Boolean
    ' Checks run in order and stop at the first failure, focusing that control. A name made only
    ' of spaces passes the length test.
    If dtStart.Value Is Nothing Then
      MsgBox("Začátek události je povinný.", MsgBoxStyle.Exclamation)
      dtStart.Focus()
      Return False
    End If
    If dtFinish.Value Is Nothing Then
      MsgBox("Konec události je povinný.", MsgBoxStyle.Exclamation)
      dtFinish.Focus()
      Return False
    End If
    If txtNazev.Text.Length = 0 Then
      MsgBox("Název události je povinný", MsgBoxStyle.Exclamation)
      txtNazev.Focus()
      Return False
    End If
    Return True
  End Function

  Private Sub dtFinish_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtFinish.ValueChanged
    ' Finish edits only enable OK; they are not checked against the start here, so the
    ' start-after-finish rule is kept only when start parts change.
    If iLoaded Then OnChange()
  End Sub

  Private Sub dtFinishHour_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtFinishHour.ValueChanged
    If iLoaded Then OnChange()
  End Sub

  Private Sub dtFinishMinute_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtFinishMinute.ValueChanged
    If iLoaded Then OnChange()
  End Sub

  Private Sub txtNazev_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtNazev.ValueChanged
    If iLoaded Then OnChange()
  End Sub

  Private Sub cboSkupina_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboSkupina.ValueChanged
    If iLoaded Then OnChange()
  End Sub

  Private Sub cboPartner_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
    If iLoaded Then OnChange()
  End Sub

  Private Sub cboZdroje_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboZdroje.ValueChanged
    If iLoaded Then OnChange()
  End Sub

  Private Sub txtPoznamky_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtPoznamky.ValueChanged
    If iLoaded Then OnChange()
  End Sub

  Private Sub tbPriority_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPriority.ValueChanged
    If iLoaded Then OnChange()
  End Sub

  ''' <summary>
  ''' OK is enabled by any change after loading, including a partner choice from btnGetCustomer.
  ''' </summary>
  Private Sub OnChange()
    btnOK.Enabled = True
  End Sub

  ''' <summary>
  ''' Closing triggers FormClosing, which does the saving; setting OK first is what selects the save
  ''' path there.
  ''' </summary>
  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    Me.DialogResult = DialogResult.OK
    Me.Close()
  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.DialogResult = DialogResult.Cancel
    Me.Close()
  End Sub

  ''' <summary>
  ''' A key of zero or less leaves the partner unchanged and does not enable OK.
  ''' </summary>
  Private Sub btnGetCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetCustomer.Click
    Dim id As Integer = Core.NETCore.Partneri.Partner.GetNew.List()
    If id > 0 Then
      iIDPartner = id
      OnChange()
    End If
  End Sub

End Class
