' A form that gathers the header, period and filer details of a VAT return, saves them under one
' reserved record ID, and then previews or prints a chosen report for that ID. The constructor
' reserves iID, prefills the address and author fields, and loads the period, document and printer
' lists. Ulozit clears the report's item rows, runs a stored procedure for the selected period
' type, and writes the form fields into the header row. Ulozit also sets bUlozeno, and both
' preview and print return early unless it is True. The period option buttons decide which year,
' month and quarter combos are enabled, and the selected document supplies the copy count and
' preferred printer.
Imports IxleZa.Controls
Imports Core
Imports Core.[Shared].Setting.Structures

Public Class Tisk_DPH_DanovePriznani
    ''' <summary>
    ''' Stays -1 only until the constructor replaces it. The delete, the procedure call, the header
    ''' select and both print paths all key on this value, so one form instance always works on one
    ''' report.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Ulozit resets this to False on entry and sets it to True only after every step has run
    ''' without an exception.
    ''' </summary>
    Private bUlozeno As Boolean = False



    ''' <summary>
    ''' The ID is reserved before anything else, so every later save and print of this form targets
    ''' the same header row.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = Core.NETCore.Database.NewID("UCTO_DPH_VYKAZ_DanovePriznani")
        Dim sAdresa As Adresa = Core.Setting.SettingForProvozovnyStrediskaSklady.AdresaSidla(CurrentConnection.mdCurrent.GetCurrentSessionInfo)


        TxtPO_Nazev1.Text = sAdresa.Nazev
        TxtMesto.Text = sAdresa.AdrMesto
        TxtUlice.Text = sAdresa.AdrUlice
        TxtPSC.Text = sAdresa.AdrPSC
        TxtStat.Text = sAdresa.AdrStat

        TxtSestavil.Text = CurrentConnection.mdCurrent.User.UserName

        ' The same fill call is repeated in BtnCisMesto_Click after the codelist is edited, so
        ' both places must keep the same arguments.
        Core.NETCore.Ciselniky.Ciselnik.FillList(211001, CboOkec, 2, -1, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        Nacist()
    End Sub
    Private Sub Nacist()
        Dim rs As New ADODB.Recordset

        ' The preselected quarter is whatever MesicToCtvrtleti returns for the current month.
        Periody.UI.SeznamCtvrtleti(CboCtvrtleti, Periody.UI.MesicToCtvrtleti(Now.Month), False)

        ' Quarterly and monthly modes have separate year combos, both spanning 1990 to 2050 with
        ' the current year preselected.
        Periody.UI.SeznamRoku(CboRok_Ctvrtleti, 1990, 2050, Now.Year, False)
        Periody.UI.SeznamRoku(CboRok_Mesic, 1990, 2050, Now.Year, False)
        Periody.UI.SeznamMesicu(CboMesic, Now.Month, False, True)

        'NATAHNU_TISKOPISY   ********************************************************************
        NacistTiskopisy(72, -1)
    End Sub

    Private Sub Ulozit()
        Dim rs As ADODB.Recordset = Nothing
        bUlozeno = False
        Try


            rs = New ADODB.Recordset


            ' Each save starts with no item rows for this ID before the procedure runs, so
            ' repeated saves from preview and print act on a fresh item set.
            rs.Open("DELETE UCTO_DPH_VYKAZ_DanovePriznani_Polozky where ID_Vykaz=" & iID & " ", CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' The second procedure argument is 1 for quarterly and 2 for monthly, matching
            ' ID_TypObdobi below. Both calls pass year, month and quarter, so the combo of the
            ' inactive mode is sent too. If neither option is checked, no procedure runs.
            If OptCtvrtleti.Checked = True Then
                rs.Open("EXEC sp_UCTO_DPH_DanovePriznani " & iID & ",1," & CInt(CboRok_Ctvrtleti.SelectedItem.DataValue) & "," & CInt(CboMesic.SelectedItem.DataValue) & "," & CInt(CboCtvrtleti.SelectedItem.DataValue) & " ", CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ElseIf OptMesic.Checked = True Then
                rs.Open("EXEC sp_UCTO_DPH_DanovePriznani " & iID & ",2," & CInt(CboRok_Mesic.SelectedItem.DataValue) & "," & CInt(CboMesic.SelectedItem.DataValue) & "," & CInt(CboCtvrtleti.SelectedItem.DataValue) & " ", CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            End If


            ' The same recordset object is reopened on the header row with an optimistic lock so
            ' its fields can be written and then saved with Update.
            rs.Open("SELECT * FROM UCTO_DPH_VYKAZ_DanovePriznani WHERE ID=" & iID, CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' When no header row exists for iID, the field writes are skipped, yet the save still
            ' ends with bUlozeno True.
            If Not rs.EOF Then

                rs.Fields("ID_Uzivatel").Value = CurrentConnection.mdCurrent.User.ID

                If OptCtvrtleti.Checked = True Then
                    rs.Fields("Obdobi_Rok").Value = CboRok_Ctvrtleti.SelectedItem.DataValue
                    rs.Fields("Obdobi_Ctvrtleti").Value = CboCtvrtleti.SelectedItem.DataValue
                    ' A quarterly return stores no month, so any month left over from an earlier
                    ' monthly save is cleared.
                    rs.Fields("Obdobi_Mesic").Value = DBNull.Value
                ElseIf OptMesic.Checked = True Then
                    rs.Fields("Obdobi_Rok").Value = CboRok_Mesic.SelectedItem.DataValue
                    ' A monthly return fills both period columns, with the quarter derived from
                    ' the chosen month.
                    rs.Fields("Obdobi_Ctvrtleti").Value = Periody.UI.MesicToCtvrtleti(CInt(CboMesic.SelectedItem.DataValue))
                    rs.Fields("Obdobi_Mesic").Value = CboMesic.SelectedItem.DataValue

                End If

                ' The compile date comes from the server, not from the workstation clock.
                rs.Fields("Datum_Sestaveni").Value = Core.DateTime.ServerDateTime.ServerDate

                rs.Fields("PravOsobaNazev1").Value = TxtPO_Nazev1.Text
                rs.Fields("PravOsobaNazev2").Value = TxtPO_Nazev2.Text
                rs.Fields("PravOsobaNazev3").Value = TxtPO_Nazev3.Text

                rs.Fields("FyzOsobaJmeno").Value = TxtFO_Jmeno.Text
                rs.Fields("FyzOsobaPrijmeni").Value = TxtFO_Prijmeni.Text
                rs.Fields("FyzOsobaTitul").Value = TxtFO_Titul.Text

                rs.Fields("ADR_Mesto").Value = TxtMesto.Text
                rs.Fields("ADR_Ulice").Value = TxtUlice.Text
                rs.Fields("ADR_PSC").Value = TxtPSC.Text
                rs.Fields("ADR_Stat").Value = TxtStat.Text

                rs.Fields("NazevFU").Value = TxtNazevFU.Text
                rs.Fields("OpravnenaOsoba_Jmeno").Value = TxtOpravnenaOsoba_Jmeno.Text
                rs.Fields("OpravnenaOsoba_Prijmeni").Value = TxtOpravnenaOsoba_Prijmeni.Text

                rs.Fields("OpravnenaOsoba_Postaveni").Value = TxtOpravnenaOsoba_Pozice.Text
                rs.Fields("Osoba_Sestavil").Value = TxtSestavil.Text
                rs.Fields("Telefon").Value = TxtTelefon.Text

                If OptCtvrtleti.Checked = True Then
                    rs.Fields("ID_TypObdobi").Value = 1
                ElseIf OptMesic.Checked = True Then
                    rs.Fields("ID_TypObdobi").Value = 2
                End If

                ' If no option in a group is checked, its column keeps whatever value the row
                ' already held.
                If OptPlatce_1.Checked = True Then
                    rs.Fields("ID_TypPlatce").Value = 1
                ElseIf OptPlatce_2.Checked = True Then
                    rs.Fields("ID_TypPlatce").Value = 2
                ElseIf OptPlatce_3.Checked = True Then
                    rs.Fields("ID_TypPlatce").Value = 3
                End If

                If OptTyp_Radne.Checked = True Then
                    rs.Fields("ID_Typ").Value = 1
                ElseIf OptTyp_Opravne.Checked = True Then
                    rs.Fields("ID_Typ").Value = 2
                ElseIf OptTyp_Dodatecne.Checked = True Then
                    rs.Fields("ID_Typ").Value = 3
                End If

                ' The visible combo text is stored, not a codelist key.
                rs.Fields("HlavniCinnost").Value = CboOkec.Text




                rs.Update()

            End If

            rs.Close()
            rs = Nothing
            bUlozeno = True

        Catch
            ' Errors are only shown, not rethrown; preview and print are skipped when saving
            ' fails.
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            Try
                ' Cleanup closes the recordset only if it is open, cancelling any pending edit
                ' first, because ADO raises an error on Close while an edit is pending. Errors
                ' raised here are swallowed, so the user sees only the original message.
                If rs IsNot Nothing AndAlso (rs.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then
                    If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
                    rs.Close()
                End If
            Catch
            End Try
            rs = Nothing

        End Try
    End Sub
    ''' <summary>
    ''' If neither period option is checked, the enabled states are left unchanged.
    ''' </summary>
    Private Sub SetTlacitka()

        If OptCtvrtleti.Checked = True Then
            CboRok_Ctvrtleti.Enabled = True
            CboCtvrtleti.Enabled = True
            CboRok_Mesic.Enabled = False
            CboMesic.Enabled = False
        ElseIf OptMesic.Checked = True Then
            CboRok_Ctvrtleti.Enabled = False
            CboCtvrtleti.Enabled = False
            CboRok_Mesic.Enabled = True
            CboMesic.Enabled = True
        End If
    End Sub

