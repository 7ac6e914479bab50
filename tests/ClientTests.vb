Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 020's own screens that are in the build (the main window is not yet): the Lock tool's window
''' (FrmLock), opened as MainForm.LockSystem opens it, lets the user back in with the PIN only;
''' the telephone lines pane (dpPhoneLines) sends its call tools' requests to the exchange.
''' </summary>
<Collection("Start")>
Public Class ClientTests
    Implements IDisposable

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    Const Pin As Integer = 4711

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", Pin, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
    End Sub

    ''' <summary>
    ''' Types Text into the lock window's PIN box and presses OK once the window shows, as
    ''' MainForm.LockSystem leaves it to the user; the dialog's result is returned. A refusal's
    ''' message is closed and the window cancelled, so that a wrong PIN ends the dialog too.
    ''' </summary>
    Private Shared Function Unlock(Text As String) As DialogResult
        Using Lock As New IxleZa._7.Client.FrmLock
            Dim Tick As New Timer With {.Interval = 150}
            Dim Typed As Boolean = False
            AddHandler Tick.Tick, Sub()
                                      If Not Lock.Visible Then Return
                                      If Not Typed Then
                                          Typed = True
                                          Find(Of Control)(Lock, "TxtPin").Text = Text
                                          Lock.BeginInvoke(New MethodInvoker(Sub() Find(Of Ixleza.Controls.IStandardButton)(Lock, "BtnOK").PerformClick()))
                                          Return
                                      End If
                                      Dim Msg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot Lock AndAlso f.Modal AndAlso f.Visible)
                                      If Msg Is Nothing Then Return
                                      Tick.Stop()
                                      Msg.Close()
                                      Lock.BeginInvoke(New MethodInvoker(Sub() Find(Of Ixleza.Controls.IStandardButton)(Lock, "BtnStorno").PerformClick()))
                                  End Sub
            Tick.Start()
            Try
                Return Lock.ShowDialog()
            Finally
                Tick.Dispose()
            End Try
        End Using
    End Function

    <Fact>
    Public Sub LockWindowOpensAgainWithTheUsersPin()
        Assert.Equal(DialogResult.OK, Unlock(CStr(Pin)))
    End Sub

    <Fact>
    Public Sub LockWindowRefusesAnotherPin()
        Assert.Equal(DialogResult.Cancel, Unlock(CStr(Pin + 1)))
    End Sub

    ''' <summary>
    ''' The telephone lines pane on a SitelNetcom4Proxy exchange (setting 200002001): the user's line
    ''' may barge in, line 202 is in a call. Once the phone settings change, Barge on line 202 asks
    ''' the exchange to barge in.
    ''' </summary>
    <Fact>
    Public Sub PhoneLinesBargeRequestsABarge()
        Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=200002001; INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (200002001, N'4')")
        Dim Own = CInt(Value("INSERT INTO NETCOM_PhoneLines (Line_Num, PbxType, Is_Active, CanBarge, Current_StateID) VALUES (N'201', 4, 1, 1, 0); SELECT SCOPE_IDENTITY()"))
        Value("INSERT INTO NETCOM_PhoneLines (Line_Num, PbxType, Is_Active, CallID, Current_StateID, CallStart) VALUES (N'202', 4, 1, 7, 3, getdate())")
        Dim State = Core.CoreProperties.CoreInfo.State
        Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.NormalStart
        Core.CurrentConnection.mdCurrent.User.IDPhoneLine = Own
        Try
            Using Host As New Form, Pane As New IxleZa._7.Client.dpPhoneLines With {.Dock = DockStyle.Fill}
                Host.Controls.Add(Pane)
                Host.Show()
                Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.phonePhoneSettingsChanged)
                Application.DoEvents()
                Dim Grid = Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(Pane, "DockingPanesGrid1")
                Grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CStr(r.Cells("Line_Num").Value) = "202").Selected = True
                Application.DoEvents()
                Dim Bar = DirectCast(GetType(IxleZa._7.Client.dpPhoneLines).GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Pane), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
                Assert.True(Bar.Tools("Barge").SharedProps.Enabled)
                GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {Bar.Tools("Barge")})
                Assert.Equal("Barge", CStr(Value("SELECT Request FROM PHONE_CallRequests WHERE Line=@ID AND Target=N'202'", Own)))
            End Using
        Finally
            Core.CoreProperties.CoreInfo.State = State
            Core.CurrentConnection.mdCurrent.User.IDPhoneLine = -1
            Value("DELETE FROM PHONE_CallRequests WHERE Line=@ID; DELETE FROM NETCOM_PhoneLines WHERE Line_Num IN (N'201', N'202'); DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=200002001", Own)
        End Try
    End Sub
End Class
