Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>What the screens' tests share: one value read from the database, a control found by name, message boxes closed.</summary>
Public Module TestHelpers
    Public Function Value(Sql As String, Optional ID As Integer = 0) As Object
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Sql, cn)
            cm.Parameters.AddWithValue("@ID", ID)
            Return cm.ExecuteScalar()
        End Using
    End Function

    Public Function Find(Of T As Control)(c As Control, Name As String) As T
        Return CType(c.Controls.Find(Name, True).First(), T)
    End Function

    ''' <summary>A started timer that closes each message box the screens show (other than the dialog Except) and adds its text to Messages.</summary>
    Public Function CloseBoxes(Messages As List(Of String), Optional Except As Form = Nothing) As Timer
        Dim Tick As New Timer With {.Interval = 100}
        AddHandler Tick.Tick, Sub()
                                  Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso x IsNot Except)
                                  If Dlg Is Nothing Then Return
                                  Dim Text = Dlg.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                  Messages.Add(If(Text Is Nothing, Dlg.Text, CStr(Text.GetValue(Dlg))))
                                  Dlg.Close()
                              End Sub
        Tick.Start()
        Return Tick
    End Function

    Private Start As IxleZa._7.Client.IxlezaApplicationFramework.IxlezaAppFramework

    ''' <summary>
    ''' 020's main window, as IxlezaAppFramework.LogIn builds it after the login of the seeded user
    ''' (behind the licence check, StartFixture): one for the run, made again if a test closed it.
    ''' </summary>
    Public ReadOnly Property MainWindow As IxleZa._7.Client.MainForm
        Get
            CzechCulture()
            If Not Stands() Then LogIn()
            Return CType(Window, IxleZa._7.Client.MainForm)
        End Get
    End Property

    ''' <summary>The captions of the error boxes that the last LogIn showed.</summary>
    Public ReadOnly StartErrors As New List(Of String)

    ''' <summary>
    ''' The start behind the licence check: 020's own LogIn, the login dialog answered with the
    ''' seeded user's name and password. Once a main window stands, the user logs off and in again
    ''' (ExitApplication, as the window's LogOut tool does). Error boxes are shown and noted
    ''' meanwhile.
    ''' </summary>
    Public Function LogIn() As IxleZa._7.Client.MainForm
        ' The start sets the connect window's language (English) before it logs in.
        Dim Language = Ixleza.Controls.TSaver.ActiveLanguage
        If Language = Ixleza.Controls.TSaver.Languages._NA Then Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.en
        Dim Driver As New StartTests.DialogDriver("admin", "admin")
        Core.[Shared].ErrorHandler.IsUiEnabled = True
        Try
            If Not Stands() Then
                Start = New IxleZa._7.Client.IxlezaApplicationFramework.IxlezaAppFramework
                IxleZa._7.Client.IxlezaApplicationFramework.AppFramework.ActiveFramework = Start
                Driver.Answer(Sub() Start.GetType.GetMethod("LogIn", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Start, Nothing))
                ' Mono's MDI throws when ChildClose takes a closed child out of the window
                ' (MdiWindowManager); the error goes to the error handler instead of ending the run.
                AddHandler Application.ThreadException, Sub(s, e) Core.NETCore.UI.ErrorHandler.HandleErr(e.Exception, MethodBase.GetCurrentMethod)
            Else
                Driver.Answer(Sub() Start.ExitApplication(True))
            End If
        Finally
            Core.[Shared].ErrorHandler.IsUiEnabled = False
            Ixleza.Controls.TSaver.ActiveLanguage = Language
        End Try
        StartErrors.Clear()
        StartErrors.AddRange(Driver.Boxes)
        Return MainWindow
    End Function

    Private Function Stands() As Boolean
        Return Start IsNot Nothing AndAlso Window IsNot Nothing AndAlso Not CType(Window, Form).IsDisposed
    End Function

    Private ReadOnly Property Window As Core.NETCore.UserInterface.IMainForm
        Get
            Return CType(Start.GetType.GetField("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Start), Core.NETCore.UserInterface.IMainForm)
        End Get
    End Property

    ''' <summary>
    ''' The Czech culture of the run (LANG=cs_CZ.UTF-8) as the framework defines it: Mono's cs-CZ
    ''' has an empty NaN symbol, so that an empty text reads as a number there (IsNumeric("") True,
    ''' CInt("") an overflow). The thread that asks, and threads to come, get cs-CZ with "NaN".
    ''' </summary>
    Public Sub CzechCulture()
        Dim C = Globalization.CultureInfo.CurrentCulture
        If C.Name <> "cs-CZ" OrElse C.NumberFormat.NaNSymbol <> "" Then Return
        C = CType(C.Clone, Globalization.CultureInfo)
        C.NumberFormat.NaNSymbol = "NaN"
        Globalization.CultureInfo.DefaultThreadCurrentCulture = C
        Threading.Thread.CurrentThread.CurrentCulture = C
    End Sub

    ''' <summary>
    ''' Runs Action with the error handler's boxes shown, as the program shows them; returns the text
    ''' of each message box, which is closed. Any other modal window that Action opens goes to Krok.
    ''' </summary>
    Public Function ErrorBoxes(Action As Action, Optional Krok As Action(Of Form) = Nothing) As List(Of String)
        Dim Texts As New List(Of String), Done As New List(Of Form)
        Core.[Shared].ErrorHandler.IsUiEnabled = True
        Try
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not Done.Contains(x))
                                          If Dlg Is Nothing Then Return
                                          Done.Add(Dlg)
                                          If Dlg.GetType.Name = "MessageBoxForm" Then
                                              Texts.Add(CStr(Dlg.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dlg)))
                                              Dlg.Close()
                                          ElseIf Krok IsNot Nothing Then
                                              Dlg.BeginInvoke(New MethodInvoker(Sub() Krok(Dlg)))
                                          End If
                                      End Sub
                Tick.Start()
                Action()
                Application.DoEvents()
            End Using
        Finally
            Core.[Shared].ErrorHandler.IsUiEnabled = False
        End Try
        Return Texts
    End Function

    ''' <summary>Runs Action in Mono's own cs-CZ number data (an empty NaN symbol), as the program runs.</summary>
    Public Sub MonoCulture(Action As Action)
        Dim Cisla = Globalization.CultureInfo.CurrentCulture.NumberFormat
        Cisla.NaNSymbol = ""
        Try
            Action()
        Finally
            Cisla.NaNSymbol = "NaN"
        End Try
    End Sub
End Module