#Region "TISK"
    ''' <summary>
    ''' Loads the documents of group IDSkupina and selects SelectedID (Nacist passes -1). It then
    ''' fills the printer list, preferring the printer configured for the selected document. If that
    ''' lookup throws, for example with no document selected, the list is filled with an empty
    ''' preferred name. Every error is swallowed.
    ''' </summary>
    Public Sub NacistTiskopisy(ByVal IDSkupina As Integer, ByVal SelectedID As Integer)
        Try
            Application.DoEvents()
            ' Dostupné tiskovky
            Printing.UI.GetList_AvailableDocs(IDSkupina, CboDokument, SelectedID, False, True)
            ' Tiskárny
            Try
                Printing.UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.UseDefault)
                Application.DoEvents()
            Catch
                Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.UseDefault)
                Application.DoEvents()
            End Try
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Saving first makes the printed report reflect the current form, and a failed save prints
    ''' nothing. The copy count comes from nm_Kopie, which CboDokument_ValueChanged set from the
    ''' document's settings.
    ''' </summary>
    Public Sub Print()
        Ulozit()
        If Not bUlozeno Then Exit Sub
        Printing.Print.Print(CboDokument.SelectedItem.DataValue, "", iID, "", "", "", "", CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.UseDefault)
    End Sub
#End Region
#Region "Events"
    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Ulozit()
        If Not bUlozeno Then Exit Sub
        Try
            ' Preview passes the printer's display text, whereas Print passes its DataValue.
            Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, iID, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Printing.Enums.QryType.ID, "")
        Catch
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Print()
    End Sub
    ''' <summary>
    ''' An empty document list disables both the combo and the settings button. Otherwise the copies
    ''' and printer are taken from the stored settings, and errors leave the current values in
    ''' place.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Dim sPrintSetings As PrintDocumentSetting
        Try
            If CboDokument.Items.Count = 0 Then
                CboDokument.Enabled = False
                BtnSeting.Enabled = False
                Exit Sub
            End If
            CboDokument.Enabled = True
            BtnSeting.Enabled = True

            sPrintSetings = Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)

            nm_Kopie.Value = sPrintSetings.Copies
            Set_Printer(sPrintSetings.Printer)
        Catch
        End Try
    End Sub
    Private Sub Set_Printer(ByVal Printer As String)
        Try
            Dim i As Integer
            For i = 0 To CboTiskarna.Items.Count - 1
                ' The first printer whose display text equals the name is selected. With no match,
                ' the current selection stays.
                If CboTiskarna.Items(i).DisplayText = Printer Then CboTiskarna.SelectedIndex = i : Exit For
            Next i
        Catch
        End Try
    End Sub
    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' The form closes with Cancel even if preview or print has already saved the report.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    Private Sub OptCtvrtleti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptCtvrtleti.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub OptMesic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptMesic.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub BtnCisMesto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisMesto.Click
        Dim vb As Core.CoreOld.structure_CntrResponse

        ' A cn_ID of -1 means nothing was picked, and then the combo is left untouched. Otherwise
        ' the list is reloaded and the picked entry's cn_Value_2 is put into the text.
        vb = Core.Ciselniky.Ciselnik.GetCiselnik(211001, 1, Nothing, "")

        If vb.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(211001, CboOkec, 2, -1, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            CboOkec.Text = vb.cn_Value_2
        End If

    End Sub
#End Region


End Class
