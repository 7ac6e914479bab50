' Edits one text-type line item of a document, stored as a row of DOKLADY_Polozky identified by
' iID. The constructor stores the document, currency, contact and rate values, loads the row with
' Nacist, and then either locks the controls or leaves them editable. Closing with OK validates
' and saves through Ulozit. Cancelling a newly added item deletes its row. The two accounting
' buttons save a new item first, and the shared AddNewMode and SaveOK fields carry that outcome
' between these paths.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Public Class Add_Polozka_text

    ''' <summary>
    ''' True while the row for iID exists only because this dialog is adding it. Cancelling then
    ''' deletes the row. It becomes False once an accounting button has saved the item, so a later
    ''' cancel keeps it.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    Dim Loaded As Boolean = False
    Dim iIDDoklad As Integer = -1
    Dim iID As Integer = -1
    ''' <summary>
    ''' Passed to CtlCeny1.Nacist and then replaced by the Kurz value stored on the row.
    ''' </summary>
    Dim iKurz As Double = 1
    Dim iIDMenaCizi As Integer = -1
    Dim iIDMena As Integer = -1
    Dim iIDKontakt As Integer = -1
    Dim iReadOnly As Boolean = False
    Dim iReadOnlyMsg As String = ""
    Dim iJeDobropis As Boolean = False
    ''' <summary>
    ''' Ulozit resets this to False and sets it True only after both the UPDATE and the price save
    ''' finish. Callers read it to decide whether to keep the form open or stop.
    ''' </summary>
    Dim SaveOK As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal Kurz As Double, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String, ByVal JeDobropis As Boolean)

        ' Volání metody InitializeComponent je vyžadováno návrhářem formulářů systému Windows.
        InitializeComponent()
        '-------------------------------------------------------------------------------------------------
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        '-------------------------------------------------------------------------------------------------

        iID = ID
        iIDDoklad = IDDoklad
        iKurz = Kurz
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDKontakt = IDKontakt
        Me.AddNewMode = AddNewMode
        iReadOnly = isReadOnly
        iReadOnlyMsg = isReadOnlyMsg

        iJeDobropis = JeDobropis

        ' Přidejte libovolný kód inicializace po volání InitializeComponent().
        Nacist()

        ' Supervisors get an unlock button. InfoLabel1_OnUlock re-enables the same controls that
        ' the Else branch enables.
        If iReadOnly = True Then
            If CurrentConnection.mdCurrent.User.IsSupervisor Then
                InfoLabel1.UnlockButton = True
            End If
            InfoLabel1.InfoType = InfoLabel.InfoLabelType.Report
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
            CtlCeny1.Enabled = False
            chkMinusem.Enabled = False
            BtnOK.Enabled = False
            BtnRetry.Enabled = False
            BtnPredkontace.Enabled = False
            BtnCleneniDPH.Enabled = False
        Else
            CtlCeny1.Enabled = True
            chkMinusem.Enabled = True
            InfoLabel1.ResetInfoText()
            BtnOK.Enabled = True
            BtnRetry.Enabled = True
            BtnPredkontace.Enabled = True
            BtnCleneniDPH.Enabled = True
        End If

        ' This runs after Nacist, so for a credit note it overrides the stored sign. Hiding the
        ' box also keeps the user from clearing it.
        If iJeDobropis Then
            chkMinusem.Checked = True
            chkMinusem.Visible = False
        End If

        ' Set only after loading and enabling have finished.
        Loaded = True

    End Sub

    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        CtlCeny1.Enabled = True
        chkMinusem.Enabled = True
        InfoLabel1.ResetInfoText()
        BtnOK.Enabled = True
        BtnRetry.Enabled = True
        BtnPredkontace.Enabled = True
        BtnCleneniDPH.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the row by iID. If no row is found, the text fields stay as designed and CtlCeny1 is
    ''' not loaded.
    ''' </summary>
    Private Sub Nacist()
        ' ----------------------------------------------------------------------------------------
        Dim cmd As New SqlClient.SqlCommand
        Dim RS As SqlClient.SqlDataReader = Nothing
        ' ----------------------------------------------------------------------------------------
        cmd.Connection = Database.Connection
        ' ----------------------------------------------------------------------------------------

        Try

            ' Připravit SQL příkaz
            cmd.CommandText = "SELECT * from DOKLADY_Polozky where ID=" & iID

            RS = cmd.ExecuteReader
            If RS.Read = True Then
                TxtPolozka.Text = Trim(RS.Item("Nazev_2") & "")
                ' A stored quantity of -2 ticks the box and a quantity of 3 clears it, so the sign
                ' is shown through the checkbox.
                If Database.cSysnum(RS.Item("Mnozstvi_Vydej") & "") < 0 Then
                    chkMinusem.Checked = True
                Else
                    chkMinusem.Checked = False
                End If

                ' Runs before iKurz is reassigned, so the price control receives the rate given to
                ' the constructor, not the stored one.
                CtlCeny1.Nacist(iID, True, iIDMena, iIDMenaCizi, iKurz, AddNewMode, Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDKontakt, -1, Doklady.Vydane.Enums.TypPolozky.Typ7)

                iKurz = Database.cSysnum(RS.Item("Kurz") & "")

                TxtPoznamka.Text = Trim(RS.Item("Poznamka") & "")

            End If
            RS.Close()

            ' This sits outside the Read check, so a new item starts with quantity 1 even when no
            ' row was read.
            If AddNewMode Then
                CtlCeny1.Mnozstvi = 1
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Closes the reader and command on both the success and the error path.
            Database.Close(RS, cmd)
        End Try
        ' ----------------------------------------------------------------------------------------
    End Sub
    Private Sub Ulozit()
        ' ----------------------------------------------------------------------------------------
        Dim cmd As New SqlClient.SqlCommand
        ' ----------------------------------------------------------------------------------------
        cmd.Connection = Database.Connection
        ' ----------------------------------------------------------------------------------------

        SaveOK = False
        Try

            ' The row must already exist, because this only updates it. Type, movement kind 2,
            ' both stock flags and the rounding flag are fixed values. The note and name are
            ' passed to CorrectSQLString with limits of 120 and 80.
            cmd.CommandText = "UPDATE		DOKLADY_Polozky " & _
                              "SET			ID_Doklad=" & iIDDoklad & ", " & _
                              "					ID_Typ=" & Doklady.Vydane.Enums.TypPolozky.Typ7 & ", " & _
                              "					ID_DruhPohybu=" & 2 & ", " & _
                              "					PrijmoutNaSklad=" & 0 & ", " & _
                              "					PrijmutoNaSklad=" & 0 & ", " & _
                              "					Poznamka= '" & Database.CorrectSQLString(TxtPoznamka.Text, 120) & "', " & _
                              "					Nazev_2= '" & Database.CorrectSQLString(TxtPolozka.Text, 80) & "', " & _
                              "					Je_Zaokrouhleni=" & 0 & " " & _
                              "WHERE		ID=" & iID

            cmd.ExecuteNonQuery()

            ' The prices and the negative flag are saved only after the UPDATE above succeeds.
            CtlCeny1.Ulozit(iID, chkMinusem.Checked, 0)
            SaveOK = True

        Catch ex As Exception
            ' The error is reported, and SaveOK stays False, so the caller keeps the form open.
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
        ' ----------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Only sets the result. Validation and saving run in the Closing handler.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Behaves exactly like OK.
    ''' </summary>
    Private Sub BtnRetry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure: empty name, zero quantity, zero price.
    ''' Each shows a translated message, and the first two also move focus to the offending field.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Trim(TxtPolozka.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(1050, MsgBoxStyle.Information)
            TxtPolozka.Focus()
            Return False
        End If

        If CtlCeny1.Mnozstvi = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(1048, MsgBoxStyle.Information)
            CtlCeny1.nmeMnozstvi.Focus()
            Return False
        End If

        If CtlCeny1.CenaMO = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(1049, MsgBoxStyle.Information)
            Return False
        End If

        Return True
    End Function
    Private Sub DeleteOnCancelNew()
        Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
    End Sub

    ''' <summary>
    ''' With OK, a failed validation or save cancels the close, so the user's input stays on screen.
    ''' Any other result, including Storno, deletes the row when the item is still new.
    ''' </summary>
    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If Not SaveOK Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            If AddNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any exception from setting focus is ignored.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            TxtPolozka.Focus()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Pre-accounting is edited against the stored row, so a new item must first be confirmed,
    ''' validated and saved. Answering No aborts. Clearing AddNewMode afterwards keeps a later
    ''' cancel from deleting the saved row.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(846, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If Not ValidateForm() Then Exit Sub
                Ulozit()
                If Not SaveOK Then Exit Sub

                AddNewMode = False
            Else
                Exit Sub
            End If
        End If

        Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
    End Sub

    ''' <summary>
    ''' Follows the same save-first sequence as BtnPredkontace_Click, but for the VAT breakdown.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(847, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If Not ValidateForm() Then Exit Sub
                Ulozit()
                If Not SaveOK Then Exit Sub

                AddNewMode = False
            Else
                Exit Sub
            End If
        End If

        Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub

End Class
