' Runs the sign-off workflow for one DOKLADY record, identified by iID, on the factoring form.
' NacistStavZpracovani reads the Podpis_LEVEL1/2/4/6/7 flags and sets the form to match: it shows
' who signed each level and when, swaps the sign and unlock buttons, and freezes or frees the
' fields that level covers. Lock signs the requested level and every lower level that is still
' open, in ascending order, and checks a separate access right before writing each one. Unlock
' lets only supervisors clear a single level. Both end by calling NacistStavZpracovani, so the
' screen always shows what was written to the database.
Imports Core
Imports Core.DateTime
Imports Core.NETCore
Imports Core.NETCore.Doklady
Imports Core.NETCore.Users

Partial Public Class Factoring
    Inherits Ixleza.Controls.IForm

#Region "Nacteni stavu zpracovani"
    ''' <summary>
    ''' Rebuilds the sign-off part of the form from the stored row, for five levels, each in its own
    ''' block. If the query returns no row, no control is changed and the form keeps its previous
    ''' state.
    ''' </summary>
    Private Sub NacistStavZpracovani()
        Dim cmd As New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=" & iID, Database.Connection)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        ' Each flag check adds "" to the column value, which turns DBNull into an empty string,
        ' and Val of that is 0. So a NULL flag counts as unsigned instead of throwing an error,
        ' and a NULL user id is looked up as user 0.
        If dr.Read Then
            'Zpracovani ZAVEDENI
            If Val(dr.Item("Podpis_LEVEL1") & "") = 1 Then
                LblUzivatel_Zavedeni.Text = User.JmenoUzivatele(Val(dr.Item("Podpis_LEVEL1_IDUzivatel") & ""))
                ' The stored date is read as text, parsed by mdDateTime and shown as two-digit
                ' day, two-digit month and four-digit year, separated by dots.
                LblDatum_Zavedeni.Text = Format(mdDateTime.DateTimeFromString(dr.Item("Podpis_LEVEL1_Datum") & ""), "dd.MM.yyyy")
                ' For every level the sign button and the unlock button are set opposite to each
                ' other, so only the action that fits the current state can be clicked.
                BtnPodpis1.Enabled = False
                BtnUnlock1.Enabled = True
                ' A signed entry level freezes the header fields (issue date, due date, variable
                ' symbol, payment form, number). The else branch unfreezes them.
                DT_Vystaveni.ReadOnly = True
                DT_Splatnost.ReadOnly = True
                TxtVarSymbol.ReadOnly = True
                CboFormaUhrady.ReadOnly = True
                CboFormaUhrady.ReadOnly = True
                TxtCislo.ReadOnly = True
            Else
                LblUzivatel_Zavedeni.Text = ""
                LblDatum_Zavedeni.Text = ""
                BtnPodpis1.Enabled = True
                BtnUnlock1.Enabled = False
                DT_Vystaveni.ReadOnly = False
                DT_Splatnost.ReadOnly = False
                TxtVarSymbol.ReadOnly = False
                CboFormaUhrady.ReadOnly = False
                CboFormaUhrady.ReadOnly = False
                TxtCislo.ReadOnly = False
            End If
            'Protokolace Navedenim polozek
            If Val(dr.Item("Podpis_LEVEL2") & "") = 1 Then
                LblUzivatel_NavedeniPolozek.Text = User.JmenoUzivatele(Val(dr.Item("Podpis_LEVEL2_IDUzivatel") & ""))
                LblDatum_NavedeniPolozek.Text = Format(mdDateTime.DateTimeFromString(dr.Item("Podpis_LEVEL2_Datum") & ""), "dd.MM.yyyy")
                BtnPodpis2.Enabled = False
                BtnUnlock2.Enabled = True
                ' A signed item level makes the embedded document-item control read-only as a
                ' whole.
                Synaptic_Factoring_Doklady1.IsRedOnly = True
            Else
                LblUzivatel_NavedeniPolozek.Text = ""
                LblDatum_NavedeniPolozek.Text = ""
                BtnPodpis2.Enabled = True
                BtnUnlock2.Enabled = False
                Synaptic_Factoring_Doklady1.IsRedOnly = False
            End If

            'Formalni spravnost
            If Val(dr.Item("Podpis_LEVEL4") & "") = 1 Then
                LblUzivatel_FormalniSpravnost.Text = User.JmenoUzivatele(Val(dr.Item("Podpis_LEVEL4_IDUzivatel") & ""))
                LblDatum_FormalniSpravnost.Text = Format(mdDateTime.DateTimeFromString(dr.Item("Podpis_LEVEL4_Datum") & ""), "dd.MM.yyyy")
                BtnPodpis4.Enabled = False
                BtnUnlock4.Enabled = True
                ' A signed formal-check level freezes the amount, foreign amount, rate, fee and
                ' both currency selectors.
                nm_KUhrade.ReadOnly = True
                nm_Castka_Cizi.ReadOnly = True
                nm_Kurz.ReadOnly = True
                nm_Poplatky.ReadOnly = True
                CboMena.ReadOnly = True
                CboMenaCizi.ReadOnly = True
            Else
                LblUzivatel_FormalniSpravnost.Text = ""
                LblDatum_FormalniSpravnost.Text = ""
                BtnPodpis4.Enabled = True
                BtnUnlock4.Enabled = False
                nm_KUhrade.ReadOnly = False
                nm_Castka_Cizi.ReadOnly = False
                nm_Kurz.ReadOnly = False
                nm_Poplatky.ReadOnly = False
                CboMena.ReadOnly = False
                CboMenaCizi.ReadOnly = False
            End If

            'Zauctovani
            If Val(dr.Item("Podpis_LEVEL6") & "") = 1 Then
                LblUzivatel_Zauctovani.Text = User.JmenoUzivatele(Val(dr.Item("Podpis_LEVEL6_IDUzivatel") & ""))
                LblDatum_Zauctovani.Text = Format(mdDateTime.DateTimeFromString(dr.Item("Podpis_LEVEL6_Datum") & ""), "dd.MM.yyyy")
                ' Levels 6 and 7 only change labels and buttons. They freeze no input fields.
                BtnPodpis6.Enabled = False
                BtnUnlock6.Enabled = True
            Else
                LblUzivatel_Zauctovani.Text = ""
                LblDatum_Zauctovani.Text = ""
                BtnPodpis6.Enabled = True
                BtnUnlock6.Enabled = False

            End If

            'SCHVALENI UHRADY
            If Val(dr.Item("Podpis_LEVEL7") & "") = 1 Then
                LblUzivatel_SchvaleniUhrady.Text = User.JmenoUzivatele(Val(dr.Item("Podpis_LEVEL7_IDUzivatel") & ""))
                LblDatum_SchvaleniUhrady.Text = Format(mdDateTime.DateTimeFromString(dr.Item("Podpis_LEVEL7_Datum") & ""), "dd.MM.yyyy")
                BtnPodpis7.Enabled = False
                BtnUnlock7.Enabled = True
            Else
                LblUzivatel_SchvaleniUhrady.Text = ""
                LblDatum_SchvaleniUhrady.Text = ""
                BtnPodpis7.Enabled = True
                BtnUnlock7.Enabled = False
            End If

        End If
        ' The reader is closed here so that later commands can use the shared Database.Connection,
        ' which cannot run another command while a reader is still open on it.
        Database.Close(dr, cmd)
    End Sub
#End Region
#Region "Zamknuti"
    ''' <summary>
    ''' Goes through the levels from lowest to highest. A level is processed when LevelLock reports
    ''' it unlocked and the requested value is at least that level's value, so one click also signs
    ''' every lower level still open. The comparison uses the underlying numbers of two different
    ''' enums. If levels 1 and 2 are already signed and the requested value is at or above every
    ''' level, only the blocks for levels 4, 6 and 7 run, each asking for its own right.
    ''' </summary>
    Private Function Lock(ByVal Level As NETCore.Doklady.Vydane.Enums.StavyZpracovani) As Boolean
        'Overime jeslti je tato uroven uz zamknuta

        If Not Users.UI.ConfirmPasswordDialog() Then
            ' A cancelled or failed password check writes nothing. The refresh puts the buttons
            ' back to their stored state.
            NacistStavZpracovani()
            Return False
        End If

        'Zpracovani ZAVEDENI
        If LevelLock.LockState(iID, LevelLock.LevelLockLevels.LEVEL_ZAVEDENIDOKLADU) = False And Level >= LevelLock.LevelLockLevels.LEVEL_ZAVEDENIDOKLADU Then
            ' A denied right stops the loop immediately. Any lower levels written earlier in this
            ' call stay signed, and the function still returns False.
            If AccessRightManager.OveritOpravneni(237) = False Then
                NacistStavZpracovani()
                Return False
            End If

            ' This query only confirms that the record exists. No column from it is used.
            Dim cmd As New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=" & iID, Database.Connection)
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                ' The reader has to be closed before the UPDATE runs on the same connection.
                ' Otherwise the second command fails because an open reader is still attached.
                Database.Close(dr, cmd)
                'Upravime uzivatele a datum
                Dim cmd_ As New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL1=1, Podpis_LEVEL1_IDUzivatel=" & CurrentConnection.User.ID & ", Podpis_LEVEL1_Datum=getdate() WHERE ID=" & Me.iID, Database.Connection)
                ' The signer is the current connection's user, and the timestamp comes from the
                ' server's getdate(), not the client clock.
                cmd_.ExecuteNonQuery()
                Database.Close(cmd_)
            Else
                ' If the row is missing, nothing is written, but the next line still sets the
                ' result to True.
                Database.Close(dr, cmd)
            End If
            ' Assigning to the function name sets the return value without leaving the function,
            ' so the higher levels are still checked.
            Lock = True
        End If

        ' Same pattern for level 2 (item registration). It needs access right 238 and writes the
        ' Podpis_LEVEL2 columns.
        If LevelLock.LockState(iID, LevelLock.LevelLockLevels.LEVEL_REGISTRACE) = False And Level >= LevelLock.LevelLockLevels.LEVEL_REGISTRACE Then
            '• Faktura: Protokolace faktury
            If AccessRightManager.OveritOpravneni(238) = False Then
                NacistStavZpracovani()
                Return False
            End If


            Dim cmd As New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=" & iID, Database.Connection)
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                Database.Close(dr, cmd)
                'Upravime uzivatele a datum
                Dim cmd_ As New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL2=1, Podpis_LEVEL2_IDUzivatel=" & CurrentConnection.User.ID & ", Podpis_LEVEL2_Datum=getdate() WHERE ID=" & Me.iID, Database.Connection)
                cmd_.ExecuteNonQuery()
                Database.Close(cmd_)
            Else
                Database.Close(dr, cmd)
            End If
            Lock = True
        End If

        'Formalni spravnost
        If LevelLock.LockState(iID, LevelLock.LevelLockLevels.LEVEL_KONTROLA_FAKTURY) = False And Level >= LevelLock.LevelLockLevels.LEVEL_KONTROLA_FAKTURY Then
            '• Kontrola faktury
            If AccessRightManager.OveritOpravneni(241) = False Then
                NacistStavZpracovani()
                Return False
            End If

            ' Level 4 (formal check) follows the same pattern with access right 241. No level 3 or
            ' 5 is checked or written here.
            Dim cmd As New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=" & iID, Database.Connection)
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                Database.Close(dr, cmd)
                'Upravime uzivatele a datum
                Dim cmd_ As New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL4=1, Podpis_LEVEL4_IDUzivatel=" & CurrentConnection.User.ID & ", Podpis_LEVEL4_Datum=getdate() WHERE ID=" & Me.iID, Database.Connection)
                cmd_.ExecuteNonQuery()
                Database.Close(cmd_)
            Else
                Database.Close(dr, cmd)
            End If
            Lock = True
        End If

        ' Level 6 (posting) needs right 243 and writes the Podpis_LEVEL6 columns.
        If LevelLock.LockState(iID, LevelLock.LevelLockLevels.LEVEL_ZAUCTOVANI_FAKTURY) = False And Level >= LevelLock.LevelLockLevels.LEVEL_ZAUCTOVANI_FAKTURY Then
            If AccessRightManager.OveritOpravneni(243) = False Then
                NacistStavZpracovani()
                Return False
            End If
            Dim cmd As New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=" & iID, Database.Connection)
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                Database.Close(dr, cmd)
                'Upravime uzivatele a datum
                Dim cmd_ As New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL6=1, Podpis_LEVEL6_IDUzivatel=" & CurrentConnection.User.ID & ", Podpis_LEVEL6_Datum=getdate() WHERE ID=" & Me.iID, Database.Connection)
                cmd_.ExecuteNonQuery()
                Database.Close(cmd_)
            Else
                Database.Close(dr, cmd)
            End If
            Lock = True
        End If

        ' Level 7 (payment approval) needs right 244 and is the highest level Lock handles.
        If LevelLock.LockState(iID, LevelLock.LevelLockLevels.LEVEL_SCHVALENI_UHRADY) = False And Level >= LevelLock.LevelLockLevels.LEVEL_SCHVALENI_UHRADY Then
            If AccessRightManager.OveritOpravneni(244) = False Then
                NacistStavZpracovani()
                Return False
            End If

            Dim cmd As New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=" & iID, Database.Connection)
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                Database.Close(dr, cmd)
                'Upravime uzivatele a datum
                Dim cmd_ As New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL7=1, Podpis_LEVEL7_IDUzivatel=" & CurrentConnection.User.ID & ", Podpis_LEVEL7_Datum=getdate() WHERE ID=" & Me.iID, Database.Connection)
                cmd_.ExecuteNonQuery()
                Database.Close(cmd_)
            Else
                Database.Close(dr, cmd)
            End If
            Lock = True
        End If


        ' The result is True if at least one level block ran. If every included level was already
        ' signed, no assignment happens and the default False is returned.
        NacistStavZpracovani()
    End Function
