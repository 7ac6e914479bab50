' Shows a fixed modal About box, built in code each time it is called.
Namespace NETCore.Help
''' <summary>
''' Napoveda: okno O aplikaci.
''' </summary>
Public Class UI
    ''' <summary>
    ''' Okno O aplikaci: nazev a verze programu, databaze, ke ktere je pripojen, a prihlaseny
    ''' uzivatel.
    ''' </summary>
    Public Shared Sub ShowAbout()
        ' GetEntryAssembly can be Nothing when the process has no managed entry point; the version
        ' then comes from this library instead.
        Dim Program As Reflection.Assembly = If(Reflection.Assembly.GetEntryAssembly, Reflection.Assembly.GetExecutingAssembly)
        Dim Databaze As String = ""
        Dim cf As Core.DBConnector.DBConnector.ConnectFile = CurrentConnection.mdCurrent.ConnectFile
        ' Shown as database (server); with no connect file the line stays empty after its label.
        If cf IsNot Nothing Then Databaze = cf.DBDatabaseName & " (" & cf.DBServerName & ")"
        Dim Uzivatel As String = ""
        If CurrentConnection.mdCurrent.User IsNot Nothing Then Uzivatel = CurrentConnection.mdCurrent.User.UserName
        ' Using disposes the form, since a form shown with ShowDialog is not disposed when it
        ' closes.
        Using f As New Form
            f.Name = "frmAbout"
            f.Text = "O aplikaci"
            f.FormBorderStyle = FormBorderStyle.FixedDialog
            f.StartPosition = FormStartPosition.CenterScreen
            f.MinimizeBox = False : f.MaximizeBox = False : f.ShowInTaskbar = False
            f.ClientSize = New Size(360, 150)
            Dim Info As New Label With {.Name = "LblInfo", .Location = New Point(12, 12), .Size = New Size(336, 90),
                .Text = "IxleZa" & vbCrLf & "Verze " & Program.GetName.Version.ToString & vbCrLf & vbCrLf &
                        "Databáze: " & Databaze & vbCrLf & "Uživatel: " & Uzivatel}
            Dim ok As New Button With {.Name = "BtnOK", .Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(273, 115)}
            f.Controls.AddRange(New Control() {Info, ok})
            ' Enter or the OK button closes the dialog through the button's DialogResult.
            f.AcceptButton = ok
            f.ShowDialog()
        End Using
    End Sub
End Class
End Namespace
