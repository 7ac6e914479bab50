' Handles the processing side of a contract-item form tied to one DOKLADY record, identified by
' _documentId. It covers validation and saving on close, sign-off levels, and recalculation from
' foreign currency. Closing with OK runs ValidateForm and then Ulozit. Closing any other way
' deletes the record when the form is in add-new mode. The sign and unlock buttons go through Lock
' or Unlock, which write the Podpis_LEVELn columns and then call NacistStavZpracovani to reread
' the record and refresh labels and buttons. Amount, rate and currency change handlers feed
' Prepocet, which derives VAT, local amounts and totals, guarded by the Loaded and IsInPrepocet
' flags.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinEditors.ColorSelector
Imports Infragistics.Win.Utilities
Imports Infragistics.Win.UltraWinSchedule
Imports Core.NETCore
Imports Core.NETCore.Doklady
Imports Core.NETCore.Doklady.Vydane
Imports Core.Login
Imports Core.Ciselniky

Partial Public Class AddSmlouvaPolozka
    Inherits IForm

    ''' <summary>
    ''' Checks the required fields in a fixed order and stops at the first one that is missing,
    ''' showing one message for it. The due date, payment date, currency (DataValue -1 counts as not
    ''' chosen) and variable symbol are required, and a symbol made only of spaces is rejected
    ''' because of Trim.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If DT_Splatnost.Value = Nothing Then
            UI.MsgboxTranslated("Datum splatnosti musí být vyplněno.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If DT_Uhrada.Value = Nothing Then
            UI.MsgboxTranslated("Datum úhrady musí být vyplněno.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If CboMenaCizi.SelectedItem.DataValue = -1 Then
            UI.MsgboxTranslated("Měna platby musí být nastavena.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If Trim(TxtVarSymbol.Text) = "" Then
            UI.MsgboxTranslated("Variabilní symbol musí být zadán.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Removes the whole DOKLADY row for this item, so cancelling a new item leaves no record
    ''' behind.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Database.DeleteRecord("DOKLADY", Me._documentId, False, "")
    End Sub

    ''' <summary>
    ''' Settles the record's fate whenever the form closes. With DialogResult OK, a failed
    ''' validation sets e.Cancel so the form stays open with the data intact, and success saves. Any
    ''' other result deletes the record only in add-new mode, while an existing item is left as
    ''' stored.
    ''' </summary>
    Private Sub AddSmlouvaPolozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
            Else
                e.Cancel = True
            End If
        Else
            If Me.AddNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

