Imports System.IO
Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' The start of the program as IxlezaAppFramework runs it: connect through the connect file
''' (047), set the connection and the licence on CurrentConnection, open the shared database and
''' load the configuration. The licence check itself stops the program (no licence is issued
''' here); the tests begin behind it.
''' </summary>
Public Class StartFixture
    Public ReadOnly ConnectFilePath As String
    Public ReadOnly Response As Core.DBConnector.DBConnector.ConnectResponse

    Public Sub New()
        CzechCulture()
        ' One file per test run: runs of other worktrees at the same time point at their own ports.
        ConnectFilePath = Path.Combine(Path.GetTempPath(), "ixleza-tests-" & Diagnostics.Process.GetCurrentProcess.Id & ".ns")
        StandInConnectFile.Write(ConnectFilePath)
        Response = Core.DBConnector.DBConnector.ConnectToServer(ConnectFilePath)
        If Response.Result <> Core.DBConnector.DBConnector.ConnectResult.ConnectedToServer Then Return

        Core.CurrentConnection.mdCurrent.SetConnection(Response.ADODB, Response.ActiveConnectFile, Response.ActiveConnectFile.Pooling)
        Core.CurrentConnection.mdCurrent.SetConnectionFiles(Response.ADODBFiles)
        Core.CurrentConnection.mdCurrent.SetLicence(Core.NETCore.Licencing.Licence.LoadLicence)
        With Response.ActiveConnectFile
            Core.[Shared].Database.InitDatabase(.DBServerName, .DBDatabaseName, .DBUserName, .DBUserPwd, "", .Pooling, .PoolMinSize, .PoolMaxSize)
        End With
        Core.Config.Configuration.LoadConfiguration()
        ' No error message box: nobody would close it.
        Core.[Shared].ErrorHandler.InitHandler(False, False, False)
    End Sub
End Class

<CollectionDefinition("Start")>
Public Class StartCollection
    Implements ICollectionFixture(Of StartFixture)
End Class

<Collection("Start")>
Public Class StartTests
    Private ReadOnly F As StartFixture

    Public Sub New(Fixture As StartFixture)
        F = Fixture
    End Sub

    <Fact>
    Public Sub ConnectFileReachesTheServer()
        Assert.Equal(Core.DBConnector.DBConnector.ConnectResult.ConnectedToServer, F.Response.Result)
        Assert.Equal(StandInConnectFile.Database, F.Response.ActiveConnectFile.DBDatabaseName)
    End Sub

    <Fact>
    Public Sub NoLicenceIsLoaded()
        Assert.False(Core.CurrentConnection.mdCurrent.Licence.LicenceLoaded)
    End Sub

    <Fact>
    Public Sub SeededUserLogsIn()
        Dim Resp = LogIn(SeededUser, SeededPassword)
        Assert.Equal(LoginResponseTypes.UserLogedIn, Resp.Response)
        Assert.Equal(SeededUserID, Resp.User.ID)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Dim Dialog As New DialogDriver(SeededUser, "not-" & SeededPassword)
        Dim Resp = Dialog.Run()
        Assert.Equal(LoginResponseTypes.AccesDenied, Resp.Response)
        ' The dialog kept itself open and emptied the password, as 013 does for a wrong password.
        Assert.True(Dialog.StayedOpen)
        Assert.Equal("", Dialog.PasswordAfterRefusal)
    End Sub

    <Fact>
    Public Sub EmptyNameIsRefused()
        Dim Dialog As New DialogDriver("", SeededPassword)
        Dim Resp = Dialog.Run()
        Assert.Equal(LoginResponseTypes.AccesDenied, Resp.Response)
        Assert.True(Dialog.StayedOpen)
        ' The password is kept: an empty name is refused before the password is checked.
        Assert.Equal(SeededPassword, Dialog.PasswordAfterRefusal)
    End Sub

    <Fact>
    Public Sub SaveLogInAndLogOutRecordTheSession()
        ' The seeded user as the login dialog sets it.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(SeededUserID, SeededUserID, -1, "Admin", "", True, SeededPassword, 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Dim App = Core.NETCore.Licencing.UI.AppType.AP_IXLEZA
        ' A process keeps one session: the one that the start (LogIn) recorded ends first.
        Core.NETCore.Users.User.SaveLogOut()
        Dim Before As Integer = Core.NETCore.Licencing.UI.GetTotalUserOnline(App)

        Core.NETCore.Users.User.SaveLogIn()
        Assert.True(Core.NETCore.Licencing.UI.IsUserLoggedIn(SeededUserID, App))
        Assert.Equal(Before + 1, Core.NETCore.Licencing.UI.GetTotalUserOnline(App))

        Core.NETCore.Users.User.SaveLogOut()
        Assert.Equal(Before, Core.NETCore.Licencing.UI.GetTotalUserOnline(App))
    End Sub

    <Fact>
    Public Sub SessionTakesTheUsersCentreAndWarehouse()
        Dim Session As New Core.CurrentConnection.CurrentSessionInfo(Core.NETCore.Users.User.IDStredisko(SeededUserID), Core.NETCore.Users.User.IDSklad(SeededUserID))
        Assert.Equal(SeededCentreID, Session.IDStredisko)
        Assert.Equal(SeededWarehouseID, Session.IDSklad)
    End Sub

    <Fact>
    Public Sub LogInShowsTheMainWindowWithTheUsersFavourites()
        Dim Before = MainWindow
        Core.NETCore.UserInterface.MainForm.SetNew(Nothing)
        Core.NETCore.Logistics.Logistics.SetNew(Nothing)
        ' The user logs off and in again: LogIn runs the whole start once more.
        Dim Window = TestHelpers.LogIn()
        Assert.Empty(StartErrors)
        Assert.True(Before.IsDisposed)
        Assert.Equal(SeededUserID, Core.CurrentConnection.mdCurrent.User.ID)
        Assert.True(Window.Visible)
        ' The seeded favourite (db/90_seed.sql) on the favourites menu.
        Dim Bar = CType(GetType(IxleZa._7.Client.MainForm).GetProperty("toolbarNavigation", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Window), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        Dim Favourites = CType(Bar.Tools("pmOblibene"), Infragistics.Win.UltraWinToolbars.PopupMenuTool)
        Assert.Equal("Systém : Číselníky", Favourites.Tools("CISELNIKY_FAV").SharedProps.Caption)
        ' MapClasses done: its first holder and its last.
        Assert.Same(Window, Core.NETCore.UserInterface.MainForm.GetNew)
        Assert.IsType(Of Ixleza._7.Logistics.PCL)(Core.NETCore.Logistics.Logistics.GetNew)
    End Sub

#Region "Login dialog"
    Const SeededUser As String = "admin"
    Const SeededPassword As String = "admin"
    Const SeededUserID As Integer = 1
    Const SeededCentreID As Integer = 1
    Const SeededWarehouseID As Integer = 1

    Private Function LogIn(Name As String, Password As String) As Core.Login.Login.LoginReponse
        Return New DialogDriver(Name, Password).Run()
    End Function

    ''' <summary>
    ''' Types the name and password into 013's login dialog and presses OK, as a user would. A
    ''' refusal shows a message and keeps the dialog open: the message is closed, what the dialog
    ''' did is noted and the dialog is cancelled.
    ''' </summary>
    Friend Class DialogDriver
        Private ReadOnly Name As String
        Private ReadOnly Password As String
        Private Step_ As Integer = 0
        Private WithEvents Tick As New Timer With {.Interval = 150}
        Public StayedOpen As Boolean = False
        Public PasswordAfterRefusal As String = Nothing
        Public ReadOnly Boxes As New List(Of String)

        Public Sub New(Name As String, Password As String)
            Me.Name = Name
            Me.Password = Password
        End Sub

        Public Function Run() As Core.Login.Login.LoginReponse
            Dim Resp As Core.Login.Login.LoginReponse
            Answer(Sub() Resp = Core.Login.Login.LogInIxleza(F_ConnectFile, Ixleza.Controls.TSaver.Languages.cs))
            Return Resp
        End Function

        ''' <summary>Runs Start, which opens the login dialog, while the dialog is answered.</summary>
        Public Sub Answer(Start As Action)
            Tick.Start()
            Try
                Start()
            Finally
                Tick.Stop()
                Tick.Dispose()
            End Try
        End Sub

        Private Shared ReadOnly Property F_ConnectFile As Core.DBConnector.DBConnector.ConnectFile
            Get
                Return Core.CurrentConnection.mdCurrent.ConnectFile
            End Get
        End Property

        Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
            Dim Dlg As Form = FindForm(Function(f) TypeOf f Is Core.Login.dlgLogin)
            Dim Other As Form = FindForm(Function(f) Not TypeOf f Is Core.Login.dlgLogin AndAlso f.Modal AndAlso f.Visible)
            Select Case Step_
                Case 0
                    If Dlg Is Nothing OrElse Not Dlg.Visible Then Return
                    Dlg.Controls.Find("txtJmeno", True)(0).Text = Name
                    Dlg.Controls.Find("txtHeslo", True)(0).Text = Password
                    Step_ = 1
                    ' Posted, so that a refusal's message box runs after this tick and the timer
                    ' can close it.
                    Dlg.BeginInvoke(New MethodInvoker(Sub() Dlg.DialogResult = DialogResult.OK))
                Case 1
                    ' A message box: a refusal's, open over the dialog, or, once the user is in, an
                    ' error box of the start that follows the login (noted by its caption).
                    If Other Is Nothing Then Return
                    If Dlg Is Nothing OrElse Not Dlg.Visible Then Boxes.Add(Other.Text)
                    Other.Close()
                    If Dlg IsNot Nothing AndAlso Dlg.Visible Then Step_ = 2
                Case 2
                    If Dlg Is Nothing Then Return
                    StayedOpen = Dlg.Visible
                    PasswordAfterRefusal = Dlg.Controls.Find("txtHeslo", True)(0).Text
                    Step_ = 3
                    Dlg.DialogResult = DialogResult.Cancel
            End Select
        End Sub

        Private Shared Function FindForm(Match As Func(Of Form, Boolean)) As Form
            For Each f As Form In Application.OpenForms
                If Match(f) Then Return f
            Next
            Return Nothing
        End Function
    End Class
#End Region

End Class