#End Region
#Region "Odemknuti"
    ''' <summary>
    ''' Clears exactly one level. It does not check LevelLock first and does not cascade, so higher
    ''' levels that were signed stay signed when a lower one is reopened.
    ''' </summary>
    Private Sub Unlock(ByVal Level As NETCore.Doklady.Vydane.Enums.StavyZpracovani)
        'Overime zda je prihlasen uzivatel ve skupine Supervizor

        If CurrentConnection.User.IsSupervisor = False Then
            ' Non-supervisors get an information message and return before the password prompt.
            ' Nothing is refreshed or written.
            Ixleza.Controls.UI.MsgboxTranslated("K tomuto kroku je potřeba oprávnění skupiny : SUPERVISOR", vbInformation, Nothing, "")
            Exit Sub
        End If

        'Pozadame uzivatele o zadani Hesla
        If Not Users.UI.ConfirmPasswordDialog() Then Exit Sub

        ' Reset values are flag 0, user -1 and a NULL date. NacistStavZpracovani reads flag 0 as
        ' unsigned and clears that level's labels.
        Select Case Level
            Case NETCore.Doklady.Vydane.Enums.StavyZpracovani.ZAVEDENI_ZAKAZKY
                Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL1=0, Podpis_LEVEL1_IDUzivatel=-1, Podpis_LEVEL1_Datum=NULL WHERE ID=" & iID, Database.Connection)
                cmd.ExecuteNonQuery()
                Database.Close(cmd)
            Case NETCore.Doklady.Vydane.Enums.StavyZpracovani.Protokolace_Zakazky
                Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL2=0, Podpis_LEVEL2_IDUzivatel=-1, Podpis_LEVEL2_Datum=NULL WHERE ID=" & iID, Database.Connection)
                cmd.ExecuteNonQuery()
                Database.Close(cmd)
            ' Kalkulace_Zakazky and Uhrada have no columns in this record, so choosing them
            ' changes nothing apart from the refresh below.
            Case NETCore.Doklady.Vydane.Enums.StavyZpracovani.Kalkulace_Zakazky
            Case NETCore.Doklady.Vydane.Enums.StavyZpracovani.Formalni_Kontrola_Dokladu
                Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL4=0, Podpis_LEVEL4_IDUzivatel=-1, Podpis_LEVEL4_Datum=NULL WHERE ID=" & iID, Database.Connection)
                cmd.ExecuteNonQuery()
                Database.Close(cmd)
            Case NETCore.Doklady.Vydane.Enums.StavyZpracovani.Uhrada
            Case NETCore.Doklady.Vydane.Enums.StavyZpracovani.Zauctovani_Dokladu
                Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL6=0, Podpis_LEVEL6_IDUzivatel=-1, Podpis_LEVEL6_Datum=NULL WHERE ID=" & iID, Database.Connection)
                cmd.ExecuteNonQuery()
                Database.Close(cmd)
            Case NETCore.Doklady.Vydane.Enums.StavyZpracovani.Schvaleni_Uhrady
                Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL7=0, Podpis_LEVEL7_IDUzivatel=-1, Podpis_LEVEL7_Datum=NULL WHERE ID=" & iID, Database.Connection)
                cmd.ExecuteNonQuery()
                Database.Close(cmd)
        End Select

        ' The refresh runs even when the Select matched no case, so the buttons always reflect the
        ' stored flags.
        NacistStavZpracovani()
    End Sub
