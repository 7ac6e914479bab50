' Builds a received document from a multi-tab wizard: it fills the document-kind combo from the
' database, keeps control enablement in step with the chosen document type, supplier and current
' tab, and on closing with OK validates the input and creates the document. Creation goes through
' CD.Prijate.Doklad.Create, and the new ID in iID then decides whether the EDI import, the amount
' recalculation and the opening of the document run. The Loaded flag, set by NacistDruhyDokladu,
' gates SetTlacitka and the supplier-change handler, so NacistDruhyDokladu must run before those
' handlers do anything. EDIFileLoaded records whether the EDI file chooser has already run for the
' current EDI choice.
Imports System.Data.SqlClient

Imports Ixleza.Controls
Imports UD = IxleZa.EDI.Import.Uni

Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri

Imports COD = Core.Ciselniky.Ciselnik

Imports CD = Core.NETCore.Doklady
Imports Core.NETCore.Ciselniky
Imports IxleZa.EDI
Imports UI = Ixleza.Controls.UI
Imports Import = IxleZa.EDI.Import

Partial Public Class AddDokladWizard
    Inherits IForm


#Region " Form Code "

#Region " Načtení druhů "
    ''' <summary>
    ''' Rebuilds the kind combo as a red placeholder row with data value -1, followed by the kinds
    ''' sorted by name, optionally only tax-relevant ones (Je_Danovy=1). It then selects the row
    ''' whose value equals ID, or the placeholder when no row matches. A query error is reported and
    ''' not rethrown, so the combo may hold only the placeholder while Loaded still becomes True.
    ''' </summary>
    Public Sub NacistDruhyDokladu(ByVal ID As Int32, ByVal JenDanove As Boolean)
        ' Errors while clearing are swallowed so that the refill below always runs.
        Try
            Me.CboDruhDokladu.Items.Clear()
            Me.CboDruhDokladu.Clear()
            Me.CboDruhDokladu.ResetText()
        Catch
        End Try
        Me.CboDruhDokladu.Refresh()
        ' Vytvoříme prázdný řádek.
        Me.CboDruhDokladu.Items.Add(-1, "<---<" & Translator.LocalizedString(1130) & ">--->")
        Me.CboDruhDokladu.Items.Item(0).Appearance.ForeColor = Color.Red

        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim DR As SqlDataReader = Nothing

        Try
            If JenDanove Then
                cmd.CommandText = "SELECT * from DOKLADY_CIS_Druhy WITH (NOLOCK) WHERE Je_Danovy=1 AND Zobrazit=1 order by Nazev "
            Else
                cmd.CommandText = "SELECT * from DOKLADY_CIS_Druhy WITH (NOLOCK) WHERE Zobrazit=1 order by Nazev "
            End If
            DR = cmd.ExecuteReader
            ' Each row shows "[Zkratka]-Nazev" with both parts trimmed; a row with Zkratka "FP "
            ' and Nazev "Faktura" appears as "[FP]-Faktura", and & "" turns a DBNull column into
            ' an empty string.
            Do While DR.Read
                'Val pro optimální funkčnost SORTu seznamu
                Me.CboDruhDokladu.Items.Add(Val(DR("ID") & ""), "[" & Trim(DR("Zkratka") & "") & "]-" & Trim(DR("Nazev") & ""))
            Loop

        Catch ex As Exception
            Call ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The reader and the command are closed here even when the query fails.
            Call Database.Close(DR, cmd)
        End Try

        Dim x As Int32
        ' Searches from index 0, so an ID of -1 selects the placeholder.
        For x = 0 To Me.CboDruhDokladu.Items.Count - 1
            If Me.CboDruhDokladu.Items.Item(x).DataValue = ID Then
                Me.CboDruhDokladu.SelectedIndex = x
                Exit For
            End If
        Next
        ' Pokud jsme nenašli odpovídající ID tak vybereme první.
        If CboDruhDokladu.SelectedIndex = -1 Then CboDruhDokladu.SelectedIndex = 0

        ' Loaded is set after the selection is made, so the SetTlacitka and supplier-change
        ' handlers stay inert until the kinds have been loaded once.
        Loaded = True
    End Sub