#Region "Form Button Actions"
    ''' <summary>
    ''' Closing is routed through the Closing handler, which validates and saves, so validation
    ''' failure keeps this dialog open even after OK was pressed.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting Cancel before Close makes the Closing handler skip saving and, for a new item,
    ''' delete the record.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the payment overview for this same document id.
    ''' </summary>
    Private Sub BtnUhrady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUhrady.Click
        Core.Uhrady.Uhrada.UHRADY_Show(Me._documentId)
    End Sub
#End Region

    '--- ZPRACOVANI - LOCK OPERATIONS
#Region "Zpracovani - LOCK Operations"
    ''' <summary>
    ''' Rereads the record and mirrors sign-off levels 4, 6 and 7 on screen. For a signed level it
    ''' shows the signer's name and date and enables only the unlock button. For an unsigned level
    ''' it clears both labels and enables only the sign button, so each pair always has exactly one
    ''' button enabled.
    ''' </summary>
    Private Sub NacistStavZpracovani()
        Dim cmd As SqlClient.SqlCommand = Nothing
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            cmd = New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=@ID", Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Me._documentId)
            dr = cmd.ExecuteReader
            ' If no row matches the id, the labels and buttons keep whatever state they already
            ' had.
            If dr.Read Then
                ' Appending "" turns a DBNull flag into an empty string, which Val reads as 0, so
                ' a NULL flag shows as unsigned.
                If (Val(dr("Podpis_LEVEL4") & "") = 1) Then ' Stav zpracovani : 4 (Formalni spravnost)
                    Me.LblUzivatel_FormalniSpravnost.Text = Users.User.JmenoUzivatele(Val(dr("Podpis_LEVEL4_IDUzivatel") & ""), "")
                    ' The stored date is parsed through Core.DateTime and shown as day.month.year,
                    ' e.g. 05.03.2021, with no time part.
                    Me.LblDatum_FormalniSpravnost.Text = Format(Core.DateTime.DateTimeFromString(dr("Podpis_LEVEL4_Datum") & ""), "dd.MM.yyyy")
                    Me.BtnPodpis4.Enabled = False
                    Me.BtnUnlock4.Enabled = True
                Else
                    Me.LblUzivatel_FormalniSpravnost.Text = ""
                    Me.LblDatum_FormalniSpravnost.Text = ""
                    Me.BtnPodpis4.Enabled = True
                    Me.BtnUnlock4.Enabled = False
                End If
                If (Val(dr("Podpis_LEVEL6") & "") = 1) Then ' Stav zpracovani  : 6 (Zauctovani)
                    Me.LblUzivatel_Zauctovani.Text = Users.User.JmenoUzivatele(Val(dr("Podpis_LEVEL6_IDUzivatel") & ""), "")
                    Me.LblDatum_Zauctovani.Text = Format(Core.DateTime.DateTimeFromString(dr("Podpis_LEVEL6_Datum") & ""), "dd.MM.yyyy")
                    Me.BtnPodpis6.Enabled = False
                    Me.BtnUnlock6.Enabled = True
                Else
                    Me.LblUzivatel_Zauctovani.Text = ""
                    Me.LblDatum_Zauctovani.Text = ""
                    Me.BtnPodpis6.Enabled = True
                    Me.BtnUnlock6.Enabled = False
                End If
                If (Val(dr("Podpis_LEVEL7") & "") = 1) Then ' Stav zpracovani  : 7 (Schvaleni uhrady)
                    Me.LblUzivatel_SchvaleniUhrady.Text = Users.User.JmenoUzivatele(Val(dr("Podpis_LEVEL7_IDUzivatel") & ""), "")
                    Me.LblDatum_SchvaleniUhrady.Text = Format(Core.DateTime.DateTimeFromString(dr("Podpis_LEVEL7_Datum") & ""), "dd.MM.yyyy")
                    Me.BtnPodpis7.Enabled = False
                    Me.BtnUnlock7.Enabled = True
                Else
                    Me.LblUzivatel_SchvaleniUhrady.Text = ""
                    Me.LblDatum_SchvaleniUhrady.Text = ""
                    Me.BtnPodpis7.Enabled = True
                    Me.BtnUnlock7.Enabled = False
                End If
            End If
        Catch ex As Exception
            ' Any database or conversion error is reported to the user and swallowed, so callers
            ' continue with the screen only partly refreshed.
            UI.MsgboxTranslated("Chyba při načítání stavu zpracování dokladu : " & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        Finally
            ' The reader and command are released only if the command was actually created.
            ' Database.Close receives dr even when ExecuteReader failed and dr is still Nothing.
            If cmd IsNot Nothing Then Database.Close(dr, cmd)
        End Try
    End Sub

    ''' <summary>
    ''' First asks for the user's password. It then walks levels 1, 2, 3, 4, 6 and 7 in that order
    ''' and signs each one that is not yet locked and whose enum value does not exceed Level.
    ''' Requesting level 6, for example, also signs any pending levels 1 to 4. Each level needs its
    ''' own access right. A refused right returns False at once, and levels signed earlier in the
    ''' same call remain signed. The result is True when at least one level was processed, and False
    ''' when nothing was pending or the password was not confirmed.
    ''' </summary>
    Private Function Lock(Level As Enums.StavyZpracovani) As Boolean
        If Not Users.UI.ConfirmPasswordDialog Then Return False

        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader

        '1 Účetnictví
        If (Not LevelLock.LockState(Me._documentId, LevelLock.LevelLockLevels.Level1_Uctovnictvi)) And (Level >= Enums.StavyZpracovani.Level1_Uctovnictvi) Then
            ' Checked only when this level actually needs signing, so a missing right does not
            ' block levels that are already locked.
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(237) Then Return False

            cmd = New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Me._documentId)
            dr = cmd.ExecuteReader
            ' The SELECT only confirms that the row exists. The reader must be closed before the
            ' UPDATE runs on the same shared connection.
            If dr.Read Then
                Core.NETCore.Database.Close(dr, cmd)
                ' Stores the flag, the current user's id and the server time from getdate(), so
                ' the date comes from the database clock rather than the client.
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL1=1, Podpis_LEVEL1_IDUzivatel=@UserID, Podpis_LEVEL1_Datum=getdate() WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@UserID", Core.CurrentConnection.User.ID)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            Else
                Core.NETCore.Database.Close(dr, cmd)
            End If
            ' Assigning the function name sets the return value but does not exit, so the
            ' following levels are still evaluated.
            Lock = True
        End If
        '2 FaKUV
        If (Not LevelLock.LockState(Me._documentId, LevelLock.LevelLockLevels.Level2_FaKUv)) And (Level >= Enums.StavyZpracovani.Level2_FaKUv) Then
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(238) Then Return False

            cmd = New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Me._documentId)
            dr = cmd.ExecuteReader
            If dr.Read Then
                Core.NETCore.Database.Close(dr, cmd)
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL2=1, Podpis_LEVEL2_IDUzivatel=@UserID, Podpis_LEVEL2_Datum=getdate() WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@UserID", Core.CurrentConnection.User.ID)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            Else
                Core.NETCore.Database.Close(dr, cmd)
            End If
            Lock = True
        End If
        '3 Provozovatel
        If (Not LevelLock.LockState(Me._documentId, LevelLock.LevelLockLevels.Level3_Provozovatel)) And (Level >= Enums.StavyZpracovani.Level3_Provozovatel) Then
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(240) Then Return False

            cmd = New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Me._documentId)
            dr = cmd.ExecuteReader
            If dr.Read Then
                Core.NETCore.Database.Close(dr, cmd)
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL3=1, Podpis_LEVEL3_IDUzivatel=@UserID, Podpis_LEVEL3_Datum=getdate() WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@UserID", Core.CurrentConnection.User.ID)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            Else
                Core.NETCore.Database.Close(dr, cmd)
            End If
            Lock = True
        End If
        '4 Formální správnost
        If (Not LevelLock.LockState(Me._documentId, LevelLock.LevelLockLevels.Level4_FormalniSpravnost)) And (Level >= Enums.StavyZpracovani.Level4_FormalniSpravnost) Then
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(241) Then Return False

            cmd = New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Me._documentId)
            dr = cmd.ExecuteReader
            If dr.Read Then
                Core.NETCore.Database.Close(dr, cmd)
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL4=1, Podpis_LEVEL4_IDUzivatel=@UserID, Podpis_LEVEL4_Datum=getdate() WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@UserID", Core.CurrentConnection.User.ID)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            Else
                Core.NETCore.Database.Close(dr, cmd)
            End If
            Lock = True
        End If
        '6 Zaúčtování
        If (Not LevelLock.LockState(Me._documentId, LevelLock.LevelLockLevels.Level6_Zauctovani)) And (Level >= Enums.StavyZpracovani.Level6_Zauctovani) Then
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(243) Then Return False

            cmd = New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Me._documentId)
            dr = cmd.ExecuteReader
            If dr.Read Then
                Core.NETCore.Database.Close(dr, cmd)
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL6=1, Podpis_LEVEL6_IDUzivatel=@UserID, Podpis_LEVEL6_Datum=getdate() WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@UserID", Core.CurrentConnection.User.ID)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            Else
                Core.NETCore.Database.Close(dr, cmd)
            End If
            Lock = True
        End If
        '7 Schvaleni uhrady
        If (Not LevelLock.LockState(Me._documentId, LevelLock.LevelLockLevels.Level7_SchvaleniUhrady)) And (Level >= Enums.StavyZpracovani.Level7_SchvaleniUhrady) Then
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(244) Then Return False

            cmd = New SqlClient.SqlCommand("SELECT * FROM DOKLADY WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Me._documentId)
            dr = cmd.ExecuteReader
            If dr.Read Then
                Core.NETCore.Database.Close(dr, cmd)
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL7=1, Podpis_LEVEL7_IDUzivatel=@UserID, Podpis_LEVEL7_Datum=getdate() WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@UserID", Core.CurrentConnection.User.ID)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            Else
                Core.NETCore.Database.Close(dr, cmd)
            End If
            Lock = True
        End If
        ' Reached only when no permission check returned early. It refreshes the labels and
        ' buttons from the stored state.
        NacistStavZpracovani()
    End Function

    ''' <summary>
    ''' Clears exactly one sign-off level and leaves higher and lower levels untouched. Only
    ''' supervisors may do this, and they must also confirm their password. The level's flag becomes
    ''' 0, the user id becomes the sentinel -1, and the date becomes NULL, which
    ''' NacistStavZpracovani then shows as unsigned with empty labels.
    ''' </summary>
    Private Sub Unlock(Level As Enums.StavyZpracovani)
        If Not Core.CurrentConnection.User.IsSupervisor Then
            UI.MsgboxTranslated("K tomuto kroku je potřeba oprávnění skupiny : SUPERVISOR", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If Not Users.UI.ConfirmPasswordDialog Then Exit Sub

        Dim cmd As SqlClient.SqlCommand

        Select Case Level
            Case Enums.StavyZpracovani.Level1_Uctovnictvi
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL1=0, Podpis_LEVEL1_IDUzivatel=-1, Podpis_LEVEL1_Datum=NULL WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)

            Case Enums.StavyZpracovani.Level2_FaKUv
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL2=0, Podpis_LEVEL2_IDUzivatel=-1, Podpis_LEVEL2_Datum=NULL WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)

            Case Enums.StavyZpracovani.Level3_Provozovatel
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL3=0, Podpis_LEVEL3_IDUzivatel=-1, Podpis_LEVEL3_Datum=NULL WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)

            Case Enums.StavyZpracovani.Level4_FormalniSpravnost
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL4=0, Podpis_LEVEL4_IDUzivatel=-1, Podpis_LEVEL4_Datum=NULL WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)

            ' Level 5 can be cleared here even though Lock never sets it.
            Case Enums.StavyZpracovani.Level5_Likvidace
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL5=0, Podpis_LEVEL5_IDUzivatel=-1, Podpis_LEVEL5_Datum=NULL WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)

            Case Enums.StavyZpracovani.Level6_Zauctovani
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL6=0, Podpis_LEVEL6_IDUzivatel=-1, Podpis_LEVEL6_Datum=NULL WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)


            Case Enums.StavyZpracovani.Level7_SchvaleniUhrady
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL7=0, Podpis_LEVEL7_IDUzivatel=-1, Podpis_LEVEL7_Datum=NULL WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@ID", Me._documentId)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
        End Select
        ' Runs only after the supervisor and password checks passed, whether or not Level matched
        ' a case.
        NacistStavZpracovani()
    End Sub

    ''' <summary>
    ''' The return value of Lock is ignored, because Lock refreshes the screen itself.
    ''' </summary>
    Private Sub BtnPodpis4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPodpis4.Click
        Lock(Enums.StavyZpracovani.Level4_FormalniSpravnost)
    End Sub

    Private Sub BtnPodpis6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPodpis6.Click
        Lock(Enums.StavyZpracovani.Level6_Zauctovani)
    End Sub

    Private Sub BtnPodpis7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPodpis7.Click
        Lock(Enums.StavyZpracovani.Level7_SchvaleniUhrady)
    End Sub

    ''' <summary>
    ''' Clicking this without supervisor rights only shows a message, and the stored state stays the
    ''' same.
    ''' </summary>
    Private Sub BtnUnlock4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnlock4.Click
        Unlock(Enums.StavyZpracovani.Level4_FormalniSpravnost)
    End Sub

    Private Sub BtnUnlock6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnlock6.Click
        Unlock(Enums.StavyZpracovani.Level6_Zauctovani)
    End Sub

    Private Sub BtnUnlock7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnlock7.Click
        Unlock(Enums.StavyZpracovani.Level7_SchvaleniUhrady)
    End Sub
