' Saves, prints and closes the stock issue form and keeps its controls in step. Ulozit writes the
' header fields to row iID, adding a series number and session data only while AddNewMode is True.
' It then saves the recipient and reconciles the internal flag. PreSave settles items not yet
' written to stock before calling Ulozit, and its result decides whether closing with OK, printing
' or a change of issue kind goes ahead. Closing with any other result deletes a new document's
' concept, or an existing document's unsaved items.
Imports IxleZa.UICLS.Partneri
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTreeNodeLayout


Partial Public Class Vydejka
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Reset to False at the start of every Ulozit and set True only after the UPDATE, the
    ''' recipient save and the internal-flag check have all finished, so any exception leaves it
    ''' False.
    ''' </summary>
    Private bUlozitUspech As Boolean

    ''' <summary>
    ''' Writes the header to row iID of DOKLADY_Prijemky. Errors go to the error handler and are not
    ''' rethrown; bUlozitUspech records whether the write completed, so PreSave can return False.
    ''' </summary>
    Public Sub Ulozit()
        Dim CMD As New SqlClient.SqlCommand
        Dim SQL As String
        CMD.Connection = Database.Connection
        Dim cNewCislo As String
        bUlozitUspech = False
        Try


            ' A new document gets its final series number, the server's current date and the
            ' current user, warehouse and centre. An existing one keeps all four; only a
            ' supervisor can change Datum, and the value is taken from DTDatum.
            If AddNewMode = True Then
                cNewCislo = Core.NETCore.DocumentSeries.Series.GetFinalSeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, NETCore.DocumentSeries.Enums.DocumentType.Type_3000_VydejkaSkladova).Number

                SQL = "UPDATE		DOKLADY_Prijemky		SET				" _
                    & "Cislo=@Cislo,  " _
                    & "					Datum=GetDate() ,  " _
                    & "					ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & ",  " _
                    & "					ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ",  " _
                    & "					ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ",  " _
                    & "					ID_Typ=" & Core.NETCore.Warehouse.enPrijemkaTyp.Vydejka & ",  " _
                    & "					Poznamka=@Poznamka,  " _
                    & "					ID_Doprava=" & CboDoprava.SelectedItem.DataValue & ",  " _
                    & "					ID_Doprava_Poddoprava=" & cboDopravaPoddoprava.SelectedItem.DataValue & ",  " _
                    & "					ID_DruhVydeje=" & CboDruhVydeje.SelectedItem.DataValue & ",  " _
                    & "					ID_FormaUhrady=" & CboFormaUhrady.SelectedItem.DataValue & ",  " _
                    & "					Datum_Expedice=" & Database.cSQLDat(DT_Doruceni.Value) & ",  " _
                    & "					Expedovat_sNecim=" & IIf(ChkPoslatSNecim.Checked, 1, 0) & ",  " _
                    & "					ID_OdeslaniZpusob=" & cboDruhObjednavky.SelectedItem.DataValue & ", " _
                    & "					Zapujcka=" & IIf(chkZapujcka.Checked, 1, 0) & ",  " _
                    & "					ZapujckaDatum=" & Database.cSQLDat(DTZapujcka.Value) & "  " _
                    & "WHERE		ID=" & iID
                ' @Cislo is added only in this branch because only this SQL text refers to it.
                CMD.Parameters.AddWithValue("@Cislo", cNewCislo)
            Else
                SQL = "UPDATE		DOKLADY_Prijemky		SET				" _
                    & "Poznamka=@Poznamka,  " _
                    & "					ID_Doprava=" & CboDoprava.SelectedItem.DataValue & ",  " _
                    & "					ID_Doprava_Poddoprava=" & cboDopravaPoddoprava.SelectedItem.DataValue & ",  " _
                    & "					ID_DruhVydeje=" & CboDruhVydeje.SelectedItem.DataValue & ",  " _
                    & "					" & IIf(CurrentConnection.mdCurrent.User.IsSupervisor = True, " Datum=" & Database.cSQLDat(DTDatum.Value) & ", ", "") & " " _
                   & "					ID_FormaUhrady=" & CboFormaUhrady.SelectedItem.DataValue & ",  " _
                    & "					Datum_Expedice=" & Database.cSQLDat(DT_Doruceni.Value) & ",  " _
                    & "					Expedovat_sNecim=" & IIf(ChkPoslatSNecim.Checked, 1, 0) & ",  " _
                    & "					ID_OdeslaniZpusob=" & cboDruhObjednavky.SelectedItem.DataValue & ", " _
                    & "					Zapujcka=" & IIf(chkZapujcka.Checked = True, 1, 0) & ",  " _
                    & "					ZapujckaDatum=" & Database.cSQLDat(DTZapujcka.Value) & "  " _
                    & "WHERE		ID=" & iID
            End If
            ' Only the first 150 characters of the note are stored, so a 200-character note loses
            ' its last 50.
            CMD.Parameters.AddWithValue("@Poznamka", Mid(TxtPoznamka.Text, 1, 150))

            CMD.CommandText = SQL
            CMD.ExecuteNonQuery()

            ' Runs only after the header UPDATE succeeds; if that UPDATE throws, the recipient is
            ' not saved.
            CtlPrijemce1.UlozitPrijemce()

           

            'overit sjestli sme nemeli odularvit interni priznak
            If ChkInterni.Checked = True And Not Core.NETCore.Warehouse.Vydejka.InterniVydejka(iID) Then
                ' Cancel is handled like No: the stored flag is cleared and the checkbox is
                ' unchecked. Unchecking also raises ChkInterni_CheckedChanged, which sets the same
                ' panels visible again and, once Loaded, reloads the items with the customer.
                If MsgboxTranslated(Translator.LocalizedString(872), vbYesNoCancel, Nothing, "") = vbYes Then
                    Core.NETCore.Warehouse.Vydejka.InterniVydejka(iID) = True
                    ' On Yes the items are reloaded with customer and recipient set to -1, the
                    ' form used for internal issues.
                    AX_Vydejka_Polozky1.Nacist(iID, -1, -1, -1, ChkInterni.Checked, iIDMena, iIDMenaCizi, iKurz)
                Else
                    Core.NETCore.Warehouse.Vydejka.InterniVydejka(iID) = False
                    ChkInterni.Checked = False
                    tbOdberatel.Visible = True
                    gbOdberatelSpan.Visible = True
                    pnStandardContentPanel.Visible = True
                End If
            End If

            ' Cleared only on success, so the series number is taken once. Later saves use the
            ' edit branch, and a failed first save runs the new-document branch again.
            AddNewMode = False
            bUlozitUspech = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(CMD)
        End Try
    End Sub


    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click


        ' Setting Cancel before Close makes FormClosing take its discard branch.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click


        ' FormClosing sees OK and runs PreSave; if that fails, the close is cancelled and the form
        ' stays open.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub TxtPoznamka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        If Trim(TxtPoznamka.Text) <> "" Then
            ' The tab title gets the first 10 characters of the note, so "Deliver to back door"
            ' shows as "Deliver to...)" after the localized label.
            tbDefault.Tabs("POZ").Text = Translator.LocalizedString(1174) & " (" & Mid(TxtPoznamka.Text, 1, 10) & "...)"
            tbDefault.Tabs("POZ").Appearance.ForeColor = Color.Crimson
        Else
            tbDefault.Tabs("POZ").Text = Translator.LocalizedString(1175)
            tbDefault.Tabs("POZ").Appearance.ForeColor = Color.Black
        End If

    End Sub

    Private Sub ChkStorno_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The enabled state only affects editing; Ulozit writes DT_Doruceni and DTZapujcka whether or
    ''' not they are enabled.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If ChkPoslatSNecim.Checked = True Then
            DT_Doruceni.Enabled = False
        Else
            DT_Doruceni.Enabled = True
        End If
        If chkZapujcka.Checked = True Then
            DTZapujcka.Enabled = True
        Else
            DTZapujcka.Enabled = False
        End If
    End Sub
     

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        'pokus vypadá že povolený není a tak se ptám zda chce opravdu vystavit tisk
        If Me.BtnOK.Enabled = False Then
            If MsgboxTranslated(Translator.LocalizedString(873), vbYesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        Else
            ' A new document must be saved before printing so it has its number and header;
            ' PreSave does the save.
            If AddNewMode = True Then
                If MsgboxTranslated(Translator.LocalizedString(874), vbYesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                If Not ValidateForm() Then Exit Sub
                If Not PreSave() Then Exit Sub
            Else
                If Not PreSave() Then
                    Exit Sub
                Else
                    Ulozit()
                End If

            End If

        End If

        ' A document already printed asks again before printing another copy; No stops here.
        If Core.NETCore.Warehouse.Vydejka.Tisknuto(iID) Then
            If MsgboxTranslated(Translator.LocalizedString(875), vbYesNo, Nothing, "") = vbNo Then Exit Sub 'už tisknuto
        End If

        Dim frmPripojeni As New Tisk_Vydejka(iID)
        ' Reinit runs only when the print dialog returns OK.
        If frmPripojeni.ShowDialog = Windows.Forms.DialogResult.OK Then Reinit()
        frmPripojeni.Dispose()

    End Sub

    Private Function ValidateForm() As Boolean
        Return True
    End Function

    Private Sub AX_Vydejka_Polozky1_eAdd(ByRef Cancel As Boolean, ByVal IDKontakt As Integer) Handles AX_Vydejka_Polozky1.eAdd
        ' Item changes need a customer (an ID of 0 or -1 fails the < 1 test) unless the issue is
        ' internal; setting Cancel stops the grid's action.
        If CtlOdberatel1.IDOdberatel < 1 And Not ChkInterni.Checked Then
            MsgboxTranslated(Translator.LocalizedString(876), vbInformation, Nothing, "")
            Cancel = True
        End If
    End Sub

    Private Sub AX_Vydejka_Polozky1_eEdit(ByRef Cancel As Boolean, ByVal IDKontakt As Integer) Handles AX_Vydejka_Polozky1.eEdit
        If CtlOdberatel1.IDOdberatel < 1 And Not ChkInterni.Checked Then
            MsgboxTranslated(Translator.LocalizedString(877), vbInformation, Nothing, "")
            Cancel = True
        End If
    End Sub

    Private Sub AX_Vydejka_Polozky1_event_OnEdit() Handles AX_Vydejka_Polozky1.event_OnEdit
        ' After an item edit, the deleted-items list and the totals are reloaded so they match the
        ' grid.
        CtlDeletedItems1.Nacist(iID, CtlOdberatel1.IDOdberatel, -1, ChkInterni.Checked)
        NacistCastky()

    End Sub

    Private Sub AX_Vydejka_Polozky1_eZapsatNaSklad(ByRef Cancel As Boolean) Handles AX_Vydejka_Polozky1.eZapsatNaSklad
        Exit Sub


    End Sub

    Private Sub ChkPoslatSNecim_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPoslatSNecim.CheckedChanged
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' EnableCtrl and DisableCtrl switch the same six controls, so these two stay symmetrical.
    ''' </summary>
    Overloads Sub EnableCtrl()
        CboDoprava.Enabled = True
        CboFormaUhrady.Enabled = True
        ChkPoslatSNecim.Enabled = True
        DT_Doruceni.Enabled = True
        DT_Fakturace.Enabled = True
        ChkInterni.Enabled = True
    End Sub

    Overloads Sub DisableCtrl()
        CboDoprava.Enabled = False
        CboFormaUhrady.Enabled = False
        ChkPoslatSNecim.Enabled = False
        DT_Doruceni.Enabled = False
        DT_Fakturace.Enabled = False
        ChkInterni.Enabled = False
    End Sub

    Private Sub BtnDenikDokladu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDenikDokladu.Click
        NETCore.Accounting.UI.ViewLikvidace(iID, NETCore.Accounting.Enums.TypVazbyDeniku.Vydejka, True)
    End Sub

    Private Sub ChkInterni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkInterni.CheckedChanged
        If ChkInterni.Checked Then
            tbOdberatel.Visible = False
            gbOdberatelSpan.Visible = False
            pnStandardContentPanel.Visible = False
        Else
            tbOdberatel.Visible = True
            gbOdberatelSpan.Visible = True
            pnStandardContentPanel.Visible = True
        End If

        ' Before Loaded is set, only visibility changes, which avoids reloading the grid while the
        ' form is still being filled.
        If Loaded Then
            If ChkInterni.Checked Then
                ' An internal issue loads items without customer or recipient (-1); otherwise the
                ' current customer and recipient IDs are passed.
                AX_Vydejka_Polozky1.Nacist(iID, -1, -1, -1, True, iIDMena, iIDMenaCizi, iKurz)
            Else
                AX_Vydejka_Polozky1.Nacist(iID, CtlOdberatel1.IDOdberatel, CtlPrijemce1.IDPrijemce, -1, False, iIDMena, iIDMenaCizi, iKurz)
            End If
        End If
    End Sub

    Private Sub InfoLabel1_InfoClick(ByVal Key As String)
        Select Case Key
            Case "STORNO"
                Dim Stornovat As New Vydejka_Storno(iID, False)
                Core.NETCore.UserInterface.FormManager.Show(Stornovat, Me)
        End Select
    End Sub


    ''' <summary>
    ''' Returns False when writing pending items to stock fails or when Ulozit fails. Every other
    ''' path ends in Ulozit.
    ''' </summary>
    Private Function PreSave() As Boolean
        'kontrola zda jsme na nejake polozce, ktera dosud neni v evidenci
        'pokud ne, smazat zalozku polozky z evidence a ulozit

        If Core.NETCore.Warehouse.Vydejka.MaPolozkyKPrijmuti(iID) Then

            ' A new document writes pending items to stock without asking, because closing or
            ' printing it means keeping them.
            If AddNewMode Then
                If Not AX_Vydejka_Polozky1.ZapsatNaSklad Then
                    Return False
                Else
                    Ulozit()
                End If
            Else
                If MsgboxTranslated(Translator.LocalizedString(879), vbYesNo, Nothing, "") = vbYes Then
                    If Not AX_Vydejka_Polozky1.ZapsatNaSklad Then
                        Return False
                    Else
                        Ulozit()
                    End If
                Else
                    ' Declining removes the items not yet on stock before saving, so the header is
                    ' saved without them.
                    Core.NETCore.Warehouse.Vydejka.DeleteUnSavedItems(iID)
                    Ulozit()
                End If
            End If
        Else
            Ulozit()
        End If
        ' The result comes from the last Ulozit; on every path that reaches this line, Ulozit has
        ' just run.
        Return bUlozitUspech
    End Function

    Private Sub Frm_Vydejka_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    ' Exit Select leaves DialogResult as OK while the close is cancelled; only a
                    ' validation failure resets it to None.
                    If PreSave() = False Then
                        e.Cancel = True
                        Exit Select

                    End If
                   
                Else
                    e.Cancel = True
                    Me.DialogResult = Windows.Forms.DialogResult.None
                End If
            Case Else
                ' Any result other than OK discards the changes: a new document's concept is
                ' deleted, and an existing document loses its unsaved items.
                If AddNewMode Then
                    Core.NETCore.Warehouse.Vydejka.DeleteConcept(iID)
                Else
                    Core.NETCore.Warehouse.Vydejka.DeleteUnSavedItems(iID)
                End If

        End Select
    End Sub

    Private Sub CboDruhVydeje_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDruhVydeje.ValueChanged
        ' Changes made while the form loads do not prompt. Accounting is redone only after a
        ' successful save, so it works from the stored issue kind.
        If Not Loaded Then Exit Sub
        If MsgboxTranslated(Translator.LocalizedString(880), vbYesNo, Nothing, "") = vbYes Then

            If PreSave() Then
                Core.NETCore.Accounting.Uctovani.PreuctovatPrijemku(iID)
            End If
        End If
    End Sub

    Private Sub CtlDeletedItems1_event_OnCountChange(ByVal Count As Integer) Handles CtlDeletedItems1.event_OnCountChange
        ' The DeletedItems tab shows the current number of deleted items.
        ITab1.TabIndicator("DeletedItems") = Count
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick_1(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim key As String = e.Tool.Key
        Select Case key
            Case "Stornovat"
                ' DoEvents before and after the cursor change lets the wait cursor paint before
                ' the slow validation, and lets the normal cursor paint afterwards.
                Application.DoEvents()
                Me.Cursor = Cursors.WaitCursor
                UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                Application.DoEvents()
                ' The cancellation dialog opens only when StornoValidation passes, and the form is
                ' reinitialised only when that dialog returns OK.
                If Core.NETCore.Warehouse.Vydejka.StornoValidation(iID) Then
                    Dim frm3 As New Vydejka_Storno(iID, True)
                    If frm3.ShowDialog = DialogResult.OK Then
                        Reinit()

                    End If
                End If
                Application.DoEvents()
                Me.Cursor = Cursors.Default
                UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
                Application.DoEvents()

            Case "Close"
                ' Calls the Cancel button handler, so the close runs the same discard branch in
                ' FormClosing.
                Call BtnStorno_Click(sender, New System.EventArgs)


        End Select
    End Sub

    Private Sub btnsPrilohy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsPrilohy.Click
        NETCore.DMS.UI.ShowFiles(iID, Core.IO.Files.Enums.AttachDocType._07Vydejka)

    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmenitKurz.Click
        Dim frmKurz As New frmZmenaKurzuVydejka(iID)

        ' After an exchange-rate change is confirmed, the whole form is reloaded so amounts use
        ' the new rate.
        If frmKurz.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Nacist()
        End If


    End Sub

    Private Sub DTDatum_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTDatum.AfterCloseUp
        Dim dt As Date = Now
        Dim dt2 As Date = CDate(DTDatum.Value)
        ' Keeps the picked day but uses the current time: picking a day shown at 00:00 while the
        ' clock reads 14:05:30 gives that day at 14:05:30.
        Dim dtNew As New Date(dt2.Year, dt2.Month, dt2.Day, dt.Hour, dt.Minute, dt.Second)
        DTDatum.Value = dtNew


    End Sub

    Private Sub chkZapujcka_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkZapujcka.CheckedChanged
        Set_Tlacitka()
    End Sub


    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        CtlOdberatel1.IsReadOnly = False
        CtlPrijemce1.IsReadOnly = False
        AX_Vydejka_Polozky1.Enabled = True
        ' Enabling BtnOK also changes Button1_Click, which then saves before printing instead of
        ' asking for a confirmation.
        BtnOK.Enabled = True
        tpc5.Enabled = True
        TxtPoznamka.ReadOnly = False
        btnZmenitKurz.Enabled = True

        Me.IxlezaInfoPanel1.CloseInfoPanel()
    End Sub

    Private Sub btnZmeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmeny.Click
        Core.NETCore.ChangeLog.UI.ShowChangeLog(Core.NETCore.ChangeLog.Enums.RecordTypes.Vydejka, iID, Me)
    End Sub

    Private Sub btnPotvrzeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPotvrzeni.Click
        'zavolej formular

        Dim formPotvrzeni As New frmCustomerConfirmation(iID)
        ' The dialog result is not acted on; the form is disposed either way.
        If formPotvrzeni.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
        formPotvrzeni.Dispose()

    End Sub

    Private Sub CboDoprava_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDoprava.ValueChanged
        ' For transports that pass the branch check, the sub-transport combo is filled with
        ' branches and iIDDopravaPoddoprava is passed in.
        If Core.NETCore.Dopravy.Doprava.IsZasilkovna(CInt(CboDoprava.SelectedItem.DataValue)) Then
            Core.NETCore.Dopravy.Doprava.ListOfZasilkovnaBranches(Me.cboDopravaPoddoprava, iIDDopravaPoddoprava)
            cboDopravaPoddoprava.Enabled = True
        Else
            ' Any other transport gets one "---" item with value -1, so Ulozit writes
            ' ID_Doprava_Poddoprava as -1.
            iIDDopravaPoddoprava = -1
            Me.cboDopravaPoddoprava.Items.Clear()
            Me.cboDopravaPoddoprava.Items.Add(-1, "---")
            Me.cboDopravaPoddoprava.SelectedIndex = 0

            cboDopravaPoddoprava.Enabled = False
        End If
    End Sub

    Private Sub Notes1_OnChange() Handles Notes1.OnChange
        ' The POZ tab indicator counts Notes1 items; TxtPoznamka_ValueChanged sets the same tab's
        ' title and colour separately.
        ITab1.TabIndicator("POZ") = Notes1.ItemsCount
    End Sub
End Class
