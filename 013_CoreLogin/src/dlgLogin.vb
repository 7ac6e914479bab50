' Shows a login dialog that restores the last login type, interface choice and user name from
' saved settings, then checks the entered name and password against the user account tables when
' OK is pressed. Pressing OK only sets the dialog result; the actual check runs in FormClosing
' through ValidateForm, which on success calls SetUser to load the account details into a new
' ActiveUser assigned to User. If validation fails, the close is cancelled and the dialog stays
' open. Control visibility follows the chosen login type through SetTlacitka, which is guarded by
' the Loaded flag so that it does not run while the constructor is still setting up controls.
Imports System.Reflection
Imports Ixleza.Controls

Public Class dlgLogin
    ''' <summary>
    ''' Stays False until the constructor has finished restoring values, so the ValueChanged
    ''' handlers ignore selection changes made during setup.
    ''' </summary>
    Private Loaded As Boolean = False
    Private KodKarty As String = "neni"

#Region "Inicializace"
    ''' <summary>
    ''' The order matters here: combo items are added before any index is restored, the default
    ''' interface is set before the saved one is read, and Loaded is set just before the single
    ''' explicit SetTlacitka call.
    ''' </summary>
    Public Sub New()
        ' Initialization of the components 
        InitializeComponent()

        ' The order in which items are added fixes the index mapping used below: NamePassword is
        ' index 0 and Card is index 1.
        CboZpusobPrihlaseni.Items.Add(Enums.LoginTypes.NamePassword, TSaver.TranslateObject("LOGINDIALOG", "Core.Login.Enums.LoginTypes.NamePassword", "Jméno a heslo"))
        CboZpusobPrihlaseni.Items.Add(Enums.LoginTypes.Card, TSaver.TranslateObject("LOGINDIALOG", "Core.Login.Enums.LoginTypes.Card", "Bezkontaktní karta"))

        ' If the saved interface value below matches neither known type, this default is kept.
        optIZakladniV8.Checked = True 'Standardně nastavit verzi 

        'Načíst z historie poslední hodnoty
        Dim LastInterface As Enums.InterfaceTypes
        ' The saved value is read as a string and converted with Val, with a default of 1 when
        ' nothing has been stored yet.
        LastInterface = Val(GetSetting("SYNAPTIC", "LOGINDLG", "LastInterfaceType", 1))
        If LastInterface = Enums.InterfaceTypes.Standard Then
            optIZakladniV8.Checked = True
        ElseIf LastInterface = Enums.InterfaceTypes.StandardV9 Then
            optZakladniV9.Checked = True
        End If

        'Načíst z historie poslední hodnoty
        Dim LastCombo As Integer
        LastCombo = Val(GetSetting("SYNAPTIC", "LOGINDLG", "LastUserLoginType", Enums.LoginTypes.NamePassword))

        ' Maps the saved login type to the combo index that matches the add order above; any other
        ' stored value leaves the selection as it is.
        Select Case LastCombo
            Case Enums.LoginTypes.NamePassword
                CboZpusobPrihlaseni.SelectedIndex = 0

            Case Enums.LoginTypes.Card
                CboZpusobPrihlaseni.SelectedIndex = 1

        End Select

        txtJmeno.Text = GetSetting("SYNAPTIC", "LOGINDLG", "LastUser", "")

        ' Because Loaded is still False while SelectedIndex is set above, the ValueChanged event
        ' does nothing, and the layout is applied once here.
        Loaded = True
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Only the result is set here; Close raises FormClosing, which validates and may cancel the
    ''' close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgLogin_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' When a user name was remembered, focus goes to the password box so only the password has
        ' to be typed.
        If CboZpusobPrihlaseni.SelectedItem.DataValue = Enums.LoginTypes.NamePassword Then
            If Len(txtJmeno.Text) > 0 Then
                txtHeslo.Focus()
            Else
                txtJmeno.Focus()
            End If
        End If
    End Sub

    Private Sub dlgLogin_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Select Case Me.DialogResult
            Case DialogResult.OK

                ' On failed validation, resetting DialogResult to None and cancelling keeps the
                ' dialog open so the user can try again. Settings are saved only after a
                ' successful login, and Cancel saves nothing.
                If Not ValidateForm() Then
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                Else
                    'jedeme, uložme verzi
                    SaveSetting("SYNAPTIC", "LOGINDLG", "LastUserLoginType", CboZpusobPrihlaseni.SelectedItem.DataValue)
                    ' Stores Standard when the V8 option is checked, otherwise StandardV9, which
                    ' matches how the constructor reads it back.
                    SaveSetting("SYNAPTIC", "LOGINDLG", "LastInterfaceType", IIf(optIZakladniV8.Checked, Enums.InterfaceTypes.Standard, Enums.InterfaceTypes.StandardV9))
                    SaveSetting("SYNAPTIC", "LOGINDLG", "LastUser", txtJmeno.Text)
                End If

        End Select
    End Sub