#End Region

#Region "Preuctovani & Cleneni DPH & Likvidace"
#Region "Preuctovani & Cleneni DPH"
    ''' <summary>
    ''' After the pre-account editor closes with OK, calls NastavPreuctovani(True). An existing item
    ''' is saved at once, while a new item is saved later through the OK close path.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
        If Core.NETCore.Accounting.UI.EditPredkontace_Doklad(Me._documentId) = Windows.Forms.DialogResult.OK Then
            NastavPreuctovani(True)
            If Not Me.AddNewMode Then Ulozit()
        End If
    End Sub

    ''' <summary>
    ''' Opens the ledger entries for this document with the Doklady link type.
    ''' </summary>
    Private Sub btnUctovani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUctovani.Click
        Core.NETCore.Accounting.UI.ViewLikvidace(Me._documentId, Accounting.Enums.TypVazbyDeniku.Doklady, True)
    End Sub

    ''' <summary>
    ''' Follows the same OK-then-save rule as the pre-account button, but for the VAT breakdown
    ''' editor.
    ''' </summary>
    Private Sub btnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCleneniDPH.Click
        If Core.NETCore.Accounting.VAT.UI.EditCleneniDPH_Doklad(Me._documentId) = Windows.Forms.DialogResult.OK Then
            NastavPreuctovani(True)
            If Not Me.AddNewMode Then Ulozit()
        End If
    End Sub

    ''' <summary>
    ''' Changing between liability and receivable recalculates the amounts. Only this option also
    ''' calls NastavPreuctovani, while the receivable option only recalculates.
    ''' </summary>
    Private Sub OptZavazek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptZavazek.CheckedChanged
        Prepocet()
        NastavPreuctovani(True)
    End Sub

    Private Sub OptPohledavka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptPohledavka.CheckedChanged
        Prepocet()
    End Sub

    Private Sub nmCastkaCizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Prepocet()
    End Sub

    ''' <summary>
    ''' A new rate changes every local amount, so a recalculation follows, then
    ''' NastavPreuctovani(True).
    ''' </summary>
    Private Sub nmKurz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmKurz.ValueChanged
        Prepocet()
        NastavPreuctovani(True)
    End Sub

    Private Sub nmZaklad_Osvobozena_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmZaklad_Osvobozena_Cizi.ValueChanged
        Prepocet()
        NastavPreuctovani(True)
    End Sub

    Private Sub nmZaklad_Snizena_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmZaklad_Snizena_Cizi.ValueChanged
        Prepocet()
    End Sub

    Private Sub nmZaklad_Zakladni_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmZaklad_Zakladni_Cizi.ValueChanged
        Prepocet()
        NastavPreuctovani(True)
    End Sub

    ''' <summary>
    ''' Ignored while the form is still loading, so values set during load do not overwrite stored
    ''' rates. For the main business currency, both rates are forced to 1. For any other currency,
    ''' nmKurz takes the rate for a completed document from ExchangeRates, while nmKurzDPH is left
    ''' as it was. Recalculation follows, then SetTlacitka.
    ''' </summary>
    Private Sub CboMenaCizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMenaCizi.ValueChanged
        If Me.Loaded = False Then Return

        If CboMenaCizi.SelectedItem.DataValue = Core.Setting.SettingForMenaKurz.HlavniObchodniMena Then
            Me.nmKurz.Value = 1.0
            Me.nmKurzDPH.Value = 1.0
        Else
            Me.nmKurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.UkoncenyDoklad, CboMenaCizi.SelectedItem.DataValue, -1).exRate
        End If

        Prepocet()
        SetTlacitka()
    End Sub

    Private Sub cboTypCeny_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTypCeny.ValueChanged
        Prepocet()
    End Sub

    ''' <summary>
    ''' Editing a total with VAT runs Prepocet2 twice and then calls NastavPreuctovani(True). While
    ''' Prepocet is running, these same controls are written by it and raise this handler too.
    ''' </summary>
    Private Sub nmCelkem_Zakladni_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmCelkem_Zakladni_Cizi.ValueChanged
        Prepocet2()
        Prepocet2()
        NastavPreuctovani(True)
    End Sub

    Private Sub nmCelkem_Snizena_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmCelkem_Snizena_Cizi.ValueChanged
        Prepocet2()
        Prepocet2()
        NastavPreuctovani(True)
    End Sub

    ''' <summary>
    ''' Derives everything from the foreign-currency bases. It computes VAT and totals for the
    ''' reduced and basic rates, converts every amount with nmKurz, and then fills the two grand
    ''' totals according to cboTypCeny. It does nothing before the form is loaded. It also does
    ''' nothing while a previous call is still running, because the control assignments below raise
    ''' ValueChanged events that would otherwise call it again.
    ''' </summary>
    Private Sub Prepocet()
        '''''''   P R E P O C E T   M E N Y   ''''''''
        ''''''''' PREPOCET ZE CIZI MENY NA POWER-IS MENU
        If (Me.Loaded = False) Or (IsInPrepocet = True) Then Exit Sub
        IsInPrepocet = True
        Try
            Dim vystup As Core.CoreOld.structure_DPH

            ' Each total is the base returned by NUMERIC_DPH_Vypocet plus its VAT, computed with
            ' the rate taken from Accounting.VAT.UI.
            vystup = Core.CoreOld.NUMERIC_DPH_Vypocet(nmZaklad_Snizena_Cizi.Value, Accounting.VAT.UI.DPHSazbaSnizena)  'structure_dph
            nmDPH_Snizena_Cizi.Value = vystup.DPHCastka
            nmCelkem_Snizena_Cizi.Value = CDbl(vystup.DPHCastka + vystup.DPHZaklad)

            vystup = Core.CoreOld.NUMERIC_DPH_Vypocet(nmZaklad_Zakladni_Cizi.Value, Accounting.VAT.UI.DPHSazbaZakladni)  'structure_dph
            nmDPH_Zakladni_Cizi.Value = vystup.DPHCastka
            nmCelkem_Zakladni_Cizi.Value = CDbl(vystup.DPHCastka + vystup.DPHZaklad)


            ' Divide chooses the direction of conversion. For a base of 100 at rate 25, the local
            ' value is 2500 when Divide is False and 4 when it is True.
            If Not Divide Then
                'VERZE * KURZ
                nmZaklad_Osvobozena.Value = nmZaklad_Osvobozena_Cizi.Value * nmKurz.Value

                nmZaklad_Snizena.Value = nmZaklad_Snizena_Cizi.Value * nmKurz.Value
                nmDPH_Snizena.Value = nmDPH_Snizena_Cizi.Value * nmKurz.Value
                nmCelkem_Snizena.Value = nmCelkem_Snizena_Cizi.Value * nmKurz.Value

                nmZaklad_Zakladni.Value = nmZaklad_Zakladni_Cizi.Value * nmKurz.Value
                nmDPH_Zakladni.Value = nmDPH_Zakladni_Cizi.Value * nmKurz.Value
                nmCelkem_Zakladni.Value = nmCelkem_Zakladni_Cizi.Value * nmKurz.Value
            Else
                'VERZE / KURZ
                nmZaklad_Osvobozena.Value = nmZaklad_Osvobozena_Cizi.Value / nmKurz.Value

                nmZaklad_Snizena.Value = nmZaklad_Snizena_Cizi.Value / nmKurz.Value
                nmDPH_Snizena.Value = nmDPH_Snizena_Cizi.Value / nmKurz.Value
                nmCelkem_Snizena.Value = nmCelkem_Snizena_Cizi.Value / nmKurz.Value

                nmZaklad_Zakladni.Value = nmZaklad_Zakladni_Cizi.Value / nmKurz.Value
                nmDPH_Zakladni.Value = nmDPH_Zakladni_Cizi.Value / nmKurz.Value
                nmCelkem_Zakladni.Value = nmCelkem_Zakladni_Cizi.Value / nmKurz.Value
            End If

            ' Case 0 adds totals that include VAT, and case 1 adds bases only. For example, exempt
            ' 100, reduced base 200 with total 230, and basic base 300 with total 360 give 690
            ' under 0 and 600 under 1. Any other value leaves both grand totals unchanged.
            Select Case CInt(cboTypCeny.SelectedItem.DataValue)
                Case 0
                    nmCelkem_Cizi.Value = nmZaklad_Osvobozena_Cizi.Value + nmCelkem_Snizena_Cizi.Value + nmCelkem_Zakladni_Cizi.Value
                    nmCelkem.Value = nmZaklad_Osvobozena.Value + nmCelkem_Snizena.Value + nmCelkem_Zakladni.Value
                Case 1
                    nmCelkem_Cizi.Value = nmZaklad_Osvobozena_Cizi.Value + nmZaklad_Snizena_Cizi.Value + nmZaklad_Zakladni_Cizi.Value
                    nmCelkem.Value = nmZaklad_Osvobozena.Value + nmZaklad_Snizena.Value + nmZaklad_Zakladni.Value
            End Select

        Finally
            ' Resetting in Finally means an exception cannot leave recalculation permanently
            ' blocked.
            IsInPrepocet = False
        End Try
    End Sub
#End Region
#End Region
End Class