#End Region

#Region "Podpisy"
    ''' <summary>
    ''' Each sign button passes its level to Lock. Because Lock cascades, BtnPodpis6 or BtnPodpis7
    ''' can also sign lower levels that are still open, as long as the user holds each of their
    ''' rights.
    ''' </summary>
    Private Sub BtnPodpis1_Click(sender As System.Object, e As System.EventArgs) Handles BtnPodpis1.Click
        Lock(NETCore.Doklady.Vydane.Enums.StavyZpracovani.ZAVEDENI_ZAKAZKY)
    End Sub
    Private Sub BtnPodpis2_Click(sender As System.Object, e As System.EventArgs) Handles BtnPodpis2.Click
        Lock(NETCore.Doklady.Vydane.Enums.StavyZpracovani.Protokolace_Zakazky)
    End Sub
    Private Sub BtnPodpis4_Click(sender As System.Object, e As System.EventArgs) Handles BtnPodpis4.Click
        Lock(NETCore.Doklady.Vydane.Enums.StavyZpracovani.Formalni_Kontrola_Dokladu)
    End Sub
    Private Sub BtnPodpis6_Click(sender As System.Object, e As System.EventArgs) Handles BtnPodpis6.Click
        Lock(NETCore.Doklady.Vydane.Enums.StavyZpracovani.Zauctovani_Dokladu)
    End Sub


    Private Sub BtnPodpis7_Click(sender As System.Object, e As System.EventArgs) Handles BtnPodpis7.Click
        Lock(NETCore.Doklady.Vydane.Enums.StavyZpracovani.Schvaleni_Uhrady)
    End Sub
#End Region

#Region "Odemknuti"
    ''' <summary>
    ''' Each unlock button passes its own level to Unlock, which clears only that level's columns.
    ''' </summary>
    Private Sub BtnUnlock1_Click(sender As System.Object, e As System.EventArgs) Handles BtnUnlock1.Click
        Unlock(NETCore.Doklady.Vydane.Enums.StavyZpracovani.ZAVEDENI_ZAKAZKY)
    End Sub
    Private Sub BtnUnlock2_Click(sender As System.Object, e As System.EventArgs) Handles BtnUnlock2.Click
        Unlock(NETCore.Doklady.Vydane.Enums.StavyZpracovani.Protokolace_Zakazky)
    End Sub
    Private Sub BtnUnlock4_Click(sender As System.Object, e As System.EventArgs) Handles BtnUnlock4.Click
        Unlock(NETCore.Doklady.Vydane.Enums.StavyZpracovani.Formalni_Kontrola_Dokladu)
    End Sub
    Private Sub BtnUnlock6_Click(sender As System.Object, e As System.EventArgs) Handles BtnUnlock6.Click
        Unlock(NETCore.Doklady.Vydane.Enums.StavyZpracovani.Zauctovani_Dokladu)
    End Sub
    Private Sub BtnUnlock7_Click(sender As System.Object, e As System.EventArgs) Handles BtnUnlock7.Click
        Unlock(NETCore.Doklady.Vydane.Enums.StavyZpracovani.Schvaleni_Uhrady)
    End Sub
#End Region


    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' Shows the selected currency's display text next to both amount labels. When nothing is
    ''' selected, reading DisplayText throws, the exception is caught, and the labels keep their
    ''' previous text.
    ''' </summary>
    Private Sub CboMena_ValueChanged(sender As Object, e As System.EventArgs) Handles CboMena.ValueChanged
        Try
            LblMena1.Text = CboMena.SelectedItem.DisplayText
            LblMena2.Text = LblMena1.Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label9_Click(sender As System.Object, e As System.EventArgs) Handles Label9.Click

    End Sub
End Class
