' Drives the import form's controls. SetTlacitka turns the Started, Loaded and checkbox states
' into the enabled and checked state of every dependent control, and almost every checkbox handler
' just calls it. LoadSettings fills the form from iXMLSettings with Loaded set to False, so those
' handlers stay inactive, then sets Loaded back and calls SetTlacitka once. SetComboValue and
' GetComboValue convert between combo selections and stored column names. The start button runs
' ValidateImport before Start, and the stop button only raises the Stopped flag. Reindex rebuilds
' several tables' indexes and logs each step to txtResults.
Imports Ixleza.Controls
Imports System.Windows.Forms
Imports Core.NETCore.Produkty
Imports Core.NETCore.Produkty.RadekKartySkupinyCrossy
Imports Core.NETCore.Produkty.DoplnujiciUdajeProduktu.RadekDoplnujicihoUdajeProduktu
Imports Core.NETCore.Partneri
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.WorldRegions
Imports Core.Shared.WorldRegions

Partial Public Class Import_Skupiny
    Inherits IForm

#Region "Reporting"
    ''' <summary>
    ''' Hides the progress bar and its label; the overload with arguments shows them again.
    ''' </summary>
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Maximum is assigned before Value, so the value is checked against the new range. Example:
    ''' Max 500, Value 120 shows the bar at about a quarter with the given text.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        ' Pumps pending window messages so the label repaints during long work on the UI thread.
        ' This also lets a click on btnStop be handled between progress steps.
        Application.DoEvents()
    End Sub

