' Dialogs for the logged-in user's own settings: which alert windows appear, and changing the
' password. Both take the current user from CurrentConnection.mdCurrent.User. The password changer
' checks the stored password, then ChybaHesla, then the confirmation, before writing. ChybaHesla
' is the shared password rule, and the user list also calls it when saving users.
Namespace NETCore.Users.PersonalSettings
''' <summary>
''' Osobni nastaveni prihlaseneho uzivatele.
''' </summary>
Public Class UI
    ''' <summary>
    ''' Otevre oddil nastaveni; oddil alerts: ktera informacni okna se uzivateli zobrazuji.
    ''' </summary>
    Public Shared Sub ShowPersonalSetting(Optional ByVal Section As Enums.PersonalSettingSectionList = Enums.PersonalSettingSectionList.alerts)
        ' Each Options entry pairs an alert setting ID with its caption. The list order sets the
        ' checkbox order and the Boxes index used when saving.
        Dim IDUser As Integer = Core.CurrentConnection.mdCurrent.User.ID
        Dim Options As New List(Of KeyValuePair(Of Integer, String)) From {
            New KeyValuePair(Of Integer, String)(Settings.User.Alerts.SET_OnUserLogin, "Přihlášení uživatele"),
            New KeyValuePair(Of Integer, String)(Settings.User.Alerts.SET_OnPublicMessage, "Nová zpráva"),
            New KeyValuePair(Of Integer, String)(Settings.User.Alerts.SET_OnPartnerLogin, "Přihlášení partnera")}
        Using f As New Form
            f.Text = "Informační okna"
            f.FormBorderStyle = FormBorderStyle.FixedDialog
            f.StartPosition = FormStartPosition.CenterScreen
            ' The height grows by 26 pixels per option. With three options it is 40 + 78 = 118,
            ' which leaves room for the OK button at 10 + 78 = 88.
            f.ClientSize = New Size(260, 40 + Options.Count * 26)
            Dim Boxes As New List(Of CheckBox)
            For i As Integer = 0 To Options.Count - 1
                Dim cb As New CheckBox With {.Text = Options(i).Value, .Location = New Point(12, 8 + i * 26), .AutoSize = True}
                ' Any key other than the first two reads the partner-login flag, so each added
                ' option needs its own Case.
                Select Case Options(i).Key
                    Case Settings.User.Alerts.SET_OnUserLogin : cb.Checked = Settings.User.Alerts.Alert_OnUserLogin(IDUser)
                    Case Settings.User.Alerts.SET_OnPublicMessage : cb.Checked = Settings.User.Alerts.Alert_OnPublicMessage(IDUser)
                    Case Else : cb.Checked = Settings.User.Alerts.Alert_OnPartnerLogin(IDUser)
                End Select
                Boxes.Add(cb)
                f.Controls.Add(cb)
            Next
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(174, 10 + Options.Count * 26)}
            f.Controls.Add(ok)
            f.AcceptButton = ok
            ' Closing without OK saves nothing. After OK, the flag of every option is written,
            ' whether it changed or not.
            If f.ShowDialog() = DialogResult.OK Then
                For i As Integer = 0 To Options.Count - 1
                    Settings.User.Alerts.WriteFlag(Options(i).Key, IDUser, Boxes(i).Checked)
                Next
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Zmena hesla prihlaseneho uzivatele: stare heslo, nove heslo a jeho potvrzeni. Nove heslo
    ''' se zapise do jeho uctu (UZIVATELE_Ucty.Heslo) tak, jak jej porovnava prihlaseni (013).
    ''' </summary>
    Public Shared Sub ShowPasswordChanger()
        Dim Hodnoty As Dictionary(Of String, Object) = EditorZaznamu.Upravit(Nothing, "Změna hesla", New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("HesloStare", "Současné heslo", EditorZaznamu.TypPole.Heslo),
            New EditorZaznamu.Pole("HesloNove", "Nové heslo", EditorZaznamu.TypPole.Heslo),
            New EditorZaznamu.Pole("HesloPotvrzeni", "Potvrzení hesla", EditorZaznamu.TypPole.Heslo)}, Nothing)
        ' Nothing means the editor was cancelled, so no message is shown.
        If Hodnoty Is Nothing Then Exit Sub
        Dim Nove As String = CStr(Hodnoty("HesloNove"))
        Dim Chyba As String = ""
        Dim cm As New SqlCommand("SELECT Heslo FROM UZIVATELE_Ucty WHERE ID=@ID", Database.Connection)
        Try
            ' The account row is looked up by IDAccount, the account ID, not the person ID.
            cm.Parameters.AddWithValue("@ID", Core.CurrentConnection.mdCurrent.User.IDAccount)
            ' The stored password is trimmed but the typed one is not, so " abc" typed against a
            ' stored "abc" fails.
            If Trim(cm.ExecuteScalar & "") <> CStr(Hodnoty("HesloStare")) Then
                Chyba = "Současné heslo není správné."
            ElseIf ChybaHesla(Nove) <> "" Then
                Chyba = ChybaHesla(Nove)
            ElseIf Nove <> CStr(Hodnoty("HesloPotvrzeni")) Then
                Chyba = "Nové heslo a jeho potvrzení se liší."
            Else
                ' The same command is reused: @ID is already set, so only @Heslo is added.
                cm.CommandText = "UPDATE UZIVATELE_Ucty SET Heslo=@Heslo WHERE ID=@ID"
                cm.Parameters.AddWithValue("@Heslo", Nove)
                cm.ExecuteNonQuery()
            End If
        Finally
            Database.Close(cm)
        End Try
        ' Reached only when no exception occurred; an empty Chyba means the update ran.
        Ixleza.Controls.UI.MsgboxTranslated(If(Chyba = "", "Heslo bylo změněno.", Chyba), If(Chyba = "", MsgBoxStyle.Information, MsgBoxStyle.Exclamation), "Změna hesla", "")
    End Sub

    ''' <summary>
    ''' Prihlaseni (013) porovnava napsane heslo (nejvyse 30 znaku) s ulozenym bez okrajovych mezer;
    ''' heslo, ktere se tak neshoduje, nebo prazdne vrati popis chyby, jinak "".
    ''' </summary>
    Friend Shared Function ChybaHesla(ByVal Heslo As String) As String
        ' Trim of Nothing gives an empty string, so Nothing is rejected before Length is read. "
        ' abc" fails because trimming changes it, and a 31-character password fails the next test.
        If Trim(Heslo).Length = 0 OrElse Trim(Heslo) <> Heslo Then Return "Heslo nesmí být prázdné ani začínat či končit mezerou."
        If Heslo.Length > 30 Then Return "Heslo může mít nejvýše 30 znaků."
        Return ""
    End Function
End Class
End Namespace