#End Region

#Region "Přihlášení uživatele"
    ''' <summary>
    ''' Returns True after a successful name/password check or for the Card type, and False after
    ''' showing a message or catching an exception. The command is built before the login type is
    ''' known, so it exists in every path and is always passed to Login.Close in Finally.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ' Only accounts whose linked user has Archivace NULL or 0 are found, so archived users get
        ' the same "not found" result as unknown logins.
        Dim cmd As New SqlClient.SqlCommand("SELECT UZIVATELE_Ucty.ID, UZIVATELE_Ucty.Heslo FROM UZIVATELE_Ucty with (nolock) JOIN UZIVATELE with (nolock) ON UZIVATELE_Ucty.ID_Uzivatel=UZIVATELE.ID WHERE " & _
                                            " UZIVATELE_Ucty.Login = @Login and isnull(UZIVATELE.Archivace,0)=0 ", Login.Connection)
        cmd.Parameters.AddWithValue("@Login", txtJmeno.Text)
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            Select Case CInt(CboZpusobPrihlaseni.SelectedItem.DataValue)
                Case Enums.LoginTypes.NamePassword
                    If Len(Trim(txtJmeno.Text)) = 0 Then
                        UI.MsgboxTranslated(TSaver.TranslateObject(Me.Name.ToString, "UserNameNotWritten", "Není zadáno jméno uživatele"), MsgBoxStyle.Information, Nothing, "")
                        txtJmeno.Focus()
                        Return False
                    ElseIf Len(Trim(txtHeslo.Text)) = 0 Then
                        UI.MsgboxTranslated(TSaver.TranslateObject(Me.Name.ToString, "UserPwdNotWritten", "Není zadáno heslo uživatele"), MsgBoxStyle.Information, Nothing, "")
                        txtHeslo.Focus()
                        Return False
                    Else
                        ' Only the first matching row is read.
                        dr = cmd.ExecuteReader
                        If dr.Read Then
                            ' The stored password is trimmed but the typed one is not, so leading
                            ' or trailing spaces in the input cause a mismatch. On a match,
                            ' SetUser builds the active user before True is returned.
                            If Trim(dr("Heslo") & "") = txtHeslo.Text Then
                                SetUser(Val(dr("ID") & ""))
                            Else
                                UI.MsgboxTranslated(TSaver.TranslateObject(Me.Name.ToString, "IncorrectPws", "Heslo není správné"), MsgBoxStyle.Information, Nothing, "")
                                txtHeslo.Text = ""
                                Return False
                            End If
                        Else
                            ' The same message is shown whether the login is missing or the user
                            ' is archived.
                            UI.MsgboxTranslated(TSaver.TranslateObject(Me.Name.ToString, "IncorrectLogin", "Jméno nebo heslo není správné"), MsgBoxStyle.Information, Nothing, "")
                            txtHeslo.Text = ""
                            Return False
                        End If
                    End If

                ' Nothing is checked for card login; execution falls through to Return True.
                Case Enums.LoginTypes.Card
                    'Nenastanem

            End Select
            Return True 'Vše OK
        Catch ex As Exception
            ' The exception text is passed to the message box together with the current method's
            ' name, and the function then returns False below.
            UI.MsgboxTranslated(ex.ToString, MsgBoxStyle.Exclamation, MethodInfo.GetCurrentMethod.Name.ToString, "")
        Finally
            Login.Close(dr, cmd)
        End Try
        Return False
    End Function