#End Region

    ''' <summary>
    ''' Validation comes first, and a failed check returns with nothing changed. Start runs only
    ''' while Started is False, so a repeated click during a running import is ignored, on top of
    ''' SetTlacitka disabling BtnStart.
    ''' </summary>
    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If ValidateImport() = False Then
            Exit Sub
        End If

        If Started = False Then 'Spusteni importu

            Start()
        End If
    End Sub

#Region "Připojení ke zdrojové databázi"

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag and halts nothing itself. The click can only be processed while
        ' other code yields through Application.DoEvents, as SetProgress and Reindex do.
        Stopped = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Runs DBCC DBREINDEX on one table at a time over Database.Connection and appends a
    ''' timestamped line to txtResults after each one. The first exception ends the sequence, so the
    ''' remaining tables are skipped. The error message and a separator are then logged, and the
    ''' exception is not passed on.
    ''' </summary>
    Private Sub Reindex()
        Try
            ' Fill factor 70 rebuilds the index pages about 70 percent full, leaving room for
            ' later inserts.
            Dim cmd As New SqlCommand("DBCC DBREINDEX (SKLAD_Produkty,'',70)", Database.Connection)
            ' CommandTimeout is in seconds, so 10000 * 60 = 600000 seconds, roughly 167 hours. In
            ' practice a rebuild is not cut off by the client.
            cmd.CommandTimeout = 10000 * 60
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace karet skupin/produktů." & vbCrLf)
            Application.DoEvents()

            cmd = New SqlCommand("DBCC DBREINDEX (SKLAD_Produkty_Ceny,'',70)", Database.Connection)
            cmd.CommandTimeout = 10000 * 60
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace cen." & vbCrLf)
            Application.DoEvents()

            cmd = New SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", Database.Connection)
            cmd.CommandTimeout = 10000 * 60
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace ceníku dodavatele." & vbCrLf)
            Application.DoEvents()

            cmd = New SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", Database.Connection)
            cmd.CommandTimeout = 10000 * 60
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace struktury sortimentů." & vbCrLf)
            Application.DoEvents()

            cmd = New SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cross,'',70)", Database.Connection)
            cmd.CommandTimeout = 10000 * 60
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace převodníku dodavatele." & vbCrLf)
            Application.DoEvents()

            ' The separator is written on both the success path and the error path, so every
            ' reindex run ends its block in the log the same way.
            txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()
        Catch ex As Exception
            ' Only ex.Message is logged; the exception's type and stack trace are not kept.
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Chyba při reindexaci:" & ex.Message & vbCrLf)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()
        End Try
    End Sub


    Private Sub chkImportTecDocKod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImportTecDocKod.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkImportTecDocBrandID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImportTecDocBrandID.CheckedChanged
        ' The name-based option is ticked before SetTlacitka runs, so when SetTlacitka re-enables
        ' that checkbox it already shows as checked.
        If chkImportTecDocBrandID.Checked = False Then chkUpdateTecDocIDByName.Checked = True
        SetTlacitka()
    End Sub

    Private Sub optImportovatNazev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optImportovatNazev.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub optJednotnyNazev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optJednotnyNazev.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkImportNazev2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImportNazev2.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkImportPoznamka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImportPoznamka.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkOpravnaDatabaze_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkProvestImport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProvestImport.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkVytvoritKartyProduktu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVytvoritKartyProduktu.CheckedChanged

        SetTlacitka()
    End Sub

    Private Sub UltraCheckEditor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImportovatCeny.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkPrepocitatMOC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrepocitatMOC.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkPrepocitatCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            If e.Button.Key = "Find" Then
                ' A returned ID of zero or less is treated as no choice, and the list is left as
                ' it was.
                Dim IDdodavatel As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If IDdodavatel > 0 Then
                    Dodavatel.UI.GetList_Dodavatele(cboDodavatel, IDdodavatel, True, True)
                End If
            ElseIf e.Button.Key = "Refresh" Then

                ' Reloads the supplier list with -1 as the ID to select, unlike the Find branch,
                ' which passes the chosen ID.
                Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)
            ElseIf e.Button.Key = "Edit" Then
                ' Edits the supplier currently selected in the combo. Any exception in this
                ' handler, including one raised while reading the selection, goes to
                ' ErrorHandler.HandleErr with the current method.
                Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier( _
                    CInt(cboDodavatel.SelectedItem.DataValue) _
                    )
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub cboDodavatel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDodavatel.ValueChanged
        ' Shows the currency code of the selected supplier's price list. The next line shows the
        ' code returned by Currency.Currency when no ID is given.
        lblCenikovaMena.Text = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Partneri.Partner.IDCurrencyPriceList(CInt(cboDodavatel.SelectedItem.DataValue))).Zkratka
        lblObchodniMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        ' The two currencies are compared by their code text. Example: EUR against CZK enables
        ' nm_Kurz and loads the rate for that price-list currency and supplier. CZK against CZK
        ' locks the field at 1.0.
        If lblCenikovaMena.Text <> lblObchodniMena.Text Then
            nm_Kurz.Enabled = True
            nm_Kurz.Value = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.MarketingProduct_Create_import, Core.NETCore.Partneri.Partner.IDCurrencyPriceList(CInt(cboDodavatel.SelectedItem.DataValue)), CInt(cboDodavatel.SelectedItem.DataValue)).exRate
        Else
            nm_Kurz.Enabled = False
            nm_Kurz.Value = 1.0
        End If
    End Sub

    Private Sub chkAktualizovatPevneCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAktualizovatPevneCeny.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Exits while Loaded is False, so assignments made during LoadSettings don't recompute the
    ''' form one by one. LoadSettings applies everything with a single call at the end. While
    ''' Started is True, the start, cancel, data source and settings tab are locked and only btnStop
    ''' is enabled.
    ''' </summary>
    Private Sub SetTlacitka()
        If Loaded = False Then Exit Sub
        If Started = True Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            UltraTabPageControl1.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            UltraTabPageControl1.Enabled = True
            btnStop.Enabled = False
        End If
        ''Import TecDoc Kodu
        If chkImportTecDocKod.Checked = True Then
            cbo_CisloTecDoc.Enabled = True
        Else
            cbo_CisloTecDoc.Enabled = False
        End If

        ''Import prefixu
        If chkImportovatMinicrossPrefix.Checked = False Then
            cboPrefix.Enabled = False
        Else
            cboPrefix.Enabled = True
        End If

        ' The two options exclude each other. Importing the brand ID column unchecks and locks
        ' filling the ID by manufacturer name. Turning it off switches name-based filling on
        ' (chkImportTecDocBrandID_CheckedChanged), and the user's choice stays.
        If chkImportTecDocBrandID.Checked = True Then
            cbo_IDVyrobce.Enabled = True
            chkUpdateTecDocIDByName.Checked = False
            chkUpdateTecDocIDByName.Enabled = False
        Else
            chkUpdateTecDocIDByName.Enabled = True
            cbo_IDVyrobce.Enabled = False

        End If

        If chkImportNazev2.Checked = True Then
            cbo_Nazev2.Enabled = True
        Else
            cbo_Nazev2.Enabled = False
        End If

        If chkImportPoznamka.Checked = True Then
            cbo_Poznamka.Enabled = True
        Else
            cbo_Poznamka.Enabled = False
        End If

        If chkImportPoznamka.Checked = True Then
            cbo_Poznamka.Enabled = True
        Else
            cbo_Poznamka.Enabled = False
        End If

        ' Only optJednotnyNazev is read here. The unified name text and its three combos are
        ' enabled when it is set. Otherwise the four column combos are enabled, and the handler of
        ' the other option only triggers this re-evaluation.
        If optJednotnyNazev.Checked = True Then
            cbo_Nazev.Enabled = False
            cbo_Sortiment.Enabled = False
            cbo_ProduktPodskupina.Enabled = False
            cbo_ProduktSkupina.Enabled = False
            txtJenotnyNazev.Enabled = True

            cbo_JednotnySortiment.Enabled = True
            cbo_JednotnyProduktPodskupina.Enabled = True
            cbo_JednotnyProduktSkupina.Enabled = True
        Else
            cbo_Nazev.Enabled = True
            cbo_Sortiment.Enabled = True
            cbo_ProduktPodskupina.Enabled = True
            cbo_ProduktSkupina.Enabled = True
            txtJenotnyNazev.Enabled = False

            cbo_JednotnySortiment.Enabled = False
            cbo_JednotnyProduktPodskupina.Enabled = False
            cbo_JednotnyProduktSkupina.Enabled = False
        End If

        ' Marking cards as new is offered only when the group card import itself is ticked.
        If chkProvestImport.Checked = True Then
            chkCheckAsNew.Enabled = True
        Else
            chkCheckAsNew.Enabled = False
        End If

        ' When product cards are off, the else branch also clears the dependent checkboxes so no
        ' hidden option stays active. Clearing a box that has a CheckedChanged handler calls this
        ' method again. That nested call takes the same else branch, so the state settles without
        ' looping.
        If chkVytvoritKartyProduktu.Checked = True Then

            chkImportovatMinicross.Enabled = True
            chkImportivatMinicrossStejny.Enabled = True
            cboObjednaciKod.Enabled = True
            cboDodavatel.Enabled = True
            chkImportovatCeny.Enabled = True

            chkAktualizovatPevneCeny.Enabled = True

            ' The order code column combo is enabled only when chkImportovatMinicross is ticked
            ' and chkImportivatMinicrossStejny is not. Example: both ticked leaves the combo
            ' disabled.
            If chkImportovatMinicross.Checked = True Then
                If chkImportivatMinicrossStejny.Checked = True Then

                    cboObjednaciKod.Enabled = False
                Else
                    cboObjednaciKod.Enabled = True
                End If
                chkImportovatMinicrossVyrobce.Enabled = True
            Else
                cboObjednaciKod.Enabled = False
                chkImportovatMinicrossVyrobce.Enabled = False
                ' Unticking the manufacturer variant here means the check just below disables
                ' cboObjednaciKod_Vyrobce in the same pass. This is why that check comes after
                ' this block.
                chkImportovatMinicrossVyrobce.Checked = False
            End If

            If chkImportovatMinicrossVyrobce.Checked = True Then
                cboObjednaciKod_Vyrobce.Enabled = True
            Else
                cboObjednaciKod_Vyrobce.Enabled = False
            End If

            ' cboRegionalniCeniky needs both chkImportovatCeny and chkJenVybranyRegCenik ticked.
            ' When prices are off, chkPrepocitatMOC is also cleared, while chkJenVybranyRegCenik
            ' keeps its tick and is only disabled.
            If chkImportovatCeny.Checked = True Then
                cboNakupniCeny.Enabled = True
                chkPrepocitatMOC.Enabled = True
                chkJenVybranyRegCenik.Enabled = True
                If chkJenVybranyRegCenik.Checked = True Then
                    cboRegionalniCeniky.Enabled = True
                Else
                    cboRegionalniCeniky.Enabled = False
                End If
            Else
                cboNakupniCeny.Enabled = False
                chkPrepocitatMOC.Checked = False
                chkPrepocitatMOC.Enabled = False

                chkJenVybranyRegCenik.Enabled = False
                cboRegionalniCeniky.Enabled = False
            End If

        Else
            chkAktualizovatPevneCeny.Enabled = False
            chkAktualizovatPevneCeny.Checked = False
            chkImportovatMinicross.Enabled = False
            chkImportovatMinicross.Checked = False
            chkImportivatMinicrossStejny.Enabled = False
            chkImportivatMinicrossStejny.Checked = False
            chkImportovatMinicrossVyrobce.Enabled = False
            chkImportovatMinicrossVyrobce.Checked = False
            cboObjednaciKod_Vyrobce.Enabled = False
            cboObjednaciKod.Enabled = False
            cboDodavatel.Enabled = False
            chkImportovatCeny.Checked = False
            chkImportovatCeny.Enabled = False
            cboNakupniCeny.Enabled = False
            chkPrepocitatMOC.Checked = False
            chkPrepocitatMOC.Enabled = False

            chkJenVybranyRegCenik.Enabled = False
            cboRegionalniCeniky.Enabled = False
        End If
    End Sub

    Private Sub cbo_JednotnySortiment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_JednotnySortiment.ValueChanged

        If Loaded = False Then Exit Sub

    End Sub

    Private Sub cbo_JednotnyProduktPodskupina_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_JednotnyProduktPodskupina.ValueChanged

        If Loaded = False Then Exit Sub

    End Sub

    Private Sub chkImportovatMinicross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImportovatMinicross.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkImportivatMinicrossStejny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImportivatMinicrossStejny.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub chkJenVybranyRegCenik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkJenVybranyRegCenik.CheckedChanged
        SetTlacitka()
    End Sub


    Private Sub btnZpet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tbImport.Tabs(0).Selected = True
    End Sub

    Private Sub btnImportSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportSetting.Click
        ' Only a confirmed dialog loads anything; cancelling leaves the current form values in
        ' place.
        Dim ofd As New OpenFileDialog
        ofd.DefaultExt = "xml"
        ofd.Filter = "XML file (*.xml)|*.xml"
        ofd.Title = "Načtení konfigurace ..."
        If ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            LoadSettings(ofd.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Copies every saved value from iXMLSettings into the form. The catch swallows any exception,
    ''' and the finally block always sets Loaded to True, recomputes control states and shows one
    ''' error message. That message appears both when SettingsLoaded is False and when an exception
    ''' occurred.
    ''' </summary>
    Private Sub LoadSettings(ByVal FilePath As String)

        Try
            iXMLSettings.LoadSettings(FilePath)
            If iXMLSettings.SettingsLoaded Then
                Loaded = False
                ' The data source is selected before the SetComboValue calls. Each column combo is
                ' matched against the items it holds at that moment.
                CtlDataSource1.SelectDataFile(iXMLSettings.NazevDatabazovehoSouboru, iXMLSettings.NazevDatabazeZeSouboru, iXMLSettings.TypDatabaze, True)
                'File Format
                'Karty skupin
                SetComboValue(cbo_CisloSkupiny, iXMLSettings.FieldName_CisloSkupiny)
                chkOdstranitMezery.Checked = iXMLSettings.Chk_OdstranitMezery
                SetComboValue(cbo_Vyrobce, iXMLSettings.FieldName_VyrobceZnacka)
                chkImportTecDocKod.Checked = iXMLSettings.Chk_ImportovatCisloSkupinyTecDoc
                SetComboValue(cbo_CisloTecDoc, iXMLSettings.FieldName_CisloSkupinyTecDoc)

                ''ID vyrobce TecDoc
                chkImportTecDocBrandID.Checked = iXMLSettings.Chk_ImportovatIDVyrobceTecdoc
                SetComboValue(cbo_IDVyrobce, iXMLSettings.FieldName_IDVyrobceTecDoc)
                chkUpdateTecDocIDByName.Checked = iXMLSettings.Chk_DoplnitTecDocIDDleNazvuVyrobce

                ''Nazev
                optJednotnyNazev.Checked = iXMLSettings.Chk_JednotnyNazevProNoveKartySkupin
                txtJenotnyNazev.Text = iXMLSettings.Value_JednotnyNazev_Nazev
                cbo_JednotnySortiment.Text = iXMLSettings.Value_JednotnyNazev_Sortiment
                cbo_JednotnyProduktPodskupina.Text = iXMLSettings.Value_JednotnyNazev_ProduktovaPodskupina
                cbo_JednotnyProduktSkupina.Text = iXMLSettings.Value_JednotnyNazev_ProduktovaSkupina
                optImportovatNazev.Checked = iXMLSettings.Chk_ImportovatNazevProNoveKartySkupin
                SetComboValue(cbo_Nazev, iXMLSettings.FieldName_ImportovatNazev_Nazev)
                SetComboValue(cbo_Sortiment, iXMLSettings.FieldName_ImportovatNazev_Sortiment)
                SetComboValue(cbo_ProduktPodskupina, iXMLSettings.FieldName_ImportovatNazev_ProduktovaPodskupina)
                SetComboValue(cbo_ProduktSkupina, iXMLSettings.FieldName_ImportovatNazev_ProduktovaSkupina)

                'Nazev 2
                chkImportNazev2.Checked = iXMLSettings.Chk_ImportovatNazevSkupinyDodatecny
                SetComboValue(cbo_Nazev2, iXMLSettings.FieldName_NazevskupinyDodatecny)

                'Poznamka
                chkImportPoznamka.Checked = iXMLSettings.Chk_ImportovatPoznamku
                SetComboValue(cbo_Poznamka, iXMLSettings.FieldName_Poznamka)


                'Rezim
                chkProvestImport.Checked = iXMLSettings.Chk_ProvestImportKaretSkupin
                chkAktualizovatKartySkupin.Checked = iXMLSettings.Chk_AktualizovatJizExistujiciKarty
                chkCheckAsNew.Checked = iXMLSettings.Chk_OznacitNoveVytvoreneKartyJakoNove
                chkExportDiff.Checked = iXMLSettings.Chk_VytvoreniRozdilovouDatabaze
                'Generovat produkty
                chkVytvoritKartyProduktu.Checked = iXMLSettings.Chk_VytvoritKartyProduktuProDodavatele
                ' Fills the supplier list and selects the saved supplier ID.
                Dodavatel.UI.GetList_Dodavatele(cboDodavatel, iXMLSettings.Value_VytvorirKartyProduktuProDodavateleID, True, True)
                chkImportovatMinicross.Checked = iXMLSettings.Chk_AktualizovatObjednaciKodyMiniCross
                SetComboValue(cboObjednaciKod, iXMLSettings.FieldName_AktualizovatObjednaciKodyMiniCross)
                chkImportovatMinicrossVyrobce.Checked = iXMLSettings.Chk_AktualizovatObjednaciKodyMiniCrossVyrobce
                SetComboValue(cboObjednaciKod_Vyrobce, iXMLSettings.FieldName_AktualizovatObjednaciKodyMiniCrossVyrobce)
                chkImportivatMinicrossStejny.Checked = iXMLSettings.Chk_ObjednaciKodJeStejnyJakoCisloSkupiny
                chkImportovatCeny.Checked = iXMLSettings.Chk_AktualizovatNakupniCenikDodavatele
                SetComboValue(cboNakupniCeny, iXMLSettings.FieldName_AktualizovatNakupniCenikDodavatele)
                chkAktualizovatPevneCeny.Checked = iXMLSettings.Chk_AktualizovatPevneNakupniCeny

                ' The rate is fetched with -1 in place of the supplier ID that
                ' cboDodavatel_ValueChanged passes. That handler has no Loaded check. If filling
                ' the supplier list raised it, the value assigned on the next line is the one that
                ' stays.
                Dim kurz As Double = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.MarketingProduct_Create_import, Core.NETCore.Partneri.Partner.IDCurrencyPriceList(iXMLSettings.Value_VytvorirKartyProduktuProDodavateleID), -1).exRate
                nm_Kurz.Value = kurz

                chkPrepocitatMOC.Checked = iXMLSettings.Chk_PrepocitatPoImportuMOCDodavatele

                chkJenVybranyRegCenik.Checked = iXMLSettings.Chk_JenVybranyRegionalniCenik
                ' Fills the regional price list combo and selects the saved price area.
                Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(cboRegionalniCeniky, iXMLSettings.Value_JenVybranyRegionalniCenik)

                'Rekonstrukce  
                chkReindex.Checked = iXMLSettings.Chk_ProvestRekonstrukciIndexu
                chkPrepsatZamcene.Checked = iXMLSettings.Chk_PrepsatZamceneKarty
                ' This flag decides in the finally block whether the error message is shown.
                iXMLSettingsLoaded = True
            Else
                iXMLSettingsLoaded = False
            End If
        Catch
            iXMLSettingsLoaded = False
        Finally
            Loaded = True
            SetTlacitka()
            If iXMLSettingsLoaded = False Then
                Ixleza.Controls.UI.MsgboxTranslated("Chyba při načítání konfiguračního souboru!", MsgBoxStyle.Critical, Nothing, "")
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Matches the stored name against each item's DisplayText after trimming and upper-casing
    ''' both, and the first match wins. Example: a stored value of " cislo " selects an item shown
    ''' as "CISLO". With no match the current selection is kept. An empty or whitespace name selects
    ''' index 0, and a combo with no items is left alone.
    ''' </summary>
    Private Sub SetComboValue(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal DisplayText As String)

        If cbo.Items.Count > 0 Then
            ' The VB Trim function returns an empty string for Nothing, so a missing name also
            ' takes the index 0 branch.
            If Trim(DisplayText).Length > 0 Then

                Dim i As Integer = 0
                For i = 0 To cbo.Items.Count - 1
                    If Trim(cbo.Items(i).DisplayText).ToUpper = Trim(DisplayText).ToUpper Then
                        cbo.SelectedIndex = i
                        Exit Sub
                    End If
                Next i
            Else ' název není uložen
                cbo.SelectedIndex = 0
            End If

        End If
    End Sub

#End Region

    ''' <summary>
    ''' The counterpart of SetComboValue. It returns the selected item's DisplayText, or an empty
    ''' string when nothing is selected or the placeholder item is chosen. The placeholder is
    ''' compared exactly and case-sensitively, unlike the trimmed, upper-cased match in
    ''' SetComboValue.
    ''' </summary>
    Private Function GetComboValue(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor) As String
        If cbo.SelectedItem IsNot Nothing Then
            If cbo.SelectedItem.DisplayText = "<vyberte sloupec>" Then
                Return ""
            Else
                Return cbo.SelectedItem.DisplayText
            End If
        Else
            Return ""
        End If
    End Function
End Class
