' Dialog for editing the sync server login and the database connection settings. The constructor
' copies the values into the text boxes. The closing handler writes the edited text back into
' Configuration only when the dialog result is OK. The caller reads the result from Configuration.
Imports Core.IxlezaSyncManagerConfiguration
''' <summary>
''' Formular pro konfiguraci spojeni na sync server s uzivatelem
''' </summary>
Public Class frmConectionConfig
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Kofigurace e spojenim na Sync server
    ''' </summary>
    Public Property Configuration() As Core.IxlezaSyncManagerConfiguration.ConnectionConfiguration
    Public Sub New(ByVal cfg As Core.IxlezaSyncManagerConfiguration.ConnectionConfiguration)
        InitializeComponent()
        ' Configuration must be assigned before the text boxes are filled, because each field is
        ' read through it.
        Me.Configuration = cfg
        TxtLogin.Text = Me.Configuration.SyncServerLogin
        txtPwd.Text = Me.Configuration.SyncServerPwd
        txtDBServer.Text = Me.Configuration.Server
        txtDBLogin.Text = Me.Configuration.User
        txtDBPwd.Text = Me.Configuration.Pwd
        txtDBName.Text = Me.Configuration.Database
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' DialogResult is set before Close so the FormClosing handler sees OK and saves the edits.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmConectionConfig_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any other result, such as Cancel from Storno, leaves Configuration as it was given.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Configuration.SyncServerLogin = TxtLogin.Text
            Configuration.SyncServerPwd = txtPwd.Text
            Configuration.Server = txtDBServer.Text
            Configuration.User = txtDBLogin.Text
            Configuration.Pwd = txtDBPwd.Text
            Configuration.Database = txtDBName.Text
        End If
    End Sub

End Class