#Region "Nastavení uživatele"
    ''' <summary>
    ''' Loads the user and group details for one account ID and assigns a new ActiveUser to User.
    ''' Exceptions are not caught here and reach the Catch block in ValidateForm.
    ''' </summary>
    Private Sub SetUser(ByVal IDAccount As Integer)
        ' The account is joined to its user, and ID_Skupina is left-joined back to UZIVATELE_Ucty,
        ' so Skupina is the group account's Login or NULL when there is no group.
        Dim cmd As New SqlClient.SqlCommand("SELECT " & _
                                                "    RTRIM(LTRIM(isnull(Titul_Pred,'') + ' ' + isnull(Jmeno,'') + ' ' + isnull(Prijmeni,'') + ' ' + isnull(Titul_Za,''))) as Jmeno, " & _
                                                "           UZIVATELE.ID_Provereni, " & _
                                                "           Ucty.ID_Uzivatel, " & _
                                                "           Ucty.ID_Skupina, " & _
                                                "           Ucty.Heslo, " & _
                                                "           Ucty.Pin, " & _
                                                "           Ucty.Je_Supervisor, " & _
                                                "           Ucty.BlockedModules, " & _
                                                "           Skupiny.Login as Skupina" & _
                                                " FROM       UZIVATELE " & _
                                                "           JOIN " & _
                                                "           (SELECT * FROM UZIVATELE_Ucty where ID=" & IDAccount & ") Ucty " & _
                                                "           ON UZIVATELE.ID=Ucty.ID_Uzivatel " & _
                                                "           LEFT JOIN " & _
                                                "           (SELECT * FROM UZIVATELE_Ucty ) Skupiny " & _
                                                "           ON Ucty.ID_Skupina=Skupiny.ID " & _
                                                "           ", Login.Connection)

        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

        If dr.Read Then
            ' Appending an empty string turns NULL into "", which Val reads as 0; for example, a
            ' NULL ID_Skupina gives IDGroup 0.
            Dim IDUser As Integer = Val(dr("ID_Uzivatel") & "")
            Dim IDGroup As Integer = Val(dr("ID_Skupina") & "")
            Dim UserName As String = Trim(dr("Jmeno") & "")
            Dim Je_Supervisor As Boolean
            Dim GroupName As String = Trim(dr("Skupina") & "")
            Dim Password As String = Trim(dr("Heslo") & "")
            Dim PIN As Integer = Val(dr("Pin") & "")
            Dim ID_Provereni As Integer = Val(dr("ID_Provereni") & "")
            ' Only a value of exactly 1 marks the user as a supervisor.
            If Val(dr("Je_Supervisor") & "") = 1 Then Je_Supervisor = True Else Je_Supervisor = False

            ' The user also records the login type and interface chosen in the dialog, along with
            ' the blocked modules parsed from the BlockedModules text.
            User = New ActiveUser(IDUser, IDAccount, IDGroup, UserName, GroupName, Je_Supervisor, Password, PIN, ID_Provereni, CboZpusobPrihlaseni.SelectedItem.DataValue, IIf(optIZakladniV8.Checked, Enums.InterfaceTypes.Standard, Enums.InterfaceTypes.StandardV9), UserSetting.GetUserBlockedModules(Trim(dr("BlockedModules") & "")))
        Else
            ' If no row is found, a placeholder user is created with -1 for the user and group IDs
            ' and empty names, while the account ID is kept.
            User = New ActiveUser(-1, IDAccount, -1, "", "", False, "", 0, 0, CboZpusobPrihlaseni.SelectedItem.DataValue, IIf(optIZakladniV8.Checked, Enums.InterfaceTypes.Standard, Enums.InterfaceTypes.StandardV9), UserSetting.GetUserBlockedModules(""))
        End If
        Login.Close(dr, cmd)

    End Sub
#End Region

#Region "Tlačítka Přihlášení"
    Private Sub CboZpusobPrihlaseni_ValueChanged(sender As Object, e As EventArgs) Handles CboZpusobPrihlaseni.ValueChanged
        If Not Loaded Then Exit Sub

        SetTlacitka()
    End Sub

    Private Sub ShowAnimation()
    End Sub

    Private Sub HideAnimation()
    End Sub

    Private Sub CboRozhrani_ValueChanged(sender As Object, e As EventArgs)
        If Not Loaded Then Exit Sub

        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Every control is first made visible, and then each login type hides the controls it does not
    ''' need, so switching back and forth always starts from the same state.
    ''' </summary>
    Private Sub SetTlacitka()
        txtHeslo.Visible = True
        txtJmeno.Visible = True
        lblJmeno.Visible = True
        lblHeslo.Visible = True
        LblPrihlaseniKartou.Visible = True
        BtnOK.Visible = True
        CboZpusobPrihlaseni.Visible = True
        lblZpusobPrihlaseni.Visible = True

        Select Case CInt(CboZpusobPrihlaseni.SelectedItem.DataValue)
            Case Enums.LoginTypes.NamePassword
                lblJmeno.Visible = True
                lblHeslo.Visible = True
                txtJmeno.Visible = True
                txtHeslo.Visible = True
                LblPrihlaseniKartou.Visible = False
                BtnOK.Visible = True
                HideAnimation()

            Case Enums.LoginTypes.Card
                ' The card prompt is moved to where the name box is, so it takes that box's place
                ' while the name and password fields are hidden.
                LblPrihlaseniKartou.Location = txtJmeno.Location
                lblJmeno.Visible = False
                lblHeslo.Visible = False
                txtJmeno.Visible = False
                txtHeslo.Visible = False
                LblPrihlaseniKartou.Visible = True
                ' Hiding OK means card login cannot be confirmed through this button.
                BtnOK.Visible = False
                ShowAnimation()

        End Select
    End Sub

    Private Sub dlgLogin_Fill_Panel_PaintClient(sender As Object, e As PaintEventArgs) Handles dlgLogin_Fill_Panel.PaintClient

    End Sub

    Private Sub dlgLogin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress


    End Sub

    Private Sub dlgLogin_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Ctrl+F9 without Alt switches the interface option to V9; no key combination switches it
        ' back.
        If e.Control And e.KeyCode = Keys.F9 And Not e.Alt Then
            optZakladniV9.Checked = True
        End If
    End Sub

#End Region

#End Region

    Private Sub dlgLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
