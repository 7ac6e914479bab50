' Imports product groups from the file loaded in CtlDataSource1, in two phases under one import
' session whose ID is passed to every call. First, each source row is copied into the difference
' database for that session. Second, a chain of optional steps runs on that session, each chosen
' by a form checkbox: structure, group cards, product cards, supplier converter, supplier price
' list, purchase prices, retail prices and reindex. Each step writes a timestamped line to
' txtResults, and Application.DoEvents lets the form repaint between steps. The Started and
' Stopped fields are shared with the rest of the form; Stopped is polled in the row loop and
' between stages, and a stop jumps to Ukonceni, which clears the session's difference data and
' ends the session.
Partial Public Class Import_Skupiny
    Inherits Ixleza.Controls.IForm


    '********************************************************************
    '   Spuštění importu
    '********************************************************************
    Private Sub StartTHR()
        ' -1 means no session exists yet: the Catch runs the session cleanup only when ImportID
        ' has changed from -1. DataOtevrena tells the Catch whether the data source is still open
        ' and must be closed.
        Dim ImportID As Integer = -1
        Dim DataOtevrena As Boolean = False
        Try



            ' If CreateSession throws, ImportID stays -1 and the Catch skips
            ' ClearDifferentialDatabase and EndSession for it.
            ImportID = Core.NETCore.Import.ImportSessions.CreateSession("Import skupin produktů (zrychlený)", "", CtlDataSource1.File)
            txtResults.Text = ""


            'Ukládání dat do rozdílové databáze
            txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & vbCrLf & "Zahájení importu číslo: " & CStr(ImportID) & vbCrLf)
            ' Each DoEvents after an append processes pending window messages, so the log repaints
            ' while this long method is still running.
            Application.DoEvents()
            txtResults.AppendText("Importovaný soubor: " & CtlDataSource1.File & vbCrLf)
            Application.DoEvents()


            ' The same checkbox later gates product card creation and the supplier price list, so
            ' this header line shows whether those steps will run.
            If Me.chkVytvoritKartyProduktu.Checked = True Then
                txtResults.AppendText("Specifické pro dodavatele: ANO" & vbCrLf)
                Application.DoEvents()
                txtResults.AppendText("Dodavatel: " & Me.cboDodavatel.Text & vbCrLf)
                Application.DoEvents()
            Else
                txtResults.AppendText("Specifické pro dodavatele: NE" & vbCrLf)
                Application.DoEvents()
            End If

            txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

            ' Declared once and overwritten per row. Fields whose option is off are either cleared
            ' in an Else branch or keep their initial empty or zero value.
            Dim CisloSkupiny As String = ""
            Dim TecDocKod As String = ""
            Dim Vyrobce As String = ""
            Dim IDVyrobcu As Integer = 0
            Dim Nazev As String = ""
            Dim Sortiment As String = ""
            Dim ProduktPodskupina As String = ""
            Dim ProduktSkupina As String = ""
            Dim Nazev2 As String = ""
            Dim Poznamka As String = ""
            Dim NakupniCena As Double = 0
            Dim ObjednaciKod As String = ""
            Dim Minicross_ObjKod_Vyrobce As String = ""
            Dim Minicross_Prefix As String = ""
            Dim Pozice As Integer = 0

            ' Reopen is called before reading so the loop starts at the first row; DataOtevrena is
            ' set right after so any later failure closes the source.
            CtlDataSource1.Reopen()
            DataOtevrena = True

            tbImport.Tabs(1).Selected = True

            txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Zahájen import diferenční databáze" & vbCrLf)
            Application.DoEvents()

            ' Read advances one row and returns False after the last row, which ends the loop.
            Do While CtlDataSource1.Data.Read = True

                ' This stop check closes the data source itself, because the code after Ukonceni
                ' never closes it.
                If Stopped = True Then
                    Stopped = False
                    Started = False
                    CtlDataSource1.Close()
                    DataOtevrena = False
                    GoTo Ukonceni
                End If

                ' The column is found by the DisplayText of the mapping combo's selected item.
                ' Appending "" turns an empty cell into a string before Trim. Example: " AB 12 "
                ' becomes "AB 12", or "AB12" when chkOdstranitMezery is checked.
                CisloSkupiny = Trim(CtlDataSource1.Data.Item(Me.cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                If Me.chkOdstranitMezery.Checked = True Then
                    CisloSkupiny = Replace(CisloSkupiny, " ", "")
                End If

                Vyrobce = Trim(CtlDataSource1.Data.Item(Me.cbo_Vyrobce.SelectedItem.DisplayText) & "")


                If Me.chkImportTecDocBrandID.Checked = True Then
                    ' Val reads only the leading number, so "123x" gives 123 and an empty cell
                    ' gives 0. -1 marks that no brand ID was imported.
                    IDVyrobcu = Val(CtlDataSource1.Data.Item(Me.cbo_IDVyrobce.SelectedItem.DisplayText) & "")
                Else
                    IDVyrobcu = -1
                End If

                If Me.chkImportTecDocKod.Checked = True Then
                    TecDocKod = Trim(CtlDataSource1.Data.Item(Me.cbo_CisloTecDoc.SelectedItem.DisplayText) & "")
                Else
                    TecDocKod = ""
                End If

                ' Two naming modes exist. Per-row values come from mapped columns, where a mapping
                ' combo at index 0 means no column. Fixed values come from the text box and combos
                ' and are the same for every row. If neither option is checked, these fields stay
                ' empty.
                If optImportovatNazev.Checked = True Then
                    ' Nazev, Nazev2, Poznamka and the converter codes pass through
                    ' CorrectSQLString. CisloSkupiny, Vyrobce, TecDocKod and the Sortiment and
                    ' group fields are stored as read.
                    Nazev = Core.NETCore.Database.CorrectSQLString(Trim(CtlDataSource1.Data.Item(Me.cbo_Nazev.SelectedItem.DisplayText) & ""))
                    If Me.cbo_Sortiment.SelectedIndex > 0 Then
                        Sortiment = Trim(CtlDataSource1.Data.Item(Me.cbo_Sortiment.SelectedItem.DisplayText) & "")
                    End If

                    If Me.cbo_ProduktPodskupina.SelectedIndex > 0 Then
                        ProduktPodskupina = Trim(CtlDataSource1.Data.Item(Me.cbo_ProduktPodskupina.SelectedItem.DisplayText) & "")
                    End If

                    If Me.cbo_ProduktSkupina.SelectedIndex > 0 Then
                        ProduktSkupina = Trim(CtlDataSource1.Data.Item(Me.cbo_ProduktSkupina.SelectedItem.DisplayText) & "")
                    End If
                ElseIf optJednotnyNazev.Checked = True Then
                    Nazev = Core.NETCore.Database.CorrectSQLString(txtJenotnyNazev.Text)
                    Sortiment = Me.cbo_JednotnySortiment.Text
                    ProduktPodskupina = Me.cbo_JednotnyProduktPodskupina.Text
                    ProduktSkupina = Me.cbo_JednotnyProduktSkupina.Text
                End If


                If Me.chkImportNazev2.Checked = True Then
                    Nazev2 = Core.NETCore.Database.CorrectSQLString(Trim(CtlDataSource1.Data.Item(Me.cbo_Nazev2.SelectedItem.DisplayText) & ""))
                Else
                    Nazev2 = ""
                End If

                If Me.chkImportPoznamka.Checked = True Then
                    Poznamka = Core.NETCore.Database.CorrectSQLString(Trim(CtlDataSource1.Data.Item(Me.cbo_Poznamka.SelectedItem.DisplayText) & ""))
                Else
                    Poznamka = ""
                End If

                If Me.chkImportovatCeny.Checked = True Then
                    ' cSysnum turns the cell text into a Double. With price import off, the price
                    ' is 0.
                    NakupniCena = Core.NETCore.Database.cSysnum(CtlDataSource1.Data.Item(Me.cboNakupniCeny.SelectedItem.DisplayText) & "")
                Else
                    NakupniCena = 0
                End If

                If Me.chkImportovatMinicross.Checked = True Then
                    ' With this option, the order code equals the group number exactly as prepared
                    ' above, including space removal. It does not go through CorrectSQLString.
                    If Me.chkImportivatMinicrossStejny.Checked = True Then
                        ObjednaciKod = CisloSkupiny
                    Else
                        ObjednaciKod = Core.NETCore.Database.CorrectSQLString(CtlDataSource1.Data.Item(Me.cboObjednaciKod.SelectedItem.DisplayText) & "")
                    End If

                    If Me.chkImportovatMinicrossVyrobce.Checked = True Then
                        Minicross_ObjKod_Vyrobce = Core.NETCore.Database.CorrectSQLString(CtlDataSource1.Data.Item(Me.cboObjednaciKod_Vyrobce.SelectedItem.DisplayText) & "")
                    End If

                    If Me.chkImportovatMinicrossPrefix.Checked = True Then
                        Minicross_Prefix = Core.NETCore.Database.CorrectSQLString(CtlDataSource1.Data.Item(Me.cboPrefix.SelectedItem.DisplayText) & "")
                    End If
                Else
                    ' Only the order code and manufacturer code are cleared here. Minicross_Prefix
                    ' keeps its initial empty value.
                    ObjednaciKod = ""
                    Minicross_ObjKod_Vyrobce = ""
                End If

                ' One difference row is inserted per source row, with arguments matched by
                ' position. The chkCheckAsNew state is passed as the last argument.
                Core.NETCore.Import.DifferencialDatabase.InsertImportRow(ImportID, CisloSkupiny, TecDocKod, Vyrobce, Nazev, Sortiment, ProduktPodskupina, ProduktSkupina, Nazev2, Poznamka, IDVyrobcu, NakupniCena, ObjednaciKod, False, Minicross_ObjKod_Vyrobce, "", "", 0, Minicross_Prefix, 0, "", Me.chkCheckAsNew.Checked)
                ' Progress uses Pozice before the increment, so three rows report 0, 1 and 2 of 3.
                SetProgress(CtlDataSource1.DataRowsCount, Pozice, "Import diferenční databáze (" & Pozice & " z " & CtlDataSource1.DataRowsCount & ")...")
                Pozice += 1
            Loop
            ' The loop ended normally, so the source is closed here and the flag is cleared so the
            ' Catch won't close it again.
            CtlDataSource1.Close()
            DataOtevrena = False
            txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Ukončen import diferenční databáze" & vbCrLf)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()


            Dim RowsAffected As Integer
            Dim ImportResult As Core.NETCore.Import.ImportResult

            ' 15 is a fixed maximum for stage progress, not a row count. Each later stage passes
            ' its step number from 1 to 12 as the position.
            RowsAffected = 15
            SetProgress(RowsAffected, 1, "Vytváření diferenční databáze...")
            ' This runs after every completed row loop, whatever the options, and uses the rows
            ' inserted under ImportID.
            Core.NETCore.Import.DifferencialDatabase.CreateDifferentialDatabase(ImportID)
            txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Diferenční databáze vytvořena." & vbCrLf)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()


            'Export diferenční databáze--------------------------------------
            SetProgress(RowsAffected, 1, "Export rozdílové databáze...")
            ' The export progress text is shown even when the export itself is skipped.
            If chkExportDiff.Checked = True Then
                Core.NETCore.Import.DifferencialDatabase.ExportDifferentialDatabase(ImportID)
            End If

            ' The second argument follows chkAktualizovatKartySkupin: False builds structure for
            ' all imported cards when existing cards will be updated, and True limits it to new
            ' cards, as the log texts state.
            If Me.chkAktualizovatKartySkupin.Checked = True Then
                SetProgress(RowsAffected, 2, "Vytváření Struktury sortimentů (pro všechny karty)...")
                ImportResult = Core.NETCore.Import.Struktura.CreateStructureByImportDifferentialDatabase(ImportID, False)
                txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Vytvoření struktury skladu (všechny importované karty): " & IIf(ImportResult.OK = True, "...OK ", "Chyba: " & ImportResult.ErrText) & vbCrLf)
                Application.DoEvents()
                txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                Application.DoEvents()
            Else
                SetProgress(RowsAffected, 3, "Vytváření Struktury sortimentů (pro nové karty)...")
                ImportResult = Core.NETCore.Import.Struktura.CreateStructureByImportDifferentialDatabase(ImportID, True)
                txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Vytvoření struktury skladu (jen nové karty): " & IIf(ImportResult.OK = True, "...OK ", "Chyba: " & ImportResult.ErrText) & vbCrLf)
                Application.DoEvents()
                txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                Application.DoEvents()
            End If

            ' The data source is already closed at this point, so a stop only resets the flags and
            ' jumps. A stop pressed during a long stage takes effect only at the next check.
            If Stopped = True Then
                Stopped = False
                Started = False
                GoTo Ukonceni
            End If


            ' chkProvestImport gates four steps: group card creation, the optional update, the
            ' structure assignment and the optional TecDoc ID update.
            If Me.chkProvestImport.Checked = True Then

                SetProgress(RowsAffected, 4, "Vytváření nových karet skupin...")
                ImportResult = Core.NETCore.Import.Skupiny.CreateByImportDifferentialDatabase(ImportID, Me.chkCheckAsNew.Checked)
                txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Vytvoření karet skupin : " & IIf(ImportResult.OK = True, "...OK (" & ImportResult.RowsAffected & " záznamů)", "Chyba: " & ImportResult.ErrText) & vbCrLf)
                Application.DoEvents()
                txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                Application.DoEvents()


                If Me.chkAktualizovatKartySkupin.Checked = True Then
                    SetProgress(RowsAffected, 5, "Aktualizace existujících karet skupin...")
                    ' The TecDoc code, brand-ID and note flags are the same checkboxes that
                    ' decided whether those columns were read into the difference rows.
                    ImportResult = Core.NETCore.Import.Skupiny.UpdateByImportDifferentialDatabase(ImportID, True, Me.chkImportTecDocKod.Checked, Me.chkImportTecDocBrandID.Checked, Me.chkImportPoznamka.Checked, False, True)
                    txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Aktualizace karet skupin : " & IIf(ImportResult.OK = True, "...OK (" & ImportResult.RowsAffected & " záznamů)", "Chyba: " & ImportResult.ErrText) & vbCrLf)
                    Application.DoEvents()
                    txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                    Application.DoEvents()
                End If

                SetProgress(RowsAffected, 5, "Aktualizace zařazení karet skupin ve struktuře...")
                ' This call takes no ImportID and returns no result, so its log line always
                ' reports OK.
                Core.NETCore.Produkty.Skupina.AktulizovatPrirazeniNazvu()
                txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Aktualizace zařazení karet skupin ve struktuře : " & "...OK " & vbCrLf)
                Application.DoEvents()
                txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                Application.DoEvents()


                'Aktualizovat ID TecDoc karet skupin---------------------------------------------------------------------
                If Me.chkUpdateTecDocIDByName.Checked = True Then
                    ' AktualizovatTecDocID runs only inside the chkProvestImport block, after
                    ' group cards have been created and assigned.
                    SetProgress(RowsAffected, 5, "Aktualizace TecDoc ID skupin...")
                    Core.NETCore.Produkty.Skupina.AktualizovatTecDocID(ImportID)
                    txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Aktualizace TecDoc ID skupin : " & "...OK " & vbCrLf)
                    Application.DoEvents()
                    txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                    Application.DoEvents()
                End If
            End If

            If Stopped = True Then
                Stopped = False
                Started = False
                GoTo Ukonceni
            End If

            'Vytvoření karet produktů-----------------------------------------
            If Me.chkVytvoritKartyProduktu.Checked = True Then
                SetProgress(RowsAffected, 6, "Aktualizace diferenční databáze pro dodavatele: " & cboDodavatel.Text & "...")
                Core.NETCore.Import.DifferencialDatabase.CreateDifferentialDatabaseByMinicross(ImportID, cboDodavatel.SelectedItem.DataValue)

                SetProgress(RowsAffected, 6, "Vytváření karet produktů pro dodavatele: " & cboDodavatel.Text & "...")
                ImportResult = Core.NETCore.Import.Produkty.CreateByImportDifferentialDatabase(ImportID, cboDodavatel.SelectedItem.DataValue, Me.chkCheckAsNew.Checked)

                SetProgress(RowsAffected, 6, "Aktualizace diferenční databáze pro dodavatele: " & cboDodavatel.Text & "...")
                Core.NETCore.Import.DifferencialDatabase.CreateDifferentialDatabaseByMinicross(ImportID, cboDodavatel.SelectedItem.DataValue)
                txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Vytvoření karet produktů : " & IIf(ImportResult.OK = True, "...OK (" & ImportResult.RowsAffected & " záznamů)", "Chyba: " & ImportResult.ErrText) & vbCrLf)
                Application.DoEvents()
                txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                Application.DoEvents()
            End If

            If Stopped = True Then
                Stopped = False
                Started = False
                GoTo Ukonceni
            End If

            'Minicross-------------------------------------------------------
            If Me.chkImportovatMinicross.Checked = True Then
                SetProgress(RowsAffected, 7, "Vytváření převodníku dodavatele: " & cboDodavatel.Text & "...")
                ' The supplier converter is first filled with new entries, then updated. Each call
                ' writes its own log line with its row count or error text.
                ImportResult = Core.NETCore.Import.Minicross.CreateByImportDifferentialDatabase(ImportID, cboDodavatel.SelectedItem.DataValue, Me.chkCheckAsNew.Checked)
                txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Doplnění převodníku dodavatele : " & IIf(ImportResult.OK = True, "...OK (" & ImportResult.RowsAffected & " záznamů)", "Chyba: " & ImportResult.ErrText) & vbCrLf)
                Application.DoEvents()
                SetProgress(RowsAffected, 8, "Aktualizace převodníku dodavatele: " & cboDodavatel.Text & "...")
                ImportResult = Core.NETCore.Import.Minicross.UpdateByImportDifferentialDatabase(ImportID, cboDodavatel.SelectedItem.DataValue, Me.chkCheckAsNew.Checked)
                txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Aktualizace převodníku dodavatele : " & IIf(ImportResult.OK = True, "...OK (" & ImportResult.RowsAffected & " záznamů)", "Chyba: " & ImportResult.ErrText) & vbCrLf)
                Application.DoEvents()
                txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                Application.DoEvents()
            End If

            If Stopped = True Then
                Stopped = False
                Started = False
                GoTo Ukonceni
            End If

            'Ceník dodavatele------------------------------------------------
            If Me.chkVytvoritKartyProduktu.Checked = True Then
                SetProgress(RowsAffected, 9, "Vytváření ceníku dodavatele: " & cboDodavatel.Text & "...")
                ImportResult = Core.NETCore.Import.CenikDodavatele.CreateByImportDifferentialDatabase(ImportID, cboDodavatel.SelectedItem.DataValue)
                txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Doplnění ceníku dodavatele (minicross) : " & IIf(ImportResult.OK = True, "...OK (" & ImportResult.RowsAffected & " záznamů)", "Chyba: " & ImportResult.ErrText) & vbCrLf)
                Application.DoEvents()


                SetProgress(RowsAffected, 10, "Aktualizace ceníku dodavatele: " & cboDodavatel.Text & "...")
                ImportResult = Core.NETCore.Import.CenikDodavatele.UpdateByImportDifferentialDatabase(ImportID, cboDodavatel.SelectedItem.DataValue)
                txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Aktualizace ceníku dodavatele (minicross) : " & IIf(ImportResult.OK = True, "...OK (" & ImportResult.RowsAffected & " záznamů)", "Chyba: " & ImportResult.ErrText) & vbCrLf)
                Application.DoEvents()
                txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                Application.DoEvents()
            End If

            If Stopped = True Then
                Stopped = False
                Started = False
                GoTo Ukonceni
            End If

            If Me.chkImportovatCeny.Checked = True Then
                SetProgress(RowsAffected, 11, "Aktualizace pevných nákupních cen produktů...")
                ' Purchase prices are recalculated for the selected supplier with the exchange
                ' rate from nm_Kurz. chkPrepsatZamcene is passed on here and to the retail price
                ' step.
                Core.NETCore.Partneri.Dodavatel.Cenik.PrepocetProduktu(Me.cboDodavatel.SelectedItem.DataValue, Me.nm_Kurz.Value, Me.chkPrepsatZamcene.Checked, False, False, 0)
                txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Provedena aktualizace pevných nákupních cen." & vbCrLf)
                Application.DoEvents()
                txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                Application.DoEvents()

                ' Retail price recalculation is nested in the price block, so it runs only when
                ' prices were imported.
                If Me.chkPrepocitatMOC.Checked = True Then
                    SetProgress(RowsAffected, 12, "Přepočet maloobchodních cen (MOC)...")
                    Dim AreaList As Collection
                    AreaList = Core.NETCore.PriceAreas.UI.GetAreaList
                    ' With chkJenVybranyRegCenik checked, the call runs once per item of the
                    ' 1-based area Collection, each item converted with CInt(Val(...)). Example:
                    ' items "3" and "7" give two calls, with 3 and 7. Otherwise one call runs with
                    ' -1.
                    If Me.chkJenVybranyRegCenik.Checked = True Then
                        For i As Integer = 1 To AreaList.Count
                            Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultoveCenyProduktu(cboDodavatel.SelectedItem.DataValue, CInt(Val(AreaList(i))), ImportID, Me.chkPrepsatZamcene.Checked, False)
                        Next
                    Else
                        Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultoveCenyProduktu(cboDodavatel.SelectedItem.DataValue, -1, ImportID, Me.chkPrepsatZamcene.Checked, False)
                    End If

                    txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Proveden přepočet maloobchodních cen." & vbCrLf)
                    Application.DoEvents()
                    txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                    Application.DoEvents()
                End If
            End If

            ' Reindex runs only when every stage has finished. Each GoTo Ukonceni jumps past it.
            If Me.chkReindex.Checked = True Then Reindex()

' Reached both after the last step and by every GoTo from a stop check, so a stopped import still
' clears its difference set and closes its session. An exception skips this block; the Catch
' reports it and does the same cleanup, and the Finally still runs.
Ukonceni:
            ' SetProgress(1, 1) shows the bar as full while cleanup runs.
            SetProgress(1, 1, "Odstranění diferenční databáze...")
            Core.NETCore.Import.DifferencialDatabase.ClearDifferentialDatabase(ImportID)
            txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Odstranění diferenční databáze." & vbCrLf)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

            ' EndSession receives the log text as it stands now, so the closing lines appended
            ' below are not part of what is passed.
            Core.NETCore.Import.ImportSessions.EndSession(ImportID, Me.txtResults.Text)

            txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

            txtResults.AppendText(Format(Now(), "dd.MM.yyyy HH:mm:ss") & " : Import číslo " & ImportID & " je ukončen." & vbCrLf)
            Application.DoEvents()

            ' The flags are reset for both normal completion and a stop. BtnStart is disabled
            ' after SetTlacitka, so this setting replaces whatever SetTlacitka gave it.
            Started = False
            Stopped = False
            SetProgress()
            Application.DoEvents()
            SetTlacitka()
            BtnStart.Enabled = False
        Catch ex As Exception
            ' The Catch mirrors the Ukonceni cleanup. It closes the source only if it is open, and
            ' clears and ends the session only if one was created. It also resets the flags and
            ' buttons but does not disable BtnStart.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            If DataOtevrena = True Then CtlDataSource1.Close()
            If ImportID <> -1 Then
                Core.NETCore.Import.DifferencialDatabase.ClearDifferentialDatabase(ImportID)
                Core.NETCore.Import.ImportSessions.EndSession(ImportID, Me.txtResults.Text)
            End If
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        Finally
            ' The Finally runs on every exit (completion, stop or exception), so on the normal
            ' path ClearDifferentialDatabase runs twice: once with ImportID and once here with -1.
            Core.NETCore.Import.DifferencialDatabase.ClearDifferentialDatabase(-1)
        End Try
    End Sub

End Class
