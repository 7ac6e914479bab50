' Validates the wizard steps and imports EDI data for a received document. ValidateStep checks
' each wizard page before moving on, and uses ValidateInvNumber to look in DOKLADY for a document
' with the same number. GetKurzy refills the two exchange-rate fields when the issue date or
' currency changes after the form has loaded. ChooseEDIFile parses the chosen file into ediFaktura
' or ediDodaciList, depending on which option button is checked, and copies its dates and number
' into the form. StartEDIImport later reads that same parsed object and creates one item per
' parsed line on the document identified by iID, so a file must be parsed before it runs.
Imports Core.CurrentConnection
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.Doklady.Prijate.Enums
Imports Core.NETCore.Prevodniky
Imports Core.NETCore
Imports IxleZa.EDI.Doklady
Imports IxleZa.EDI.Doklady.DodaciList
Imports IxleZa.EDI.Doklady.Faktura
Imports IxleZa.EDI.Import.Doklady.Faktura
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports System.Data.SqlClient
Imports Core.NETCore.UI.ErrorHandler
Imports IxleZa.EDI
Imports Core.NETCore.UserInterface

Partial Class AddDokladWizard
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Returns False, after showing a message and usually focusing the offending control, as soon
    ''' as one check on the page fails. Steps 2 and 3 have no checks and always pass.
    ''' </summary>
    Private Function ValidateStep(ByVal IDStep As Integer) As Boolean
        Select Case IDStep
            Case 0
                ' A value below 1 is treated as no supplier being picked.
                Dim IDDodavatel As Integer = ctlDodavatel.IDKontakt
                If IDDodavatel < 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(840), MsgBoxStyle.Information, Nothing, "")
                    Return False
                End If
            Case 1
                ' And evaluates both operands, so CboDruhDokladu must have a selected item even
                ' when OptFaktura is not checked.
                If CboDruhDokladu.SelectedItem.DataValue < 1 And OptFaktura.Checked Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(841), MsgBoxStyle.Information, Nothing, "")
                    CboDruhDokladu.Focus()
                    Return False
                End If

                If Not Core.DateTime.mdDateTime.IsDateTime(DT_Vystaveni.Value) Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(842), MsgBoxStyle.Information, Nothing, "")
                    DT_Vystaveni.Focus()
                    Return False
                End If

                ' This runs before ValidateInvNumber, so the duplicate query never runs with an
                ' empty number.
                If Len(Trim(TxtCisloDokladu.Text)) = 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "")
                    TxtCisloDokladu.Focus()
                    Return False
                End If

                ' Rejects a foreign rate left with a VAT rate of exactly 1.0. Example: nm_Kurz
                ' 25.3 with nm_KurzDPH 1.0 on an OptFaktura document fails. The check is skipped
                ' when OptDodaciList or OptZaloha is checked.
                If nm_Kurz.Value <> 1.0 And nm_KurzDPH.Value = 1.0 And Not OptDodaciList.Checked And Not OptZaloha.Checked Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(844), MsgBoxStyle.Information, Nothing, "")
                    nm_KurzDPH.Focus()
                    Return False
                End If

                If Not ValidateInvNumber() Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(845), MsgBoxStyle.Information, Nothing, "")
                    Return False
                End If

                ' When EDI is used, this jumps straight to the last tab, which holds the EDI
                ' controls, and the step still counts as valid.
                If chkUseEDI.Checked Then
                    tbWizard.Tabs(tbWizard.Tabs.Count - 1).Selected = True
                End If

            Case 2

            Case 3

        End Select
        Return True
    End Function

    ''' <summary>
    ''' Returns True when the supplier has no type-1 document whose number matches the trimmed
    ''' TxtCisloDokladu. OptDodaciList numbers are compared only against records with ID_DruhDokladu
    ''' 15, and all other numbers only against the remaining kinds. So the same number can exist
    ''' once in each group.
    ''' </summary>
    Private Function ValidateInvNumber() As Boolean
        Dim sqlComm As SqlCommand
        Dim sqlD As SqlDataReader
        Dim bla As Boolean
        Dim strsql As String = ""
        If OptDodaciList.Checked Then
            strsql = "SELECT * FROM DOKLADY WHERE      ID_Kontakt=" & ctlDodavatel.IDKontakt & " AND " &
                              "           ID_TypDokladu=" & 1 & " AND " &
                              "           ID_DruhDokladu=" & 15 & " AND " &
                              "           Cislo_Dokladu Like @CisloDokladu "
        Else
            strsql = "SELECT * FROM DOKLADY WHERE      ID_Kontakt=" & ctlDodavatel.IDKontakt & " AND " &
                              "           ID_TypDokladu=" & 1 & " AND " &
                              "           ID_DruhDokladu<>" & 15 & " AND " &
                              "           Cislo_Dokladu Like @CisloDokladu "
        End If

        sqlComm = New SqlCommand(strsql, Database.Connection)
        ' With LIKE, the number is matched as a pattern. A number without wildcard characters
        ' behaves as an exact match.
        sqlComm.Parameters.AddWithValue("@CisloDokladu", Trim(TxtCisloDokladu.Text))
        sqlD = sqlComm.ExecuteReader
        ' Reading just the first row is enough, because any match means the number is taken.
        If sqlD.Read Then
            bla = False
        Else
            bla = True
        End If
        ' The reader and command are closed before returning, so the shared Database.Connection
        ' can serve the next command.
        Database.Close(sqlD, sqlComm)
        Return bla
    End Function

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub CboDruhDokladu_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboDruhDokladu.ValueChanged
        SetTlacitka()
    End Sub

    Private Sub cboEDIType_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboEDIType.ValueChanged
        ' Any DataValue other than -1 enables the file box. The file dialog itself is opened by
        ' the editor button on txtEDIFile.
        If cboEDIType.SelectedItem.DataValue <> -1 Then
            txtEDIFile.Enabled = True
        Else
            txtEDIFile.Enabled = False
        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub CboMena_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMena1.ValueChanged
        ' The Loaded guard stops rate lookups from firing while the form is still filling its
        ' controls.
        If Not Loaded Then Exit Sub

        GetKurzy()

    End Sub

    Private Sub DT_Vystaveni_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DT_Vystaveni.ValueChanged
        If Not Loaded Then Exit Sub

        Try
            ' DUZP follows the issue date by default. Any error from the control is swallowed, so
            ' the rate refresh below still runs.
            DT_DUZP.Value = DT_Vystaveni.Value
        Catch
        End Try
        GetKurzy()
    End Sub

    ''' <summary>
    ''' nm_Kurz gets the buy rate for the supplier on the issue date. nm_KurzDPH gets the rate from
    ''' GetExchnageRateCNB. If that lookup reports Valid = False, nm_KurzDPH copies nm_Kurz and
    ''' lblDPHKurzInfo becomes visible. Nothing changes while DT_Vystaveni is empty.
    ''' </summary>
    Private Sub GetKurzy()
        Try
            If DT_Vystaveni.Value IsNot Nothing Then
                nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Consumer, CboMena1.SelectedItem.DataValue, CDate(DT_Vystaveni.Value), ctlDodavatel.IDKontakt).exRateBuy

                Dim xx As Core.Shared.WorldRegions.ExchangeRates.ExchnageRateSimple = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRateCNB(CboMena1.SelectedItem.DataValue, CDate(DT_Vystaveni.Value))
                If xx.Valid = False Then
                    nm_KurzDPH.Value = nm_Kurz.Value
                    lblDPHKurzInfo.Visible = True
                Else
                    nm_KurzDPH.Value = xx.Kurz
                    lblDPHKurzInfo.Visible = False
                End If

            End If

        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub

    ''' <summary>
    ''' Refreshes the rates each time the date picker opens, not only when its value changes.
    ''' </summary>
    Private Sub DT_Vystaveni_BeforeDropDown(ByVal sender As Object, ByVal e As ComponentModel.CancelEventArgs) Handles DT_Vystaveni.BeforeDropDown
        If Not Loaded Then Exit Sub

        GetKurzy()
    End Sub

    Private Sub txtEDIFile_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) Handles txtEDIFile.EditorButtonClick
        If e.Button.Key = "Get" Then
            ChooseEDIFile()
        End If
    End Sub

    ''' <summary>
    ''' After the user confirms a file, the file is parsed while the task panel and wait cursor are
    ''' shown. On success the parsed header fills the form fields. On failure a message appears, the
    ''' path is cleared, chkUseEDI is unchecked, and the parsed object is left for StartEDIImport to
    ''' read.
    ''' </summary>
    Private Sub ChooseEDIFile()
        Using fDialog As New OpenFileDialog
        ' ObviTec files are CSV, and every other import type is XML. The "all files" filter
        ' stays available as the second choice.
        Dim itm As Import.ImportType = cboEDIType.SelectedItem.DataValue
        If itm = Import.ImportType.ObviTec Then
            fDialog.Filter = "CSV (*.csv)|*.csv|" & Translator.LocalizedString(1131) & " (*.*)|*.*"
        Else
            fDialog.Filter = "XML (*.xml)|*.xml|" & Translator.LocalizedString(1131) & " (*.*)|*.*"
        End If
        fDialog.Multiselect = False
        If fDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtEDIFile.Text = fDialog.FileName

            ' TaskShow is paired with TaskHide in every branch below, including the one where
            ' neither option is checked.
            Core.NETCore.UserInterface.UI.TaskShow(Me, "Probíhá zpracování EDI souboru.", "", "Aplikace načítá data z vámi vybraného datového souboru.")
            If OptFaktura.Checked Then
                Application.DoEvents()
                Cursor = Cursors.WaitCursor
                MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                Application.DoEvents()
                ' For OptFaktura, DataValue values 1 and 2 select the two XML parsers, and
                ' ImportType.ObviTec selects the CSV parser.
                Select Case CInt(cboEDIType.SelectedItem.DataValue)
                    Case 1
                        ediFaktura = Ixleza.EDI.Import.Doklady.Faktura.Bosch.ImportXML(txtEDIFile.Text)
                    Case 2
                        ediFaktura = Ixleza.EDI.Import.Doklady.Faktura.Bosch.ImportXMLTecLocal(txtEDIFile.Text)
                    Case Import.ImportType.ObviTec
                        ediFaktura = Import.Doklady.Faktura.ObviTec.ImportCsv(txtEDIFile.Text)
                End Select
                Application.DoEvents()
                Cursor = Cursors.Default
                MainForm.GetNew.SetCursor(Cursors.Default)
                Application.DoEvents()
                Core.NETCore.UserInterface.UI.TaskHide()

                ' Readed tells whether the parse succeeded. Only then are header values trusted.
                If ediFaktura.Readed Then
                    DT_Vystaveni.Value = ediFaktura.Faktura.DatumVystaveni
                    ' The due date is set to the issue date plus two days. Example: issued on the
                    ' 10th gives a due date of the 12th.
                    DT_Splatnost.Value = ediFaktura.Faktura.DatumVystaveni.AddDays(2)
                    DT_DUZP.Value = ediFaktura.Faktura.DUZP

                    TxtCisloDokladu.Text = ediFaktura.Faktura.CisloFaktury
                Else
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1132), MsgBoxStyle.Exclamation, Nothing, "")
                    txtEDIFile.Text = ""
                    chkUseEDI.Checked = False
                    Exit Sub
                End If
            ElseIf OptDodaciList.Checked Then
                Application.DoEvents()
                Cursor = Cursors.WaitCursor
                MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                Application.DoEvents()
                ' For OptDodaciList, only one import type has a parser.
                Select Case CType(cboEDIType.SelectedItem.DataValue, Import.ImportType)
                    Case Import.ImportType.Bosch
                        ediDodaciList = Import.Doklady.DodaciList.Bosch.ImportXML(txtEDIFile.Text)
                End Select
                Application.DoEvents()
                Cursor = Cursors.Default
                MainForm.GetNew.SetCursor(Cursors.Default)
                Application.DoEvents()
                Core.NETCore.UserInterface.UI.TaskHide()

                If ediDodaciList.Readed Then
                    ' A delivery note provides only its dispatch date and number. The due date and
                    ' DUZP are left unchanged.
                    DT_Vystaveni.Value = ediDodaciList.DodaciList.DatumOdeslani

                    TxtCisloDokladu.Text = ediDodaciList.DodaciList.CisloDL

                Else
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1132), MsgBoxStyle.Exclamation, Nothing, "")
                    txtEDIFile.Text = ""
                    chkUseEDI.Checked = False
                    Exit Sub
                End If
            Else
                Core.NETCore.UserInterface.UI.TaskHide()
            End If

        End If
        End Using
    End Sub

    Private Sub chkUseEDI_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkUseEDI.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Does nothing unless txtEDIFile holds a path. For OptFaktura, it first links existing
    ''' delivery notes, found by number for the same supplier, to document iID. Then it writes each
    ''' parsed line as an item of iID, using the matching ediFaktura or ediDodaciList. Any exception
    ''' is passed to HandleErr, and the cursor is restored after the Try either way.
    ''' </summary>
    Private Sub StartEDIImport()
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try

            If Trim(txtEDIFile.Text & "") <> "" Then

                Dim sKod As String = ""
                Dim nPocetMJ As Double = 0
                Dim nCena As Double = 0
                Dim nSumaCena As Double = 0
                Dim nSleva As Double = 0
                Dim nSlevaCastka As Double = 0
                Dim nCenaPoSleve As Double = 0

                Dim i As Integer = 0

                If OptFaktura.Checked Then

                    If ediFaktura.Faktura.DodaciListy.Count > 0 Then
                        ' The parsed collections are read with 1-based indexes, from 1 to Count.
                        ' Delivery notes that are not found (id 0 or less) are skipped.
                        For i = 1 To ediFaktura.Faktura.DodaciListy.Count
                            Dim idDl As Integer = Core.NETCore.Doklady.Prijate.DodaciList.GetIDbyNumber(ediFaktura.Faktura.DodaciList(i).CisloDL, ctlDodavatel.IDKontakt)
                            If idDl > 0 Then Core.NETCore.Doklady.Prijate.DodaciList.ConnectToInvoice(idDl, iID)
                        Next
                    End If

                    For i = 1 To ediFaktura.Faktura.Polozky.Count
                        MainForm.GetNew.RaiseProgress(ediFaktura.Faktura.Polozky.Count, i, Translator.LocalizedString(1133))
                        sKod = ediFaktura.Faktura.Polozka(i).CiziKod
                        nPocetMJ = ediFaktura.Faktura.Polozka(i).Mnozstvi
                        ' Minicross.FindItem maps the supplier's own code to the group, name and
                        ' brand used in the created item.
                        Dim mpi As Minicross.MinicrossItem = Minicross.FindItem(sKod, ctlDodavatel.IDKontakt, "", "", True)
                        nCena = Database.cSysnum(ediFaktura.Faktura.Polozka(i).CenaMJBezDPHbezSlevy)
                        nSumaCena = nCena * nPocetMJ
                        nSleva = ediFaktura.Faktura.Polozka(i).SlevaProcenta
                        If nSleva > 0 Then
                            ' The discount per unit is nCena/100*nSleva. nCenaPoSleve is that
                            ' amount times the quantity. Example: nCena 200 with nSleva 10 gives
                            ' nSlevaCastka 20, and with nPocetMJ 3 gives nCenaPoSleve 60.
                            nSlevaCastka = nCena - (nCena - nCena / 100 * nSleva)
                            nCenaPoSleve = nSlevaCastka * nPocetMJ
                        Else
                            nSlevaCastka = 0
                            nCenaPoSleve = 0
                        End If

                        ' A negative quantity forces every amount negative, whatever sign the file
                        ' gave. Example: nCena -50 and nPocetMJ -2 give nSumaCena 100, which
                        ' becomes -100.
                        If nPocetMJ < 0 Then
                            nCena = Math.Abs(nCena) * -1
                            nSumaCena = Math.Abs(nSumaCena) * -1
                            nSleva = Math.Abs(nSleva) * -1
                            nSlevaCastka = Math.Abs(nSlevaCastka) * -1
                            nCenaPoSleve = Math.Abs(nCenaPoSleve) * -1
                        End If
                        ' Items with JeSluzba set use the shorter CreateItem overload, which takes
                        ' no group, discounts or display type.
                        If Not ediFaktura.Faktura.Polozka(i).JeSluzba Then
                            Core.NETCore.Doklady.Prijate.Doklad.CreateItem(mdCurrent.GetCurrentSessionInfo, iID, TypZobrazeniPolozek.produktova, ChkBezDPH.Checked, nm_Kurz.Value, nPocetMJ, mpi.IDSkupina, sKod, mpi.NazevPolozkyDodavatele, mpi.Znacka, nCena, nSumaCena, nSleva, nSlevaCastka, nCenaPoSleve, "", True)
                        Else
                            Core.NETCore.Doklady.Prijate.Doklad.CreateItem(mdCurrent.GetCurrentSessionInfo, iID, ChkBezDPH.Checked, nm_Kurz.Value, nPocetMJ, sKod, mpi.NazevPolozkyDodavatele, mpi.Znacka, nCena, nSumaCena)
                        End If

                    Next

                ElseIf OptDodaciList.Checked Then

                    For i = 1 To ediDodaciList.DodaciList.Polozky.Count
                        MainForm.GetNew.RaiseProgress(ediDodaciList.DodaciList.Polozky.Count, i, Translator.LocalizedString(1133))
                        sKod = ediDodaciList.DodaciList.Polozka(i).CiziKod
                        nPocetMJ = ediDodaciList.DodaciList.Polozka(i).Mnozstvi
                        Dim mpi As Minicross.MinicrossItem = Minicross.FindItem(sKod, ctlDodavatel.IDKontakt, "", "", True)
                        nCena = Database.cSysnum(ediDodaciList.DodaciList.Polozka(i).CenaMJ)
                        nSumaCena = nCena * nPocetMJ
                        ' Delivery-note lines carry no discount, so both discount amounts start at
                        ' zero. nSleva keeps whatever value it already holds.
                        nSlevaCastka = 0
                        nCenaPoSleve = 0
                        If nPocetMJ < 0 Then
                            nCena = Math.Abs(nCena) * -1
                            nSumaCena = Math.Abs(nSumaCena) * -1
                            nSleva = Math.Abs(nSleva) * -1
                            nSlevaCastka = Math.Abs(nSlevaCastka) * -1
                            nCenaPoSleve = Math.Abs(nCenaPoSleve) * -1
                        End If

                        Core.NETCore.Doklady.Prijate.Doklad.CreateItem(mdCurrent.GetCurrentSessionInfo, iID, TypZobrazeniPolozek.dodaciListy, ChkBezDPH.Checked, nm_Kurz.Value, nPocetMJ, mpi.IDSkupina, sKod, mpi.NazevPolozkyDodavatele, mpi.Znacka, nCena, nSumaCena, nSleva, nSlevaCastka, nCenaPoSleve, "", True)

                    Next
                End If

                ' The call without arguments clears the progress display. SetTlacitka then
                ' refreshes the buttons for the new state.
                MainForm.GetNew.RaiseProgress()
                SetTlacitka()
            End If
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' ChkBezDPH is read when StartEDIImport creates items, not when the box changes.
    ''' </summary>
    Private Sub ChkBezDPH_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkBezDPH.CheckedChanged

    End Sub

    Private Sub AX_Zakaznik1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles ctlDodavatel.Load

    End Sub
End Class
