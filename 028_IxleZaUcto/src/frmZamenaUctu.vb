' Form that rewrites one account number to another in the UCTO_Denik journal, on the MD side, the
' DL side or both. Rows are limited to one year, and optionally to a month, a centre and a single
' partner. The start button locks the inputs and copies the account texts and the partner flag
' into fields, then starts a BackgroundWorker. The worker runs Prevest, which builds and runs the
' UPDATE batches. The completion handler unlocks the form and reports success, or the message that
' the worker stored in prevodChyba.
Imports Core.NETCore
Imports Ixleza.Controls

Public Class frmZamenaUctu

    Sub New()
        InitializeComponent()

        ' Year and month lists start on the current year and month; the centre list gets an extra
        ' "<všechny>" entry, and Prevest adds a centre filter only when the selected DataValue is
        ' above zero.
        Core.Periody.UI.SeznamRoku(cboRok, Now.Year, False)
        Core.Periody.UI.SeznamMesicu(cboMesic, Now.Month, False, False)
        Core.NETCore.Strediska.UI.FillListOfStrediska(cboStredisko, -1, True, "<všechny>")
    End Sub

    ''' <summary>
    ''' Builds one UPDATE per checked side from the snapshot fields and the current combo
    ''' selections, and runs them one after another on the same command. If the second statement
    ''' fails, the first one's changes stay in place.
    ''' </summary>
    Private Sub Prevest()
        Dim cmd As New Core.IxlezaSQLCommand
        ' The batches can touch a whole year of journal rows, so the command gets a longer timeout
        ' than usual.
        cmd.CommandTimeout = 300

        Try
            ' Doubling single quotes keeps the account text inside the SQL string literal, so O'1
            ' is sent as 'O''1'.
            Dim ucetNovy As String = Replace(prevodUcetNovy, "'", "''")
            Dim ucetPuvodni As String = Replace(prevodUcetPuvodni, "'", "''")
            ' Without the partner restriction, rows are matched only by raw account, centre, month
            ' and year.
            If (prevodPartner = False) Then
                If chkPrevodUctuMD.Checked Then
                    'Standartni postup na MD strane - prekopirovani UCT_MD_Raw a UCT_MD. Bere se v potaz vyplneni strediska a mesice a roku 

                    cmd.CommandText = "UPDATE		UCTO_Denik SET		UCT_MD_Raw='" & ucetNovy & "', " & _
                                      "			UCT_MD='000-000-" & ucetNovy & "-000' " & _
                                      "WHERE		UCT_MD_Raw='" & ucetPuvodni & "' " & _
                                      "			" & IIf(cboStredisko.SelectedItem.DataValue > 0, " AND ID_Stredisko=" & cboStredisko.SelectedItem.DataValue & " ", "") & _
                                      " " & _
                                      "			" & IIf(chkPrevodMesic.Checked, " AND Month(Datum)=" & cboMesic.SelectedItem.DataValue & " ", " ") & _
                                      " " & _
                                      "			" & " AND Year(Datum)=" & cboRok.SelectedItem.DataValue & " " & _
                                      "			"
                    ' The formatted column is the raw value between fixed segments: new account
                    ' 311 gives UCT_MD='000-000-311-000'. With centre 5 selected and month 3
                    ' checked, the filter reads UCT_MD_Raw='old' AND ID_Stredisko=5 AND
                    ' Month(Datum)=3 AND Year(Datum)=selected year. The year filter is always
                    ' added.
                    cmd.ExecuteNonQuery(2)
                End If

                ' When both sides are checked, the DL side runs as its own statement after the MD
                ' one, so a row whose MD and DL both hold the old account is changed on both
                ' sides.
                If chkPrevodUctuDL.Checked Then
                    'Standartni postup na DL strane - prekopirovani UCT_DL_Raw a UCT_DL. Bere se v potaz vyplneni strediska a mesice a roku

                    cmd.CommandText = "UPDATE		UCTO_Denik SET		UCT_DL_Raw='" & ucetNovy & "', " & _
                                      "			UCT_DL='000-000-" & ucetNovy & "-000' " & _
                                      "WHERE		UCT_DL_Raw='" & ucetPuvodni & "' " & _
                                      "			" & IIf(cboStredisko.SelectedItem.DataValue > 0, " AND ID_Stredisko=" & cboStredisko.SelectedItem.DataValue & " ", "") & _
                                      " " & _
                                      "			" & IIf(chkPrevodMesic.Checked, " AND Month(Datum)=" & cboMesic.SelectedItem.DataValue & " ", " ") & _
                                      " " & _
                                      "			" & " AND Year(Datum)=" & cboRok.SelectedItem.DataValue & " " & _
                                      "			"
                    cmd.ExecuteNonQuery(2)
                End If
            Else
                'prevod v navazani na partnera
                If chkPrevodUctuMD.Checked Then
                    'probehne prevod uctu na MD strane v navazani na partnera
                    cmd.CommandText = "DECLARE @DocIDs table (ID int)	;" & _
                                        "INSERT INTO @DocIDs SELECT ID FROM DOKLADY with (nolock) WHERE ID_Kontakt = " & CtlPartner1.IDKontakt & " " & _
                                        "DECLARE @DnIDs table (ID int)	;" & _
                                        "INSERT INTO @DnIDs  SELECT ID FROM DOKLADY_Prijemky with (nolock) WHERE ID_Dodavatel = " & CtlPartner1.IDKontakt & " " & _
                                        "DECLARE @PayIDs table (ID int)	;" & _
                                        "INSERT INTO @PayIDs SELECT DOKLADY_Uhrady.ID FROM DOKLADY_Uhrady with (nolock) " & _
                                        " JOIN DOKLADY with (nolock) ON DOKLADY.ID=DOKLADY_Uhrady.ID_Doklad WHERE DOKLADY.ID_Kontakt = " & CtlPartner1.IDKontakt & " " & _
                                        "						" & _
                                        "UPDATE		UCTO_Denik " & _
                                        "SET		UCT_MD_Raw='" & ucetNovy & "', " & _
                                        "			UCT_MD='000-000-" & ucetNovy & "-000' " & _
                                        "WHERE		UCT_MD_Raw='" & ucetPuvodni & "' " & _
                                        "			" & IIf(cboStredisko.SelectedItem.DataValue > 0, " AND ID_Stredisko=" & cboStredisko.SelectedItem.DataValue & " ", "") & _
                                        " " & _
                                        "			" & IIf(chkPrevodMesic.Checked, " AND Month(Datum)=" & cboMesic.SelectedItem.DataValue & " ", " ") & _
                                        " " & _
                                        "			" & " AND Year(Datum)=" & cboRok.SelectedItem.DataValue & " " & _
                                        "			AND (UCTO_Denik.ID_Doklad in (SELECT ID FROM @DocIDs) OR UCTO_Denik.ID_Prijemka in (SELECT ID FROM @DnIDs) OR UCTO_Denik.ID_Uhrada in (SELECT ID FROM @PayIDs)) " & _
                                        "			"
                    ' The batch first collects three ID sets into table variables: the partner's
                    ' documents, the receipts where the partner is supplier, and the payments of
                    ' the partner's documents. The update then keeps only journal rows pointing to
                    ' any of these through ID_Doklad, ID_Prijemka or ID_Uhrada.
                    cmd.ExecuteNonQuery(2)
                End If

                ' Same partner-limited batch for the DL side; its extra FROM UCTO_Denik names the
                ' same single table, so the rows matched are those of the MD version.
                If chkPrevodUctuDL.Checked Then
                    'pokud je zaskrnute omezeni na partnera
                    cmd.CommandText = "DECLARE @DocIDs table (ID int)	;" & _
                                        "INSERT INTO @DocIDs SELECT ID FROM DOKLADY with (nolock) WHERE ID_Kontakt = " & CtlPartner1.IDKontakt & " " & _
                                        "DECLARE @DnIDs table (ID int)	;" & _
                                        "INSERT INTO @DnIDs  SELECT ID FROM DOKLADY_Prijemky with (nolock) WHERE ID_Dodavatel = " & CtlPartner1.IDKontakt & " " & _
                                        "DECLARE @PayIDs table (ID int)	;" & _
                                        "INSERT INTO @PayIDs SELECT DOKLADY_Uhrady.ID FROM DOKLADY_Uhrady with (nolock) " & _
                                        " JOIN DOKLADY with (nolock) ON DOKLADY.ID=DOKLADY_Uhrady.ID_Doklad WHERE DOKLADY.ID_Kontakt = " & CtlPartner1.IDKontakt & " " & _
                                        "						" & _
                                        "UPDATE		UCTO_Denik " & _
                                        "SET		UCT_DL_Raw='" & ucetNovy & "', " & _
                                        "			UCT_DL='000-000-" & ucetNovy & "-000' " & _
                                        "FROM		UCTO_Denik " & _
                                        "WHERE		UCT_DL_Raw='" & ucetPuvodni & "' " & _
                                        "			" & IIf(cboStredisko.SelectedItem.DataValue > 0, " AND ID_Stredisko=" & cboStredisko.SelectedItem.DataValue & " ", "") & _
                                        " " & _
                                        "			" & IIf(chkPrevodMesic.Checked, " AND Month(Datum)=" & cboMesic.SelectedItem.DataValue & " ", " ") & _
                                        " " & _
                                        "			" & " AND Year(Datum)=" & cboRok.SelectedItem.DataValue & " " & _
                                        "			AND (UCTO_Denik.ID_Doklad in (SELECT ID FROM @DocIDs) OR UCTO_Denik.ID_Prijemka in (SELECT ID FROM @DnIDs) OR UCTO_Denik.ID_Uhrada in (SELECT ID FROM @PayIDs)) " & _
                                        "			"
                    cmd.ExecuteNonQuery(2)
                End If
            End If

        Catch ex As Exception
            ' Rethrowing sends the failure to bg_DoWork, which turns the message into the error
            ' report.
            Throw ex
        Finally
            ' The command is closed whether the updates succeed or fail.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Runs Prevest off the UI thread; the fields below carry the inputs in and the error text out.
    ''' </summary>
    Dim WithEvents bg As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Snapshots of the textboxes taken in btnSpustit_Click before the worker starts.
    ''' </summary>
    Private prevodUcetNovy As String = ""
    Private prevodUcetPuvodni As String = ""
    Private prevodPartner As Boolean = False
    ''' <summary>
    ''' Written by the worker and read in bg_RunWorkerCompleted; it is reset to empty before each
    ''' run.
    ''' </summary>
    Private prevodChyba As String = ""

    Private Sub PrmPrevodZustatku_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' While a run is in progress, closing is refused with a message.
        If bg.IsBusy Then
            Ixleza.Controls.UI.MsgboxTranslated(Me.LoadObject("msg1", "Probíhá převod účtů. Vyčkejte na dokončení této úlohy."))
            e.Cancel = True
        Else
            bg.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Disables every input, so the selections Prevest reads cannot change mid-run, and shows the
    ''' busy animation.
    ''' </summary>
    Private Sub btnSpustit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpustit.Click

        txtUcetNovy.Enabled = False
        txtUcetPuvodni.Enabled = False
        chkPrevodUctuDL.Enabled = False
        chkPrevodUctuMD.Enabled = False
        chkPrevodMesic.Enabled = False
        cboRok.Enabled = False
        cboMesic.Enabled = False
        cboStredisko.Enabled = False
        chkPartner.Enabled = False
        CtlPartner1.Enabled = False
        btnSelectPartner.Enabled = False
        btnSpustit.Enabled = False
        UA1.Visible = True
        UA1.Start(True)

        ' Values are copied before RunWorkerAsync so the worker reads these fields, not the
        ' textboxes.
        prevodUcetNovy = txtUcetNovy.Text
        prevodUcetPuvodni = txtUcetPuvodni.Text
        prevodPartner = chkPartner.Checked
        prevodChyba = ""
        ' The button is already disabled, so a second run cannot start while this one is busy.
        bg.RunWorkerAsync()


    End Sub

    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Try
            Prevest()
            ' Result 1 marks success; every exception is caught below, so the result is always 0
            ' or 1.
            e.Result = 1
        Catch ex As Exception
            ' Only the message is kept for the user; the exception itself is dropped.
            prevodChyba = ex.Message
            e.Result = 0
        End Try
    End Sub

    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted

        UA1.Visible = False
        UA1.Stop()
        txtUcetNovy.Enabled = True
        txtUcetPuvodni.Enabled = True
        chkPrevodUctuDL.Enabled = True
        chkPrevodUctuMD.Enabled = True
        chkPrevodMesic.Enabled = True
        cboRok.Enabled = True
        cboMesic.Enabled = True
        cboStredisko.Enabled = True
        chkPartner.Enabled = True
        ' The partner control is enabled again only if partner restriction is checked, matching
        ' chkPartner_CheckedChanged.
        CtlPartner1.Enabled = chkPartner.Checked
        btnSelectPartner.Enabled = True
        btnSpustit.Enabled = True
        ' Concatenating with an empty string turns a missing result into text that Val reads as 0,
        ' so anything other than 1 counts as failure.
        If Val(e.Result & "") = 1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Me.LoadObject("msg3", "Převod je dokončen."), MsgBoxStyle.Information)
        Else
            ' The stored exception message is appended under the translated error text.
            Ixleza.Controls.UI.MsgboxTranslated(Me.LoadObject("msg2", "Při převodu zůstatků došlo k chybě.") & vbCrLf & prevodChyba)
        End If

    End Sub

    Private Sub btnSelectPartner_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectPartner.Click

        ' A non-positive return from the partner list leaves the previously chosen partner
        ' unchanged.
        Dim idk As Integer = Core.NETCore.Partneri.Partner.GetNew.List("")
        If idk > 0 Then
            CtlPartner1.IDKontakt = idk
        End If

    End Sub

    Private Sub chkPartner_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPartner.CheckedChanged
        ' The partner control is usable only while restriction by partner is checked.
        CtlPartner1.Enabled = chkPartner.Checked
    End Sub
End Class
