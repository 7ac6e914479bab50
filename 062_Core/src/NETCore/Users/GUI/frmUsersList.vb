' Maintains system users as a UZIVATELE person row paired with its UZIVATELE_Ucty login account.
' Dotaz joins each person to the account and, through ID_Skupina, to the group row whose Login is
' shown as Skupina. Ulozit validates login and password before writing anything, then writes the
' person first because the account needs its ID. Odstranit only archives the person, and the
' Archivace filter in Dotaz hides it.
Namespace NETCore.Users.GUI
''' <summary>
''' Seznam uzivatelu (UZIVATELE s Je_Uzivatel=1, bez archivovanych a skrytych) s jejich uctem
''' (UZIVATELE_Ucty: prihlasovaci jmeno, heslo, skupina, supervisor), jak je cte prihlaseni (013).
''' Odstraneny uzivatel se archivuje (Archivace=1): zmizi ze seznamu a neprihlasi se.
''' </summary>
Public Class frmUsersList
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Uživatelé", Razeni:="Prijmeni, Jmeno")
        IxlezaCaption1.AddSearchColumn("Příjmení", "Prijmeni")
        IxlezaCaption1.AddSearchColumn("Jméno", "Jmeno")
        IxlezaCaption1.AddSearchColumn("Přihlašovací jméno", "Login")
    End Sub

    ''' <summary>
    ''' The left joins keep people without an account or group. For them Login, Skupina and
    ''' ID_Skupina come back NULL, while Je_Supervisor falls back to 0.
    ''' </summary>
    Protected Overrides Function Dotaz() As String
        Return "SELECT U.ID, U.Titul_Pred, U.Jmeno, U.Prijmeni, U.Titul_Za, U.Email, A.Login, A.ID_Skupina, S.Login AS Skupina, isnull(A.Je_Supervisor,0) AS Je_Supervisor " &
               "FROM UZIVATELE U LEFT JOIN UZIVATELE_Ucty A ON A.ID_Uzivatel=U.ID LEFT JOIN UZIVATELE_Ucty S ON S.ID=A.ID_Skupina " &
               "WHERE isnull(U.Je_Uzivatel,0)=1 AND isnull(U.Archivace,0)=0 AND isnull(U.SystemHidden,0)=0"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Titul_Pred", "Titul před"),
            New EditorZaznamu.Pole("Jmeno", "Jméno"),
            New EditorZaznamu.Pole("Prijmeni", "Příjmení"),
            New EditorZaznamu.Pole("Titul_Za", "Titul za"),
            New EditorZaznamu.Pole("Email", "E-mail"),
            New EditorZaznamu.Pole("Login", "Přihlašovací jméno"),
            New EditorZaznamu.Pole("Heslo", "Heslo", EditorZaznamu.TypPole.Heslo),
            New EditorZaznamu.Pole("ID_Skupina", "Skupina", EditorZaznamu.TypPole.Vyber, "SELECT ID, Login FROM UZIVATELE_Ucty WHERE ID_Uzivatel IS NULL ORDER BY Login"),
            New EditorZaznamu.Pole("Je_Supervisor", "Supervisor", EditorZaznamu.TypPole.AnoNe)}
    End Function

    ''' <summary>
    ''' Prihlasovaci jmeno je povinne a jedinecne (prihlaseni hleda ucet podle nej); heslo je
    ''' povinne u noveho uzivatele (a takove, jake prihlaseni prijme), u upraveneho prazdne heslo
    ''' zustava beze zmeny.
    ''' </summary>
    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        ' Appending "" turns Nothing or DBNull into an empty string, so the emptiness test below
        ' works.
        Dim Login As String = h("Login") & ""
        Dim Heslo As String = CStr(h("Heslo"))
        If Login = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadáno přihlašovací jméno.", MsgBoxStyle.Exclamation, Me.Text, "")
            Return False
        End If
        ' Counts accounts with the same login that do not belong to this user. Group rows have no
        ' user and compare as 0, so they are skipped when saving a new user (ID 0) but counted
        ' when editing, for example, user 5.
        If CInt(Prikaz("SELECT count(*) FROM UZIVATELE_Ucty WHERE Login=@p0 AND isnull(ID_Uzivatel,0)<>@p1", Login, ID)) > 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Přihlašovací jméno " & Login & " již používá jiný účet.", MsgBoxStyle.Exclamation, Me.Text, "")
            Return False
        End If
        ' A new user (ID 0) must always pass ChybaHesla, so an empty password is rejected. An
        ' edited user is checked only when a password was typed, because empty means keep the
        ' stored one.
        If (ID = 0 OrElse Heslo <> "") AndAlso PersonalSettings.UI.ChybaHesla(Heslo) <> "" Then
            Ixleza.Controls.UI.MsgboxTranslated(PersonalSettings.UI.ChybaHesla(Heslo), MsgBoxStyle.Exclamation, Me.Text, "")
            Return False
        End If
        If ID = 0 Then
            ' SCOPE_IDENTITY returns the new person's ID, which replaces 0 so the account written
            ' below links to that row.
            ID = CInt(Prikaz("INSERT INTO UZIVATELE (Titul_Pred, Jmeno, Prijmeni, Titul_Za, Email, Archivace, Je_Uzivatel, Je_Uzivatel_Aktivni, SystemHidden) VALUES (@p0, @p1, @p2, @p3, @p4, 0, 1, 1, 0); SELECT SCOPE_IDENTITY()",
                             h("Titul_Pred"), h("Jmeno"), h("Prijmeni"), h("Titul_Za"), h("Email")))
        Else
            Prikaz("UPDATE UZIVATELE SET Titul_Pred=@p0, Jmeno=@p1, Prijmeni=@p2, Titul_Za=@p3, Email=@p4 WHERE ID=@p5",
                   h("Titul_Pred"), h("Jmeno"), h("Prijmeni"), h("Titul_Za"), h("Email"), ID)
        End If
        ' Creates the account when the person has none, which covers every new user and any
        ' existing person without a login. Otherwise the account found by ID_Uzivatel is updated.
        If CInt(Prikaz("SELECT count(*) FROM UZIVATELE_Ucty WHERE ID_Uzivatel=@p0", ID)) = 0 Then
            Prikaz("INSERT INTO UZIVATELE_Ucty (ID_Uzivatel, ID_Skupina, Login, Heslo, Je_Supervisor, BlockedModules) VALUES (@p0, @p1, @p2, @p3, @p4, N'')",
                   ID, h("ID_Skupina"), Login, Heslo, h("Je_Supervisor"))
        Else
            ' The CASE keeps the stored password when @p4 is empty. For example, editing with a
            ' blank Heslo field changes login, group and flag but leaves the password as it was.
            Prikaz("UPDATE UZIVATELE_Ucty SET ID_Skupina=@p1, Login=@p2, Je_Supervisor=@p3, Heslo=CASE WHEN @p4=N'' THEN Heslo ELSE @p4 END WHERE ID_Uzivatel=@p0",
                   ID, h("ID_Skupina"), Login, h("Je_Supervisor"), Heslo)
        End If
        Return True
    End Function

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        ' The person and account rows stay in place; only the list's Archivace filter makes the
        ' user disappear.
        Prikaz("UPDATE UZIVATELE SET Archivace=1 WHERE ID=@p0", ID)
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            .Columns("ID_Skupina").Hidden = True
            .Columns("Titul_Pred").Header.Caption = "Titul před"
            .Columns("Jmeno").Header.Caption = "Jméno"
            .Columns("Prijmeni").Header.Caption = "Příjmení"
            .Columns("Titul_Za").Header.Caption = "Titul za"
            .Columns("Email").Header.Caption = "E-mail"
            .Columns("Login").Header.Caption = "Přihlašovací jméno"
            .Columns("Je_Supervisor").Header.Caption = "Supervisor"
        End With
    End Sub

End Class
End Namespace
