' Shows a login dialog where the user picks either name-and-password or contactless card login,
' with the last used login type and user name restored from saved settings. Pressing OK closes the
' form, and the FormClosing handler then runs ValidateForm, which looks up the login among
' non-archived users and compares the password. On a match, SetUser loads the account into an
' ActiveUser exposed through User. On any failure the close is cancelled so the dialog stays open.
' SetTlacitka switches the visible controls to suit the selected login type.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.Login

Public Class LoginFormV9
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Stays False while the constructor fills and preselects the combo, so the ValueChanged
    ''' handlers skip SetTlacitka until the constructor calls it itself.
    ''' </summary>
    Private Loaded As Boolean = False
    Private KodKarty As String = "neni"

    ''' <summary>
    ''' Remains Nothing unless a name/password validation succeeds and SetUser runs.
    ''' </summary>
    Private iUser As ActiveUser = Nothing
    Public ReadOnly Property User() As ActiveUser
        Get
            Return iUser
        End Get
    End Property


    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Exclusive = Ixleza.Controls.IForm.ExclusivityLevel.Containment ' povolit mene prvku v dialogu, jinak se rozhodi sirka v databindech

        ' The items are added in the order name/password, then card, and the SelectedIndex values
        ' 0 and 1 below depend on that order.
        Me.CboZpusobPrihlaseni.Items.Add(Core.Login.Enums.LoginTypes.NamePassword, Ixleza.Controls.TSaver.TranslateObject("LOGINDIALOG", "Core.Login.Enums.LoginTypes.NamePassword", "Jméno a heslo"))
        Me.CboZpusobPrihlaseni.Items.Add(Core.Login.Enums.LoginTypes.Card, Ixleza.Controls.TSaver.TranslateObject("LOGINDIALOG", "Core.Login.Enums.LoginTypes.Card", "Bezkontaktní karta"))

        ' The stored value is read as text and converted with Val, and a missing setting falls
        ' back to name/password. A stored value that matches neither case leaves the selection
        ' untouched.
        Select Case CInt(Val(GetSetting("SYNAPTIC", "LOGINDLG", "LastUserLoginType", Enums.LoginTypes.NamePassword)))
            Case Enums.LoginTypes.NamePassword
                CboZpusobPrihlaseni.SelectedIndex = 0
            Case Enums.LoginTypes.Card
                CboZpusobPrihlaseni.SelectedIndex = 1
        End Select
       
        ' Add any initialization after the InitializeComponent() call.
        txtJmeno.Text = GetSetting("SYNAPTIC", "LOGINDLG", "LastUser", "")

        Loaded = True

        SetTlacitka()

    End Sub


    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Focus is placed only in name/password mode: on the password box when a remembered name
        ' was filled in, otherwise on the name box.
        If CboZpusobPrihlaseni.SelectedItem.DataValue = Core.Login.Enums.LoginTypes.NamePassword Then
            If Len(txtJmeno.Text) > 0 Then
                txtHeslo.Focus()
            Else
                txtJmeno.Focus()
            End If
        End If

    End Sub

    Private Sub dlgLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only an OK result is validated, so Cancel or closing the window shuts the form without
        ' checks.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() = False Then
                    ' Resetting the result and cancelling the close keeps the dialog open for
                    ' another attempt.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                Else
                    ' The settings are saved only after successful validation, so the next dialog
                    ' opens with this login type and name.
                    SaveSetting("SYNAPTIC", "LOGINDLG", "LastUserLoginType", CStr(cboZpusobPrihlaseni.SelectedItem.DataValue))
                    SaveSetting("SYNAPTIC", "LOGINDLG", "LastUser", txtJmeno.Text)
                End If
        End Select
    End Sub

    Private Function ValidateForm() As Boolean

        ' Matches the account by its login and keeps only users whose archive flag is null or 0.
        ' The login is passed as a parameter.
        Dim cmdReadAccount As New SqlClient.SqlCommand("SELECT UZIVATELE_Ucty.ID, UZIVATELE_Ucty.Heslo FROM UZIVATELE_Ucty with (nolock) JOIN UZIVATELE with (nolock) ON UZIVATELE_Ucty.ID_Uzivatel=UZIVATELE.ID WHERE  UZIVATELE_Ucty.Login = @Login and isnull(UZIVATELE.Archivace,0)=0 ", Core.Login.Login.Connection)
        cmdReadAccount.Parameters.AddWithValue("@Login", txtJmeno.Text)
        Dim drAccount As SqlClient.SqlDataReader = Nothing

        Try

            ' The card case has no statements, so card mode returns True without a database check,
            ' and User stays unset.
            Select Case CInt(CboZpusobPrihlaseni.SelectedItem.DataValue)
                Case Enums.LoginTypes.NamePassword

                    'Kontrola prádzdnosti jména
                    If Len(Trim(txtJmeno.Text)) = 0 Then
                        UI.MsgboxTranslated(TSaver.TranslateObject(Me.Name.ToString, "UserNameNotWritten", "Není zadáno jméno uživatele"), MsgBoxStyle.Information)
                        txtJmeno.Focus()
                        Return False
                    End If

                    'Kontrola prádzdnosti hesla
                    If Len(Trim(txtHeslo.Text)) = 0 Then
                        UI.MsgboxTranslated(TSaver.TranslateObject(Me.Name.ToString, "UserPwdNotWritten", "Není zadáno heslo uživatele"), MsgBoxStyle.Information)
                        txtHeslo.Focus()
                        Return False
                    End If

                    'načteme účet z databáze
                    drAccount = cmdReadAccount.ExecuteReader

                    ' Only the first matching row is used.
                    If drAccount.Read = True Then   'načteme účet

                        'kontrola hesla
                        If Trim(drAccount("Heslo") & "") = txtHeslo.Text Then
                            'komu byl udělen přístup...
                            SetUser(Val(drAccount("ID") & ""))

                        Else   'špatné heslo ..
                            UI.MsgboxTranslated(TSaver.TranslateObject(Me.Name.ToString, "IncorrectPws", "Heslo není správné"), MsgBoxStyle.Information)
                            ' Both the wrong-password and the unknown-login paths clear the
                            ' password box and keep the name.
                            txtHeslo.Text = ""
                            Return False
                        End If

                    Else 'účet nebyl nalezen ..
                        UI.MsgboxTranslated(TSaver.TranslateObject(Me.Name.ToString, "IncorrectLogin", "Jméno nebo heslo není správné"), MsgBoxStyle.Information)
                        txtHeslo.Text = ""
                        Return False
                    End If

                Case Enums.LoginTypes.Card

            End Select

            Return True

        Catch ex As Exception
            ' After the message, the function falls through without a Return, so it yields False
            ' and the close is cancelled.
            UI.MsgboxTranslated(ex.ToString, MsgBoxStyle.Exclamation, System.Reflection.MethodInfo.GetCurrentMethod.Name.ToString)
        Finally
            ' Runs on every exit, including the early Returns, when drAccount is still Nothing.
            Core.Login.Login.Close(drAccount, cmdReadAccount)
        End Try

    End Function

    ''' <summary>
    ''' Builds the ActiveUser for an account ID already matched in ValidateForm, while
    ''' ValidateForm's reader is still open.
    ''' </summary>
    Private Sub SetUser(ByVal IDAccount As Integer)

        ' The full name joins titles, first name and surname with single spaces and trims only the
        ' ends. For example, a missing first name gives "Ing.  Novak" with a double space. Skupina
        ' is the Login of the account row that ID_Skupina points to, found by a LEFT JOIN, so an
        ' account without a group still returns a row. The account ID is an Integer inserted
        ' directly into the text.
        Dim cmdDataUser As New SqlClient.SqlCommand("SELECT     RTRIM(LTRIM(isnull(Titul_Pred,'') + ' ' + isnull(Jmeno,'') + ' ' + isnull(Prijmeni,'') + ' ' + isnull(Titul_Za,''))) as Jmeno, " & _
                                                    "           UZIVATELE.ID_Provereni, " & _
                                                    "           Ucty.ID_Uzivatel, " & _
                                                    "           Ucty.ID_Skupina, " & _
                                                    "           Ucty.Heslo, " & _
                                                    "           Ucty.Pin, " & _
                                                    "           Ucty.Je_Supervisor, " & _
                                                    "           Ucty.BlockedModules, " & _
                                                    "           Skupiny.Login as Skupina" & _
                                                    " FROM " & _
                                                    "      UZIVATELE " & _
                                                    "           JOIN" & _
                                                    "           (SELECT * FROM UZIVATELE_Ucty where ID=" & IDAccount & ") Ucty" & _
                                                    "           ON UZIVATELE.ID=Ucty.ID_Uzivatel" & _
                                                    "           LEFT JOIN" & _
                                                    "           (SELECT * FROM UZIVATELE_Ucty ) Skupiny" & _
                                                    "           ON Ucty.ID_Skupina=Skupiny.ID" & _
                                                    "           ", Core.Login.Login.Connection)
        Dim drDataUser As SqlClient.SqlDataReader = cmdDataUser.ExecuteReader


        Dim IDUser As Integer
        Dim IDGroup As Integer
        Dim UserName, GroupName, Password As String
        Dim IDProverenyUzivatel As Integer
        Dim pin As Integer
        Dim SupermanUser As Boolean

        If drDataUser.Read Then

            IDUser = Val(drDataUser("ID_Uzivatel") & "")
            IDGroup = Val(drDataUser("ID_Skupina") & "")
            UserName = Trim(drDataUser("Jmeno") & "")
            ' A null group name from the LEFT JOIN becomes "" through the & "" concatenation.
            GroupName = Trim(drDataUser("Skupina") & "")
            Password = Trim(drDataUser("Heslo") & "")
            pin = Val(drDataUser("Pin") & "")


            IDProverenyUzivatel = Val(drDataUser("ID_Provereni") & "")

            ' Only a stored value of exactly 1 marks a supervisor. A null value gives Val("") = 0,
            ' which means False.
            If Val(drDataUser("Je_Supervisor") & "") = 1 Then SupermanUser = True Else SupermanUser = False

            iUser = New Core.Login.ActiveUser(IDUser, IDAccount, IDGroup, UserName, GroupName, SupermanUser, Password, pin, IDProverenyUzivatel, CInt(cboZpusobPrihlaseni.SelectedItem.DataValue), Core.Login.Enums.InterfaceTypes.EnterpriseResourcePlanning, Core.Login.UserSetting.GetUserBlockedModules(Trim(drDataUser("BlockedModules") & "")))
        Else
            ' If no row is returned, a placeholder user is still created, with -1 user and group
            ' IDs, empty strings and no blocked modules.
            iUser = New Core.Login.ActiveUser(-1, IDAccount, -1, "", "", False, "", 0, 0, CInt(CboZpusobPrihlaseni.SelectedItem.DataValue), Core.Login.Enums.InterfaceTypes.EnterpriseResourcePlanning, Core.Login.UserSetting.GetUserBlockedModules(""))
        End If
        Core.Login.Login.Close(drDataUser, cmdDataUser)

    End Sub

    Private Sub CboZpusobPrihlaseni_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboZpusobPrihlaseni.ValueChanged
        If Loaded = False Then Exit Sub
        SetTlacitka()
    End Sub


    Private Sub ShowAnimation()
    End Sub
    Private Sub HideAnimation()
    End Sub


    Private Sub CboRozhrani_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Loaded = False Then Exit Sub
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Every control is first made visible, and then the selected type hides what it does not use.
    ''' This makes the final state independent of the previous mode.
    ''' </summary>
    Private Sub SetTlacitka()

        txtHeslo.Visible = True
        txtJmeno.Visible = True
        lblJmeno.Visible = True
        lblHeslo.Visible = True

        LblPrihlaseniKartou.Visible = True

        btnOK.Visible = True

        cboZpusobPrihlaseni.Visible = True

        Select Case CInt(Me.CboZpusobPrihlaseni.SelectedItem.DataValue)
            Case Core.Login.Enums.LoginTypes.NamePassword

                lblJmeno.Visible = True
                lblHeslo.Visible = True
                txtJmeno.Visible = True
                txtHeslo.Visible = True
                LblPrihlaseniKartou.Visible = False
                btnOK.Visible = True
                HideAnimation()


            Case Core.Login.Enums.LoginTypes.Card


                ' The card prompt takes the position of the name box. Because the OK button is
                ' hidden as well, card mode offers only Cancel in this form.
                LblPrihlaseniKartou.Location = txtJmeno.Location
                lblJmeno.Visible = False
                lblHeslo.Visible = False
                txtJmeno.Visible = False
                txtHeslo.Visible = False
                LblPrihlaseniKartou.Visible = True
                btnOK.Visible = False
                ShowAnimation()

        End Select

    End Sub
    
End Class
