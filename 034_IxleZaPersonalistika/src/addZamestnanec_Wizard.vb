Imports Ixleza.Controls
Imports Core

''' <summary>
''' Takes the ID of a UZIVATELE row created before the dialog opens, and either completes it or
''' deletes it depending on the entered number.
''' </summary>
Public Class addZamestnanec_Wizard

    ''' <summary>
    ''' ID of the UZIVATELE row this dialog fills in on save or deletes on cancel. It stays -1 only
    ''' if the constructor is bypassed.
    ''' </summary>
    Dim iID As Integer = -1
    Public Sub New(ByVal ID As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub AddUzivatel_Wizard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TxtRodneCislo.Focus()
    End Sub

    Private Sub AddUzivatel_Wizard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.None
                'Pokud je zavírání přes zavírací křížek, ale přidávaný uživatel ještě nebyl uložen, bude smazána jeho defaultní dočasná karta
                DeleteOnCancelNew()
            Case Windows.Forms.DialogResult.OK
                ' A False result keeps the dialog open, so the user can correct the number or
                ' decline.
                If Not ValidateForm() Then e.Cancel = True
        End Select
    End Sub


    Private Function ValidateForm() As Boolean
        If Len(Me.TxtRodneCislo.Text) < 6 Then
            UI.MsgboxTranslated("Rodné číslo nebo jiné identifikační číslo musí mít nejméně 6 a nejvíce 16 znaků.", MsgBoxStyle.Information, Nothing, "")
            Me.TxtRodneCislo.Focus()
            Return False
        Else

            Dim RcExist = ExistRC(Trim(Me.TxtRodneCislo.Text))
            If RcExist > 0 Then 'Existuje dané rodné číslo...

                'Následuje kontrola, zda nemáme na vstupu existující kartu zaměstnance !!!
                If NETCore.Employees.Employee.JeZamestnanec(RcExist) = True Then
                    ' An active employee card blocks the add. The temporary row is kept and the
                    ' dialog stays open.
                    If NETCore.Employees.Employee.StavKarty(RcExist).Stav = NETCore.Employees.Employee.StavyKartyUzivatele.Aktivni Then
                        UI.MsgboxTranslated("Karta zaměstnance s tímto rodným číslem již existuje.", MsgBoxStyle.Information, Nothing, "")
                        Return False
                    Else
                        ' Answering No keeps the dialog open, so the user can correct the number
                        ' or cancel.
                        If UI.MsgboxTranslated("Karta zaměstnance s tímto rodným číslem již existuje ale je archivována. " & _
                        "Přejete si kartu altivovat?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

                            'Aktivujeme kartu zaměstnance...
                            DeleteOnCancelNew()
                            NETCore.Employees.Employee.Aktivovat(RcExist)
                            'Musíme vychytat pokud není aktivní, zda nechceme aktivovat kartu uživatele
                            If NETCore.Users.User.StavKarty(RcExist).Stav = NETCore.Users.User.StavyKartyUzivatele.Neaktivni Then
                                If UI.MsgboxTranslated("Aktivovali jste kartu zaměstnance. Přejete si aktivovat také kartu uživatele?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                                    NETCore.Users.User.Aktivovat(RcExist)
                                End If
                            End If

                            ' The existing card is opened rather than the temporary one, which was
                            ' deleted just above.
                            Dim karta_zamestnance As New Zamestnanci.frmZamestnanec(RcExist, False)
                            karta_zamestnance.ShowDialog()

                            Return True
                        Else
                            Return False
                        End If
                    End If
                'Následuje kontrola, zda nemáme na vstupu existující kartu uživatele !!!
                ElseIf NETCore.Employees.Employee.JeZamestnanec(RcExist) = False Then
                    If NETCore.Users.User.JeUzivatel(RcExist) = True Then
                        UI.MsgboxTranslated("V systému je zavedena karta uživatele s tímto rodným číslem. " & _
                        "Karta zaměstnanace bude vytvořena z této karty uživatele.", MsgBoxStyle.Information, Nothing, "")
                        'Pokud neni ani karta zamestnance ani karta uzivatele pak test na existenci sam skončil ne-nalezením existujícího ID
                        'POkud je zalozena karta uzivatele nechame vytvorit kartu zamestnace !!!
                        DeleteOnCancelNew()
                        Dim karta_zamestnance As New Zamestnanci.frmZamestnanec(RcExist, False)
                        karta_zamestnance.ShowDialog()
                        Return True
                    End If
                End If

            Else 'Neexistuje dané rodné číslo - vzniká nová karta zaměstnance
                ' The number is trimmed so that it matches the trimmed comparison in ExistRC.
                ' Appending "" turns a Nothing text into an empty string.
                Dim SqlCommandUpdate As New SqlClient.SqlCommand("UPDATE UZIVATELE SET RC1=@RC1, Jmeno=@Jmeno, Prijmeni=@Prijmeni, Titul_Pred=@TitulPred, Titul_Za=@TitulZa where ID=" & iID, NETCore.Database.Connection)
                SqlCommandUpdate.Parameters.AddWithValue("@RC1", Trim(Me.TxtRodneCislo.Text))
                SqlCommandUpdate.Parameters.AddWithValue("@Jmeno", Me.TxtJmeno.Text & "")
                SqlCommandUpdate.Parameters.AddWithValue("@Prijmeni", Me.TxtPrijmeni.Text & "")
                SqlCommandUpdate.Parameters.AddWithValue("@TitulPred", Me.CboTitulPred.Text & "")
                SqlCommandUpdate.Parameters.AddWithValue("@TitulZa", Me.CboTitulZa.Text & "")
                SqlCommandUpdate.ExecuteNonQuery()
                NETCore.Database.Close(SqlCommandUpdate)
                Dim karta_zamestnance As New Zamestnanci.frmZamestnanec(iID, False)
                ' Cancelling the employee card removes the temporary row, yet the dialog still
                ' closes as OK.
                If karta_zamestnance.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    'Pokud dojde ke storno vícebýzi, tak je zrušena v zámci této metody
                    'a smazána v databázi i v datové tabulce
                    DeleteOnCancelNew()
                End If
                Return True
            End If
        End If

        Return True
    End Function

    'Metoda vrací ID zaměstnance pokud existuje uživatel s daným rodným číslem, pokud neexistuje, pak vrací hodnotu -1
    Private Function ExistRC(ByVal RC As String) As Integer
        If Len(RC) < 6 Then Return -1 'tímto se ošetří situace, kdy je omylem na vstupu rodné číslo s indexem mezera a toto číslo by se uložilo do databáze
        ' Stored numbers are trimmed before comparing, so padding in RC1 does not hide a match.
        ' Only the first matching row is read.
        Dim SqlCommand As New SqlClient.SqlCommand("SELECT ID FROM UZIVATELE WHERE ltrim(rtrim(RC1)) Like @RC", NETCore.Database.Connection)
        SqlCommand.Parameters.AddWithValue("@RC", RC)
        Dim reader As SqlClient.SqlDataReader = SqlCommand.ExecuteReader
        If reader.Read() Then
            ' A null ID becomes 0, which the caller's > 0 test treats as not found.
            Dim tempId = Val(reader.Item("ID") & "")
            NETCore.Database.Close(reader, SqlCommand)
            Return tempId
        Else
            NETCore.Database.Close(reader, SqlCommand)
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Deletes only the temporary row iID, never the matched existing card.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim SqlCommandDelete As New SqlClient.SqlCommand("DELETE UZIVATELE WHERE ID=" & iID, NETCore.Database.Connection)
        SqlCommandDelete.ExecuteNonQuery()
        NETCore.Database.Close(SqlCommandDelete)
    End Sub

End Class