#End Region 'Načtení druhů

#Region " Form Events "

    ''' <summary>
    ''' Runs on every close but acts only when DialogResult is OK. The wait cursor is set on both
    ''' this form and the main form while the document is created, and DoEvents lets the cursor
    ''' change repaint before the slow work starts.
    ''' </summary>
    Private Sub Get_DruhDokladu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        ' If no document type option is checked, the form closes without creating anything.
        If DialogResult = Windows.Forms.DialogResult.OK Then
            ' Provedeme validaci
            If ValidateForm() = False Then
                ' Cancelling keeps the form open, and resetting DialogResult to None stops a later
                ' close, such as Cancel, from being treated as OK again.
                e.Cancel = True
                DialogResult = Windows.Forms.DialogResult.None
            ElseIf OptFaktura.Checked Then
                OpenFaktura()
            ElseIf OptZaloha.Checked Then
                OpenZaloha()
            ElseIf OptDodaciList.Checked Then
                OpenDodaciList()
            End If
        End If
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a message and moves
    ''' the focus to the offending field. A supplier ID of -1 means no supplier is chosen.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Me.ctlDodavatel.IDKontakt = -1 Then
            UI.MsgboxTranslated(Translator.LocalizedString(837), MsgBoxStyle.Information)
            Me.ctlDodavatel.TxtHledatFirmu.Focus()
            Return False
        End If
        If Me.DT_Vystaveni.Value Is Nothing OrElse Me.DT_Vystaveni.Value Is DBNull.Value Then
            UI.MsgboxTranslated(Translator.LocalizedString(838), MsgBoxStyle.Information)
            Me.DT_Vystaveni.Focus()
            Return False
        End If

        ' Only an invoice takes its kind from the combo; the advance and the delivery note pass a
        ' fixed kind, so the placeholder is allowed for them.
        If Me.CboDruhDokladu.SelectedItem.DataValue = -1 And Me.OptFaktura.Checked Then
            UI.MsgboxTranslated(Translator.LocalizedString(839), MsgBoxStyle.Information)
            Me.CboDruhDokladu.Focus()
            Return False
        End If

        ' The invoice needs a VAT date because OpenFaktura converts DT_DPH.Value directly, whereas
        ' the other types fall back to the issue date.
        If Me.OptFaktura.Checked AndAlso (DT_DPH.Value Is Nothing OrElse IsDBNull(DT_DPH.Value)) Then
            UI.MsgboxTranslated(Translator.LocalizedString(838), MsgBoxStyle.Information)
            Me.DT_DPH.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' The date of a date field, or the issue date when the field is empty.
    ''' </summary>
    Private Function DatumNeboVystaveni(ByVal Pole As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo) As Date
        ' An empty field fails IsDate, so with DT_Splatnost empty and an issue date of 3 March the
        ' result is 3 March. The issue date itself is assumed non-empty, which ValidateForm
        ' ensures.
        Return CDate(If(IsDate(Pole.Value), Pole.Value, Me.DT_Vystaveni.Value))
    End Function

    ''' <summary>
    ''' Errors are only reported here, never rethrown, so the close still goes ahead even if
    ''' creating or opening the document fails. An empty due or taxable-supply date takes the
    ''' issue date.
    ''' </summary>
    Private Sub OpenFaktura()
        Try
            ' The kind is the combo's data value cast to the Druhy enum, and this is the only type
            ' that passes the chkZavazekMimoIS state through. The issue date and VAT date are
            ' converted directly, which relies on ValidateForm having passed.
            iID = CD.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CType(Me.CboDruhDokladu.SelectedItem.DataValue, CD.Vydane.Enums.Druhy), Me.ctlDodavatel.IDKontakt, Me.CtlFakturuje.IDKontakt,
                CInt(CboStredisko.SelectedItem.DataValue), TxtCisloDokladu.Text, CDate(Me.DT_Vystaveni.Value), _
                DatumNeboVystaveni(Me.DT_Splatnost), DatumNeboVystaveni(Me.DT_DUZP), CDate(Me.DT_DPH.Value), _
                Me.ChkCiziMena.Checked, Me.ChkBezDPH.Checked, Me.chkZavazekMimoIS.Checked, CInt(Me.nm_Rok_Mesic.Value), _
                CInt(Me.Cbo_Mesic.SelectedItem.DataValue), CInt(Me.CboMena1.SelectedItem.DataValue), CDbl(Me.nm_Kurz.Value), CDbl(Me.nm_KurzDPH.Value))

            ' An ID of -1 or below means nothing was created, and in that case nothing further
            ' happens and no message is shown here.
            If iID > -1 Then
                ' import přes EDI
                If chkUseEDI.Checked Then StartEDIImport()

                ' Recalculation runs after the optional EDI import and before the document is
                ' opened.
                CD.Prijate.Doklad.PrepocetCastek(Me.iID)

                ' The item-source option selects how the document opens; if none of the four is
                ' checked, the document is created but not opened.
                If OptPolozkyRucne.Checked Then
                    CD.Prijate.Doklad.GetNew.Open(iID, CD.Prijate.Enums.OpenType.FormDefault)
                ElseIf OptPolozkySoubor.Checked Then
                    CD.Prijate.Doklad.GetNew.Open(iID, CD.Prijate.Enums.OpenType.FromFile)
                ElseIf OptPolozkyObjednavky.Checked Then
                    CD.Prijate.Doklad.GetNew.Open(iID, CD.Prijate.Enums.OpenType.FromObjednavka)
                ElseIf OptPolozkyCarKod.Checked Then
                    CD.Prijate.Doklad.GetNew.Open(iID, CD.Prijate.Enums.OpenType.FromSklad)

                End If

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' An advance invoice always uses kind Vystavena and never carries ZavazekMimoIS. There is
    ''' no EDI import or recalculation, and it always opens in the default form, whatever item
    ''' option is chosen. An empty due, taxable-supply or VAT date takes the issue date.
    ''' </summary>
    Private Sub OpenZaloha()
        Try
            ' zaloha je v programu zakladana jako Vystavena - pridana patricna strana formularove na zaloha manualne
            iID = CD.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CD.Vydane.Enums.Druhy.Vystavena, Me.ctlDodavatel.IDKontakt, Me.CtlFakturuje.IDKontakt, _
                CInt(CboStredisko.SelectedItem.DataValue), TxtCisloDokladu.Text, CDate(Me.DT_Vystaveni.Value), _
                DatumNeboVystaveni(Me.DT_Splatnost), DatumNeboVystaveni(Me.DT_DUZP), _
                DatumNeboVystaveni(Me.DT_DPH), Me.ChkCiziMena.Checked, _
                Me.ChkBezDPH.Checked, False, CInt(Me.nm_Rok_Mesic.Value), CInt(Me.Cbo_Mesic.SelectedItem.DataValue), _
                CInt(Me.CboMena1.SelectedItem.DataValue), CDbl(Me.nm_Kurz.Value), CDbl(Me.nm_KurzDPH.Value))

            ' Nothing is opened when creation returns -1 or below.
            If iID > -1 Then
                CD.Prijate.Doklad.GetNew.Open(iID, CD.Prijate.Enums.OpenType.FormDefault)
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the invoice, but the kind is fixed to DodaciList and ZavazekMimoIS is
    ''' always passed as False. An empty due, taxable-supply or VAT date takes the issue date.
    ''' </summary>
    Private Sub OpenDodaciList()
        Try
            iID = CD.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CD.Vydane.Enums.Druhy.DodaciList, Me.ctlDodavatel.IDKontakt, Me.CtlFakturuje.IDKontakt, _
                CInt(CboStredisko.SelectedItem.DataValue), TxtCisloDokladu.Text, CDate(Me.DT_Vystaveni.Value), _
                DatumNeboVystaveni(Me.DT_Splatnost), DatumNeboVystaveni(Me.DT_DUZP), _
                DatumNeboVystaveni(Me.DT_DPH), Me.ChkCiziMena.Checked, _
                Me.ChkBezDPH.Checked, False, CInt(Me.nm_Rok_Mesic.Value), CInt(Me.Cbo_Mesic.SelectedItem.DataValue), _
                CInt(Me.CboMena1.SelectedItem.DataValue), CDbl(Me.nm_Kurz.Value), CDbl(Me.nm_KurzDPH.Value))

            ' Mirrors the invoice path from here on: optional EDI import, recalculation, then
            ' opening according to the item-source option.
            If iID > -1 Then
                ' import přes EDI
                If chkUseEDI.Checked Then StartEDIImport()
                CD.Prijate.Doklad.PrepocetCastek(Me.iID)
                If OptPolozkyRucne.Checked Then
                    CD.Prijate.Doklad.GetNew.Open(iID, CD.Prijate.Enums.OpenType.FormDefault)
                ElseIf OptPolozkySoubor.Checked Then
                    CD.Prijate.Doklad.GetNew.Open(iID, CD.Prijate.Enums.OpenType.FromFile)
                ElseIf OptPolozkyObjednavky.Checked Then
                    CD.Prijate.Doklad.GetNew.Open(iID, CD.Prijate.Enums.OpenType.FromObjednavka)
                ElseIf OptPolozkyCarKod.Checked Then
                    CD.Prijate.Doklad.GetNew.Open(iID, CD.Prijate.Enums.OpenType.FromSklad)

                End If

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Ignored until Loaded is set. A positive contact ID enables the kind and currency choices,
    ''' sets currency and VAT defaults from the partner's region, and fills the intermediary from
    ''' the partner. Any other ID disables those controls and clears the intermediary to -1. Errors
    ''' are shown as a message and not rethrown.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Int32) Handles ctlDodavatel.eZmenaKontaktu
        If Not Loaded Then Exit Sub
        Try
            If IDKontakt > 0 Then
                Me.CboDruhDokladu.Enabled = True
                Me.ChkCiziMena.Enabled = True
                ' Pokud se jedná o o zemi jinou než ČR, např Německo, nebo Praha,
                ' tak nastav měnu a kurz, podle zadaného zákazníky na 2.nadpisu
                Dim iDefault As Integer = Partner.IDCurrency(Me.ctlDodavatel.IDKontakt)

                ' Outside the Czech region the document is treated as foreign-currency, and the
                ' VAT-rate field is enabled only for an invoice.
                If Partner.Region(Me.ctlDodavatel.IDKontakt).IDRegion <> WorldRegions.Region.Regions.EU_ČR Then
                    ' Changing Checked raises CheckedChanged, which runs SetTlacitka, so the
                    ' enablement of the currency controls is also recomputed there.
                    Me.ChkCiziMena.Checked = True
                    Me.CboMena1.Enabled = True
                    Me.nm_Kurz.Enabled = True
                    Me.nm_KurzDPH.Enabled = Me.OptFaktura.Checked
                    Ciselnik.FillList(CiselnikyEnum.Cis_Mena, Me.CboMena1, 2, iDefault, True)

                    ' Both branches leave the checkbox enabled; only its default differs, ticked
                    ' for a VAT payer.
                    If Partner.PlatceDPH(Me.ctlDodavatel.IDKontakt) Then
                        Me.ChkBezDPH.Checked = True
                        Me.ChkBezDPH.Enabled = True
                    Else
                        Me.ChkBezDPH.Checked = False
                        Me.ChkBezDPH.Enabled = True
                    End If
                Else
                    ' In the home region the currency list is still refilled so the partner
                    ' default is selected, and the without-VAT option is forced off.
                    Me.ChkCiziMena.Checked = False
                    Ciselnik.FillList(CiselnikyEnum.Cis_Mena, Me.CboMena1, 2, iDefault, True)
                    Me.ChkBezDPH.Enabled = False
                    Me.ChkBezDPH.Checked = False
                End If

                'Automaticky nastav prostředníka
                Me.CtlFakturuje.IDKontakt = Partner.IDProstrednik(IDKontakt)
            Else
                Me.ChkBezDPH.Enabled = False
                Me.ChkBezDPH.Checked = False
                Me.CboMena1.Enabled = False

                Me.CboDruhDokladu.Enabled = False
                Me.ChkCiziMena.Enabled = False
                Me.nm_Kurz.Enabled = False
                Me.CtlFakturuje.IDKontakt = -1
            End If
        Catch
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub ChkCiziMena_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCiziMena.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub btnCisMena_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Response As Core.CoreOld.structure_CntrResponse
        Response = COD.GetCiselnik(CiselnikyEnum.Cis_Mena, Val(Me.CboMena1.SelectedItem.DataValue), Me, "")
        ' A cn_ID of -1 means nothing was picked in the code list; otherwise the list is refilled
        ' with the picked currency selected.
        If Response.cn_ID <> -1 Then
            Ciselnik.FillList(CiselnikyEnum.Cis_Mena, Me.CboMena1, 2, Response.cn_ID, True)
        End If
    End Sub

    Private Sub OptFaktura_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptFaktura.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptZaloha_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptZaloha.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptDodaciList_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptDodaciList.CheckedChanged
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Recomputes the whole wizard state from the current options and tab: which date and period
    ''' fields apply to the document type, the currency fields, the navigation buttons, the caption,
    ''' and the EDI controls on the tab with index 1. It does nothing before Loaded is set, and any
    ''' exception is swallowed, which can leave the state partly updated.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If Not Loaded Then Exit Sub

            If Me.OptFaktura.Checked Then
                Me.DT_Vystaveni.Enabled = True
                Me.DT_DUZP.Enabled = True
                Me.DT_Splatnost.Enabled = True
                Me.CboDruhDokladu.Enabled = True
                Me.Cbo_Mesic.Enabled = True
                Me.nm_Rok_Mesic.Enabled = True
                Me.chkZavazekMimoIS.Enabled = True
            ElseIf Me.OptZaloha.Checked Then ' faktura na zalohu 
                Me.DT_Vystaveni.Enabled = True
                Me.DT_DUZP.Enabled = False
                Me.DT_Splatnost.Enabled = True
                Me.CboDruhDokladu.Enabled = False
                Me.Cbo_Mesic.Enabled = True
                Me.nm_Rok_Mesic.Enabled = True
                ' The advance and the delivery note always pass False for ZavazekMimoIS, and
                ' clearing it here also stops BtnNext and BtnPrev from skipping tabs.
                Me.chkZavazekMimoIS.Checked = False
                Me.chkZavazekMimoIS.Enabled = False
            Else ' dodací list 
                Me.DT_Vystaveni.Enabled = True
                Me.DT_DUZP.Enabled = False
                Me.DT_Splatnost.Enabled = False
                Me.CboDruhDokladu.Enabled = False
                Me.Cbo_Mesic.Enabled = False
                Me.nm_Rok_Mesic.Enabled = False
                Me.chkZavazekMimoIS.Checked = False
                Me.chkZavazekMimoIS.Enabled = False
            End If

            ' The VAT exchange rate applies only to an invoice, even when foreign currency is on.
            If ChkCiziMena.Checked Then
                CboMena1.Enabled = True
                nm_Kurz.Enabled = True
                If OptFaktura.Checked Then
                    nm_KurzDPH.Enabled = True
                Else
                    nm_KurzDPH.Enabled = False
                End If
            Else
                Me.CboMena1.Enabled = False
                Me.nm_Kurz.Enabled = False
                Me.nm_KurzDPH.Enabled = False
            End If
            ' With three tabs, index 0 enables only Next, index 2 enables Prev and OK, and index 1
            ' enables Prev and Next while leaving OK as it was.
            If tbWizard.SelectedTab.Index = 0 Then
                Me.BtnPrev.Enabled = False
                Me.BtnNext.Enabled = True
                Me.BtnOK.Enabled = False
            ElseIf tbWizard.SelectedTab.Index = (tbWizard.Tabs.Count - 1) Then
                Me.BtnPrev.Enabled = True
                Me.BtnNext.Enabled = False
                Me.BtnOK.Enabled = True
            ElseIf tbWizard.SelectedTab.Index > 0 And tbWizard.SelectedTab.Index < (tbWizard.Tabs.Count - 1) Then
                Me.BtnPrev.Enabled = True
                Me.BtnNext.Enabled = True
            End If
            ' nastav caption
            IxlezaCaption1.Caption = Translator.LocalizedString(936) & " (" & tbWizard.SelectedTab.Text & ")"

            'Podíváme se ZDA existuje default nastavení pro dané dodavatele
            Dim EDIEnabled As Boolean = Dodavatel.Dodavatel.EDIDefaultImportType(Me.ctlDodavatel.IDKontakt) <> -1

            'JE-li to poprvé, kdy Jsme na tab2 , pak vybereme chk Fieldbox
            If tbWizard.SelectedTab.Index = 1 And EDIEnabled And Not EDIFileLoaded Then
                ' Auto-ticks EDI on the tab with index 1 when the supplier has a default import
                ' type (not -1) and no file has been chosen yet.
                chkUseEDI.Checked = True
            End If

            ' This is the first-visit branch. Only the invoice path sets EDIFileLoaded, so for the
            ' other types this branch runs again on each refresh while on that tab, and it never
            ' enables txtEDIFile.
            If chkUseEDI.Checked And Not EDIFileLoaded And tbWizard.SelectedTab.Index = 1 Then
                'je to poprvé, kdy Jsme na 2. tabu 
                cboEDIType.Enabled = True

                'najdeme zda to je faktura
                If OptFaktura.Checked = True Then
                    UD.FillImportType(cboEDIType, Import.DocumentType.Invoice)
                    If Dodavatel.Dodavatel.EDIDefaultImportType(Me.ctlDodavatel.IDKontakt) <> -1 Then
                        'fill default 
                        Dim defType As Dodavatel.Dodavatel.ImportType = Dodavatel.Dodavatel.EDIDefaultImportType(Me.ctlDodavatel.IDKontakt)
                        Dim i As Integer = 0
                        For i = 0 To cboEDIType.Items.Count - 1
                            ' Preselects the entry whose data value numerically equals the
                            ' supplier's default import type.
                            If cboEDIType.Items(i).DataValue = Val(defType) Then
                                cboEDIType.SelectedIndex = i
                                Exit For
                            End If
                        Next
                    End If

                    If EDIEnabled Then
                        ' The flag is set before ChooseEDIFile, so refreshes that happen during or
                        ' after it do not reopen the chooser.
                        EDIFileLoaded = True
                        ChooseEDIFile()
                    End If

                ElseIf OptDodaciList.Checked = True Then
                    UD.FillImportType(cboEDIType, Import.DocumentType.Dispatch)

                Else
                    UD.FillImportType(cboEDIType, Import.DocumentType.Order)

                End If
            Else

                ' Unticking EDI resets EDIFileLoaded, so ticking it again on the tab with index 1
                ' reruns the first-visit branch.
                If chkUseEDI.Checked Then
                    cboEDIType.Enabled = True
                    txtEDIFile.Enabled = True
                Else
                    cboEDIType.Enabled = False
                    txtEDIFile.Enabled = False
                    EDIFileLoaded = False
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Moves forward only if ValidateStep passes for the current tab. With chkZavazekMimoIS ticked,
    ''' the "Informace" tab jumps straight to "Konec". SetTlacitka runs whether or not the move
    ''' happened.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNext.Click
        If ValidateStep(tbWizard.SelectedTab.Index) Then
            If chkZavazekMimoIS.Checked And tbWizard.SelectedTab.Key = "Informace" Then
                tbWizard.Tabs("Konec").Selected = True
            Else
                If tbWizard.SelectedTab.Index < (tbWizard.Tabs.Count - 1) Then
                    tbWizard.Tabs(tbWizard.SelectedTab.Index + 1).Selected = True
                End If
            End If

        End If


        ' Provedeme ověř stranky
        Me.SetTlacitka()
    End Sub

    ''' <summary>
    ''' Goes back without validating and mirrors the skip from "Konec" to "Informace". It relies on
    ''' SetTlacitka disabling BtnPrev on the first tab, where index - 1 would be -1.
    ''' </summary>
    Private Sub BtnPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrev.Click
        If chkZavazekMimoIS.Checked And tbWizard.SelectedTab.Key = "Konec" Then
            tbWizard.Tabs("Informace").Selected = True
        Else
            tbWizard.Tabs(tbWizard.SelectedTab.Index - 1).Selected = True
        End If

        Me.SetTlacitka()
    End Sub

#End Region 'Form Events

#End Region 'Form Code

End Class
