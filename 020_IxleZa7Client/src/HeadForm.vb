' Hidden host window for the application. It has no border, stays out of the taskbar and is moved
' off-screen at zero size on Load. It turns its Load and FormClosing into the ApplicationStartUp
' and ApplicationExit events, and any exception during start-up goes out as ApplicationError.
Imports System.Windows.Forms
Imports Core

Friend Class HeadForm
    Inherits Form

    Protected Overrides ReadOnly Property CreateParams() As CreateParams

        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Tool windows are left out of the Alt+Tab list.
            cp.ExStyle = (cp.ExStyle Or &H80)  ' Turn on WS_EX_TOOLWINDOW 128
            Return cp
        End Get

    End Property

    Public Sub New()

        ' Tento prvek nastaví tvář kterou by formulář měl odpovídat.
        Me.ShowInTaskbar = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.ShowIcon = False
        Me.Text = String.Empty
        Me.ControlBox = False
        Me.SetVisibleCore(False)

    End Sub

    Public Event ApplicationStartUp()
    Public Event ApplicationExit()
    Public Event ApplicationError(ByVal Ex As Exception)

    Private Sub HeadForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent ApplicationExit()
    End Sub

    Private Sub HeadForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Location = New Drawing.Point(-10000, -10000)
            Me.Size = New Drawing.Size(0, 0)
            ' Start-up handlers run inside this Try, so an exception anywhere in them is reported
            ' through ApplicationError rather than escaping Load.
            RaiseEvent ApplicationStartUp()
        Catch ex As Exception
            RaiseEvent ApplicationError(ex)
        End Try
    End Sub
End Class
