Imports System.Windows.Forms
Imports Core.Login.Enums

''' <summary>
''' 020's own screens that are in the build (the main window is not yet): the Lock tool's window
''' (FrmLock), opened as MainForm.LockSystem opens it, lets the user back in with the PIN only.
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
End Class
