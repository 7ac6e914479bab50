' Collects header details for a report and the period it covers, saves them to the database, then
' prints or previews a chosen document template. The constructor reserves one record ID, prefills
' company and user fields, and loads the period, document and printer lists. Ulozit clears and
' rebuilds that ID's item rows with a stored procedure, then writes the header fields. Print and
' the preview handler always call Ulozit first and continue only when the bUlozeno flag shows the
' save completed.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Core.Setting
Imports Ixleza.Controls

Public Class Tisk_DPH_SouhrnneHlaseni
    ''' <summary>
    ''' Reserved once per form instance and reused by every save, print and preview, so repeated
    ''' saves rewrite the same header and items.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Reset to False at the start of each save and set True only when the save reaches its end
    ''' without an exception. Print and preview read it right after calling Ulozit.
    ''' </summary>
    Private bUlozeno As Boolean = False
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = Core.NETCore.Database.NewID("UCTO_DPH_VYKAZ_SouhrnneHlaseni")

        '---nastaveni firmy
        With Core.Setting.SettingForProvozovnyStrediskaSklady.AdresaSidla(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo)
            Me.TxtPO_Nazev1.Text = .Nazev
            Me.TxtMesto.Text = .AdrMesto
            Me.TxtUlice.Text = .AdrUlice
            Me.TxtPSC.Text = .AdrPSC
            Me.TxtStat.Text = .AdrStat
        End With
        Me.TxtSestavil.Text = Core.CurrentConnection.mdCurrent.User.UserName

        ' The same list code is refilled in BtnCisMesto_Click after a pick from the list.
        NETCore.Ciselniky.Ciselnik.FillList(211001, CboOkec)

        Nacist()
    End Sub

    Private Sub Nacist()

        ' The quarter and month lists preselect the current period, and the year list runs from
        ' 1990 to 2050 with the current year selected.
        Call Core.Periody.UI.SeznamCtvrtleti(Me.CboCtvrtleti, Core.Periody.UI.MesicToCtvrtleti(Now.Month), False)
        Call Core.Periody.UI.SeznamMesicu(Me.cboMesic, Now.Month, False, True)
        Call Core.Periody.UI.SeznamRoku(Me.CboRok, 1990, 2050, Now.Year, False)

        Call NacistTiskopisy(71)
    End Sub

    Private Sub Ulozit()
        Dim pdh As ADODB.Recordset = Nothing
        bUlozeno = False
        Try

            ' Item rows for this ID are deleted before the procedure runs, so rows from an earlier
            ' save do not stay beside the new result.
            Dim SPROC As New SqlClient.SqlCommand("DELETE UCTO_DPH_VYKAZ_SouhrnneHlaseni_Polozky where ID_Vykaz=" & iID & " ", Core.NETCore.Database.Connection)
            ' CommandTimeout is in seconds, so this is ten minutes.
            SPROC.CommandTimeout = 10 * 60
            SPROC.ExecuteNonQuery()
            Core.NETCore.Database.Close(SPROC)

            ' The period slot that is not used is passed as -1. If neither option is checked, no
            ' procedure runs, but the header is still written.
            If optCtvrtleti.Checked Then
                SPROC = New SqlClient.SqlCommand("EXEC sp_UCTO_DPH_SouhrnneHlaseni " & iID & ",@Rok,@Ctvrtleti, -1 ", Core.NETCore.Database.Connection)
                SPROC.Parameters.AddWithValue("@Rok", CboRok.SelectedItem.DataValue)
                SPROC.Parameters.AddWithValue("@Ctvrtleti", CboCtvrtleti.SelectedItem.DataValue)
                SPROC.CommandTimeout = 10 * 60
                SPROC.ExecuteNonQuery()
                Core.NETCore.Database.Close(SPROC)

            ElseIf optMesic.Checked Then
                SPROC = New SqlClient.SqlCommand("EXEC sp_UCTO_DPH_SouhrnneHlaseni " & iID & ",@Rok, -1 , @Mesic ", Core.NETCore.Database.Connection)
                SPROC.Parameters.AddWithValue("@Rok", CboRok.SelectedItem.DataValue)
                SPROC.Parameters.AddWithValue("@Mesic", cboMesic.SelectedItem.DataValue)
                SPROC.CommandTimeout = 10 * 60
                SPROC.ExecuteNonQuery()
                Core.NETCore.Database.Close(SPROC)
            End If


            pdh = New ADODB.Recordset
            ' An updatable cursor is opened so the fields below can be set and written by Update.
            ' If no row has this ID, nothing is written, yet bUlozeno still becomes True.
            pdh.Open("SELECT * FROM UCTO_DPH_VYKAZ_SouhrnneHlaseni WHERE ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If pdh.EOF = False Then
                pdh.Fields("ID_Uzivatel").Value = Core.CurrentConnection.mdCurrent.User.ID
                pdh.Fields("Obdobi_Rok").Value = CboRok.SelectedItem.DataValue

                ' Only the selected period field is written, so the other one keeps whatever value
                ' the row already held.
                If optCtvrtleti.Checked Then
                    pdh.Fields("Obdobi_Ctvrtleti").Value = CboCtvrtleti.SelectedItem.DataValue

                ElseIf optMesic.Checked Then
                    pdh.Fields("Obdobi_Mesic").Value = cboMesic.SelectedItem.DataValue

                End If

                ' The date comes from the server clock, not the local machine.
                pdh.Fields("Datum_Sestaveni").Value = Core.DateTime.ServerDateTime.ServerDate
                pdh.Fields("PravOsobaNazev1").Value = Me.TxtPO_Nazev1.Text
                pdh.Fields("PravOsobaNazev2").Value = Me.TxtPO_Nazev2.Text
                pdh.Fields("PravOsobaNazev3").Value = Me.TxtPO_Nazev3.Text
                pdh.Fields("FyzOsobaJmeno").Value = Me.TxtFO_Jmeno.Text
                pdh.Fields("FyzOsobaPrijmeni").Value = Me.TxtFO_Prijmeni.Text
                pdh.Fields("FyzOsobaTitul").Value = Me.TxtFO_Titul.Text
                pdh.Fields("ADR_Mesto").Value = Me.TxtMesto.Text
                pdh.Fields("ADR_Ulice").Value = Me.TxtUlice.Text
                pdh.Fields("ADR_PSC").Value = Me.TxtPSC.Text
                pdh.Fields("ADR_Stat").Value = Me.TxtStat.Text
                pdh.Fields("NazevFU").Value = Me.TxtNazevFU.Text
                pdh.Fields("OpravnenaOsoba_Jmeno").Value = Me.TxtOpravnenaOsoba_Jmeno.Text
                pdh.Fields("OpravnenaOsoba_Prijmeni").Value = Me.TxtOpravnenaOsoba_Prijmeni.Text
                pdh.Fields("OpravnenaOsoba_Postaveni").Value = Me.TxtOpravnenaOsoba_Pozice.Text
                pdh.Fields("Osoba_Sestavil").Value = Me.TxtSestavil.Text
                pdh.Fields("Telefon").Value = Me.TxtTelefon.Text
                ' The combo's text is stored, so a typed value is saved as entered.
                pdh.Fields("HlavniCinnost").Value = Me.CboOkec.Text
                pdh.Update()

            End If
            pdh.Close()
            pdh = Nothing
            bUlozeno = True

        Catch
            ' Preview and print are skipped when saving fails.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
            ' Any pending edit is cancelled and the recordset is closed. Errors during this
            ' cleanup are ignored so that the message already shown stays the only one.
            Try
                If pdh IsNot Nothing AndAlso (pdh.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then
                    If pdh.EditMode <> ADODB.EditModeEnum.adEditNone Then pdh.CancelUpdate()
                    pdh.Close()
                End If
            Catch
            End Try
        End Try

    End Sub


    Private Sub SetTlacitka()

    End Sub

    ''' <summary>
    ''' Fills the document list, then the printer list with the printer configured for the selected
    ''' document. If that lookup throws, for example when no document is selected, the plain printer
    ''' list is loaded instead. DoEvents lets the form repaint between these slow calls.
    ''' </summary>
    Public Sub NacistTiskopisy(ByVal IDSkupina As Integer, Optional ByVal SelectedID As Integer = -1)
        Try
            Application.DoEvents()

            Printing.UI.GetList_AvailableDocs(IDSkupina, CboDokument, SelectedID)

            Try
                Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)
                Application.DoEvents()
            Catch
                Printing.UI.GetList_Printers(CboTiskarna)
                Application.DoEvents()
            End Try

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Printing sends this form's ID, the user name, the selected printer's value and the copy
    ''' count, and only after a completed save.
    ''' </summary>
    Public Sub Print()

        Ulozit()
        If Not bUlozeno Then Exit Sub

        Call Printing.Print.Print(CboDokument.SelectedItem.DataValue, , iID, , , , , CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value)

    End Sub

    Private Sub CboDokument_ValueChanged(sender As Object, e As EventArgs) Handles CboDokument.ValueChanged

        Try
            ' With no documents, both the combo and the settings button are disabled. Otherwise
            ' the stored copies and printer of the chosen document are applied.
            If CboDokument.Items.Count = 0 Then
                CboDokument.Enabled = False
                BtnSeting.Enabled = False
                Exit Sub
            Else
                CboDokument.Enabled = True
                BtnSeting.Enabled = True
            End If

            With Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
                nm_Kopie.Value = .Copies
                Set_Printer(.Printer)
            End With
        Catch
        End Try
    End Sub

    Private Sub Set_Printer(ByVal Printer As String)
        Try
            ' Matches printers by display text. If none matches, the current selection stays
            ' unchanged.
            For I = 0 To CboTiskarna.Items.Count - 1
                If CboTiskarna.Items.Item(I).DisplayText = Printer Then
                    CboTiskarna.SelectedIndex = I
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub


    Private Sub BtnSeting_Click(sender As Object, e As EventArgs) Handles BtnSeting.Click
        Call Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub

    Private Sub BtnCisMesto_Click(sender As Object, e As EventArgs) Handles BtnCisMesto.Click

        Dim s = Core.Ciselniky.Ciselnik.GetCiselnik(211001, 1)
        ' A cn_ID of -1 leaves the combo untouched. Otherwise the list is refilled so the picked
        ' value can be shown.
        If s.cn_ID <> -1 Then
            NETCore.Ciselniky.Ciselnik.FillList(211001, CboOkec)
            Me.CboOkec.Text = s.cn_Value_1
        End If

    End Sub

    Private Sub Tisk_DPH_SouhrnneHlaseni_OnPreviewClick() Handles Me.OnPreviewClick

        Try
            Ulozit()
            If Not bUlozeno Then Exit Sub
            ' Preview passes the printer's display text, whereas Print passes its DataValue.
            Call Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, iID, , , , , CboTiskarna.SelectedItem.DisplayText)
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try

    End Sub

    Private Sub Tisk_DPH_SouhrnneHlaseni_OnPrintClick() Handles Me.OnPrintClick
        ' The toolbar print button takes the same save-then-print path as Print.
        Call Print()
    End Sub

End Class
