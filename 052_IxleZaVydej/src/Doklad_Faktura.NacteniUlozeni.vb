' Loads an issued invoice from DOKLADY, plus its row in DOKLADY_CustomInfo, into the form's
' controls, and writes edits back. It also coordinates the child controls for customer, recipient,
' VAT breakdown, advances, items and attachments. Nacist fills everything, and Loaded guards stop
' change handlers from reacting while that happens. Ulozit reports its outcome only through
' bUlozeno. The closing, printing and stock-in paths all run ValidateForm and then Ulozit, and
' they stop whenever bUlozeno stays False. Cancelling a document that is still in add-new mode
' deletes its concept record.
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.CoreOld
Imports Core.IO.Files.Enums



Partial Public Class Doklad_Faktura
    Inherits IForm

#Region "Methods"
    ''' <summary>
    ''' Set to False when Ulozit starts and to True only after both UPDATEs, the bonus handling and
    ''' the recipient and customer saves finish without an exception. The Closing, print and
    ''' Naskladneni paths read it to decide whether to go on.
    ''' </summary>
    Private bUlozeno As Boolean

    ''' <summary>
    ''' Shows a wait cursor, fills the form from the database, then restores the default cursor. The
    ''' restore runs after the Try block, so it also happens after a handled error.
    ''' </summary>
    Private Sub Nacist()

        ' DoEvents on both sides of the cursor change lets the new cursor paint before the
        ' blocking load starts.
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.WaitCursor)
        Application.DoEvents()


        Dim cmd As New Core.IxlezaSQLCommand
        Dim Rdr As SqlDataReader = Nothing

        Try

            'NACTENI CISEL DOKLADU
            CtlOdberatel1.Nacist(ID, ctlOdberatel.TableEnum.DOKLADY)
            CtlPrijemce1.Nacist(ID, ctlPrijemce.TableEnum.DOKLADY)

            'NACTENI DOKLADU
            cmd.CommandText = " SELECT        DOKLADY.*," & _
            "                CI.SentByEmail," & _
            "                CI.ID_Doprava_Poddoprava, " & _
            "               CI.PrintedAsInvoice " & _
            " FROM          DOKLADY " & _
            " LEFT JOIN     DOKLADY_CustomInfo CI ON CI.ID_Doklad = DOKLADY.ID " & _
            " WHERE         DOKLADY.ID=" & ID

            ' If no row matches ID, Read returns False and none of the header fields or item lists
            ' are filled. The attachments, bonus checkboxes and window title are still set below.
            Rdr = cmd.ExecuteReader
            If Rdr.Read Then
                ' Appending "" turns a DBNull into an empty string before Trim. Likewise, Val("")
                ' gives 0, so a null foreign key reaches the lookups below as ID 0.
                LblCislo.Text = Trim(Rdr.Item("Cislo_Dokladu") & "")
                IFormMainBar1.CustomMenus("DocNumber").Text = Trim(Rdr.Item("Cislo_Dokladu") & "")
                TextDescription = LblCislo.Text
                lblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Val(Rdr.Item("ID_Stredisko") & ""), True)
                lblVystavil.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(Rdr.Item("ID_Uzivatel") & ""), "")
                ' The date columns go straight into the pickers without the "" conversion, so a
                ' null date throws and ends up in the Catch.
                DT_Vystaveni.Value = Rdr.Item("Datum")
                DT_Splatnost.Value = Rdr.Item("Datum_Splatnost")
                DT_ZdanPlneni.Value = Rdr.Item("Datum_ZdanPlneni")
                Core.Periody.UI.SeznamMesicu(CboMesic, Val(Rdr.Item("UCT_Mesic") & ""), False, True)
                nm_Rok.Value = Val(Rdr.Item("UCT_Rok") & "")
                Core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, Val(Rdr.Item("ID_FormaUhrady") & ""), 2, -1, "")
                ' Comes through the LEFT JOIN, so it is 0 when the document has no CustomInfo row.
                iIDDopravaPoddoprava = Val(Rdr.Item("ID_Doprava_Poddoprava") & "")
                Core.NETCore.Dopravy.UI.FillListOfDopravy(CboDoprava, Val(Rdr.Item("ID_Doprava") & ""), True, "")
                TxtPoznamka.Text = Trim(Rdr.Item("Poznamka") & "")
                Rozpis_DPH1.Nacist(ID)

                ' All three combos are filled from the same list before their Text is assigned, so
                ' the stored type text can match an existing entry.
                Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_1, 1, -1, True, " ", -1, 1)
                Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_2, 1, -1, True, " ", -1, 1)
                Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_3, 1, -1, True, " ", -1, 1)

                CboDokladDodavatele_1.Text = Trim(Rdr.Item("DokladDod_1_Typ") & "")
                CboDokladDodavatele_2.Text = Trim(Rdr.Item("DokladDod_2_Typ") & "")
                CboDokladDodavatele_3.Text = Trim(Rdr.Item("DokladDod_3_Typ") & "")

                TxtDokladDodavatele_1.Text = Trim(Rdr.Item("DokladDod_1") & "")
                TxtDokladDodavatele_2.Text = Trim(Rdr.Item("DokladDod_2") & "")
                TxtDokladDodavatele_3.Text = Trim(Rdr.Item("DokladDod_3") & "")

                Me.nText1.Text = Trim(Rdr.Item("nText1") & "")
                Me.nText2.Text = Trim(Rdr.Item("nText2") & "")


                '--------------------------Nacteni polozek------------------------------------------------
                'NAHRAD ZALOHY
                Zalohy1.Nacist(ID, CtlOdberatel1.IDOdberatel, -1)

                ' The item control receives the customer, the recipient, the Kurz2 rate parsed by
                ' Database.cSysnum, the currency from Doklady.UniversalController.Castka(ID) and
                ' the foreign currency ID from the row.
                Synaptic_Vydej_Polozky1.Nacist(ID, -1, CtlOdberatel1.IDOdberatel, CtlPrijemce1.IDPrijemce, Database.cSysnum(Rdr.Item("Kurz2") & ""), Doklady.UniversalController.Castka(ID).IDMena, Val(Rdr.Item("ID_Mena_Cizi") & ""), 0, 0, 0, False, False, False)
                CtlPolozkyDokladuSmazane1.Nacist(ID)
            End If

            'NAHRAJ SEKCI Prilohy
            Doklady_Poznamky1.Nacist(ID, AttachDocType.P_Prijmout)


            'Nastaveni bonusoveho systemu
            chkUseBonusSystem.Checked = Doklady.Vydane.Doklad.BonusPointsEnabled(ID)

            'Nastaveni faktury hrazene bonusy
            chkBonusFaktura.Checked = Doklady.Vydane.Doklad.IsInvoiceBonus(ID)

            ' Called after loading, so the title uses the document number and issue date just
            ' filled in.
            Set_Tlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Closes the reader and the command whether or not the load failed.
            Database.Close(Rdr, cmd)
        End Try

        Application.DoEvents()
        Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.Default)
        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Runs two UPDATE statements in one batch: the DOKLADY header fields, then
    ''' ID_Doprava_Poddoprava in DOKLADY_CustomInfo. The second one changes nothing if the document
    ''' has no CustomInfo row. Any exception goes to the handler, and callers learn the result from
    ''' bUlozeno.
    ''' </summary>
    Public Sub Ulozit()


        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        bUlozeno = False
        Try


            ' Text values pass through Database.CorrectSQLString with a length per column: 500 for
            ' the note, 30 for the supplier document types and numbers, and 10 for nText1 and
            ' nText2. Dates go through Database.cSQLDat, and numeric IDs are taken from the
            ' combos' DataValue or Value.
            cmd.CommandText = " UPDATE		DOKLADY " & _
                              " SET			Datum=" & Database.cSQLDat(DT_Vystaveni.Value) & ", " & _
                                    "				Datum_Splatnost=" & Database.cSQLDat(DT_Splatnost.Value) & ", " & _
                                    "				Datum_ZdanPlneni=" & Database.cSQLDat(DT_ZdanPlneni.Value) & ", " & _
                                    "				UCT_Mesic=" & CboMesic.SelectedItem.DataValue & ", " & _
                                    "				UCT_Rok=" & nm_Rok.Value & ", " & _
                                    "				ID_FormaUhrady=" & CboFormaUhrady.Value & ", " & _
                                    "				ID_Doprava=" & CboDoprava.SelectedItem.DataValue & ", " & _
                                    "				Poznamka='" & Database.CorrectSQLString(TxtPoznamka.Text, 500) & "', " & _
                                    "				DokladDod_1_Typ='" & Database.CorrectSQLString(CboDokladDodavatele_1.Text, 30) & "', " & _
                                    "				DokladDod_2_Typ='" & Database.CorrectSQLString(CboDokladDodavatele_2.Text, 30) & "', " & _
                                    "				DokladDod_3_Typ='" & Database.CorrectSQLString(CboDokladDodavatele_3.Text, 30) & "', " & _
                                    "				DokladDod_1='" & Database.CorrectSQLString(TxtDokladDodavatele_1.Text, 30) & "', " & _
                                    "				DokladDod_2='" & Database.CorrectSQLString(TxtDokladDodavatele_2.Text, 30) & "', " & _
                                    "				DokladDod_3='" & Database.CorrectSQLString(TxtDokladDodavatele_3.Text, 30) & "', " & _
                                    "				nText1='" & Database.CorrectSQLString(Me.nText1.Text, 10) & "', " & _
                                    "				nText2='" & Database.CorrectSQLString(Me.nText2.Text, 10) & "' " & _
                                    " WHERE		ID=" & ID & " ; " & _
                                    " UPDATE        DOKLADY_CustomInfo " & _
                                    " SET           ID_Doprava_Poddoprava = " & Me.cboDopravaPoddoprava.SelectedItem.DataValue & _
                                    " WHERE         ID_Doklad = " & ID

            cmd.ExecuteNonQuery()

            ' Points are recounted only when the checkbox differs from the stored flag. Otherwise
            ' the same value is written back without a recount. The bonus invoice recount on the
            ' next statement runs on every save.
            If Core.NETCore.Doklady.Vydane.Doklad.BonusPointsEnabled(ID) <> chkUseBonusSystem.Checked Then
                Core.NETCore.Doklady.Vydane.Doklad.BonusPointsEnabled(ID) = chkUseBonusSystem.Checked
                Core.NETCore.BonusSystem.BonusPoints.RecountPoints(ID)

            Else
                Core.NETCore.Doklady.Vydane.Doklad.BonusPointsEnabled(ID) = chkUseBonusSystem.Checked
            End If

            Core.NETCore.Doklady.Vydane.Doklad.BonusInvoicePointsRecount(ID)

            ' Recipient and customer are saved after the document row. If either throws, bUlozeno
            ' stays False even though the UPDATEs have already executed.
            CtlPrijemce1.UlozitPrijemce()
            CtlOdberatel1.UlozitOdberatele()
            bUlozeno = True

            Dim uzamceno As Boolean? = Core.Periody.Overovani.Uzamceno(ID)


        Catch ex As Exception
            ' Errors are reported here and not rethrown; bUlozeno tells callers the save failed.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try


    End Sub

    ''' <summary>
    ''' Reloads the item list when the VAT breakdown raises event_OnChange. The Loaded check skips
    ''' this while the form is still being filled.
    ''' </summary>
    Private Sub Rozpis_DPH1_event_OnRoundChange() Handles Rozpis_DPH1.event_OnChange
        If Loaded = False Then Exit Sub

        Synaptic_Vydej_Polozky1.Nacist()

    End Sub

    ''' <summary>
    ''' The notes tab caption switches between two localized texts and turns crimson whenever the
    ''' note is not empty, so the note's presence is visible from the other tabs.
    ''' </summary>
    Private Sub TxtPoznamka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        If TxtPoznamka.Text <> "" Then
            tbDefault.Tabs.Item("POZ").Text = Translator.LocalizedString(1097)
            tbDefault.Tabs.Item("POZ").Appearance.ForeColor = Color.Crimson
        Else
            tbDefault.Tabs.Item("POZ").Text = Translator.LocalizedString(1098)
            tbDefault.Tabs.Item("POZ").Appearance.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' After an item edit, the VAT breakdown is refreshed. The bonus invoice checkbox is enabled
    ''' only when the document has items.
    ''' </summary>
    Private Sub PrepocetDokladu(ByVal ItemsCount As Integer) Handles Synaptic_Vydej_Polozky1.event_OnEdit

        If Loaded = False Then Exit Sub

        Rozpis_DPH1.RefreshDPHList()
        chkBonusFaktura.Enabled = Core.NETCore.Doklady.Vydane.Doklad.HasItems(ID)

    End Sub

    ''' <summary>
    ''' Provede zkontrolovani validity formulare a konzistence zadanych udaju
    ''' </summary>
    Private Function ValidateForm() As Boolean

        ' The form counts as valid only when the item grid has at least one row. Otherwise a
        ' message is shown and False is returned.
        If Synaptic_Vydej_Polozky1.Grd.Rows.Count < 1 Then
            MsgBox(Translator.LocalizedString(1096), vbInformation)
            Return False
        End If

        Return True

    End Function

#End Region

#Region "Buttons"
    ''' <summary>
    ''' If the document is not yet posted to stock, the user is offered posting. A failed posting
    ''' keeps the form open. Declining the offer still closes with OK, and the Closing handler then
    ''' validates and saves.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click


        If Core.NETCore.Doklady.Vydane.Doklad.ZapsanoNaSklad(ID) = False Then

            If MsgBox(Translator.LocalizedString(1113), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                If Not Core.NETCore.Doklady.Vydane.Doklad.ZapsatNaSklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, False) Then Exit Sub
                Synaptic_Vydej_Polozky1.Nacist()
            End If
        End If

        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click

        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()

    End Sub

    ''' <summary>
    ''' On OK, validation and then Ulozit must both succeed, otherwise closing is cancelled. Any
    ''' other result in add-new mode deletes the concept document through DeleteConcept.
    ''' </summary>
    Private Sub Frm_VydanyDoklad_Faktura_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If Me.ValidateForm Then
                Ulozit()
                If Not bUlozeno Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            If AddNewMode Then Core.NETCore.Doklady.Vydane.Doklad.DeleteConcept(ID)
        End If

    End Sub
#End Region

    Private Sub ChkStorno_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Rebuilds the window title.
        Set_Tlacitka()

    End Sub

    Private Sub Set_Tlacitka()

        ' The title is "FAKTURA", the document number and the issue date formatted as dd.MM.yyyy,
        ' separated by pipes. For example, number FV12 gives "FAKTURA|FV12|" followed by the date.
        Me.Text = "FAKTURA|" & LblCislo.Text & "|" & Format(DT_Vystaveni.Value, "dd.MM.yyyy")

    End Sub

    ''' <summary>
    ''' Opens code list 601 for picking. A cn_ID of -1 means nothing was chosen, and the combo is
    ''' left as it was. Otherwise the combo is refilled with the chosen entry selected. The two
    ''' handlers below do the same for the other two combos.
    ''' </summary>
    Private Sub btnCisDokDod1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDokDod1.Click

        Dim cntrResponse As structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(601, 1, Nothing, "")

        If cntrResponse.cn_ID <> -1 Then
            Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_1, 1, cntrResponse.cn_ID, True, " ", -1, 1)
        End If

    End Sub

    Private Sub btnCisDokDod2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDokDod2.Click

        Dim cntrResponse As structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(601, 1, Nothing, "")

        If cntrResponse.cn_ID <> -1 Then
            Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_2, 1, cntrResponse.cn_ID, True, " ", -1, 1)
        End If

    End Sub

    Private Sub btnCisDokDod3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDokDod3.Click

        Dim cntrResponse As structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(601, 1, Nothing, "")

        If cntrResponse.cn_ID <> -1 Then
            Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_3, 1, cntrResponse.cn_ID, True, " ", -1, 1)
        End If

    End Sub

    Private Sub BtnDenikDokladu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDenikDokladu.Click

        'ZOBRAZEN DENIKU
        Core.NETCore.Accounting.UI.ViewLikvidace(ID, Core.NETCore.Accounting.Enums.TypVazbyDeniku.DOKLADY, True)

    End Sub

    Private Sub BtnUhrady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUhrady.Click

        Core.Uhrady.Uhrada.UHRADY_Show(ID)


    End Sub

    ''' <summary>
    ''' Documents for which StornoDocumentSimple returns True go straight to printing, without
    ''' saving or stock posting. Otherwise a new document needs the user's confirmation before it is
    ''' validated and saved, while an existing one is validated and saved without asking. Unlike
    ''' BtnOK, declining stock posting here cancels the printing.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        If Not Core.NETCore.Doklady.Vydane.Doklad.StornoDocumentSimple(ID) Then

            'kontrola dokladu na validitu a konzistenci zadanych udaju
            If AddNewMode Then

                If MsgBox(Translator.LocalizedString(1112), vbYesNo) = MsgBoxResult.Yes Then

                    If Me.ValidateForm Then
                        Ulozit()
                        If Not bUlozeno Then Exit Sub
                        Me.AddNewMode = False
                    Else
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If

            Else

                If Me.ValidateForm Then
                    Ulozit()
                    If Not bUlozeno Then Exit Sub
                Else
                    Exit Sub
                End If

            End If

            If Core.NETCore.Doklady.Vydane.Doklad.ZapsanoNaSklad(ID) = False Then
                If MsgBox(Translator.LocalizedString(1113), vbYesNo) = MsgBoxResult.Yes Then
                    If Not Core.NETCore.Doklady.Vydane.Doklad.ZapsatNaSklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, False) Then Exit Sub
                    Synaptic_Vydej_Polozky1.Nacist()
                Else
                    Exit Sub
                End If
            End If

        End If

        'TLAC FORMULARE
        Dim FormTisk As New Tisk_Faktura(ID)
        FormTisk.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' The advances tab caption shows the count in parentheses when it is above zero. Any exception
    ''' from the tab lookup is ignored.
    ''' </summary>
    Private Sub Zalohy1_OnLoadItems(ByVal Items As Integer) Handles Zalohy1.OnLoadItems

        Try
            If Items > 0 Then
                tbItems.Tabs.Item("ZP").Text = "Přijaté zálohy (" & Items & ")"
            Else
                tbItems.Tabs.Item("ZP").Text = "Přijaté zálohy"
            End If
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Recomputes the advance totals on the header by summing this document's rows in
    ''' DOKLADY_Vazby_Zalohy. ISNULL gives 0.0 when there are no links, and two links of 1000 and
    ''' 500 give Castka_Zaloha = 1500. The VAT breakdown is then reloaded and refreshed so it
    ''' reflects the new totals.
    ''' </summary>
    Private Sub Zalohy1_OdEdit(ByVal Castka As Double, ByVal CastkaCizi As Double) Handles Zalohy1.OdEdit

        Try

            Dim cmd As New SqlCommand("update doklady SET" & _
                                  "		Castka_Zaloha = isnull(DOKLADY_Vazby_Zalohy.Castka,0.0), " & _
                                  "				Castka_Zaloha_Cizi = isnull(DOKLADY_Vazby_Zalohy.Castka_Cizi, 0.0)" & _
                                  " FROM   Doklady " & _
                                  "				Left Join " & _
                                  "				(SELECT ID_Doklad, SUM(Castka) as Castka, SUM(Castka_Cizi) as Castka_Cizi FROM DOKLADY_Vazby_Zalohy GROUP BY ID_Doklad) DOKLADY_Vazby_Zalohy " & _
                                  "				ON DOKLADY.ID = DOKLADY_Vazby_Zalohy.ID_Doklad" & _
                                  " WHERE  ID=" & ID & " ", Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)

            Rozpis_DPH1.Nacist(ID)
            Rozpis_DPH1.RefreshDPHList()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try


    End Sub

    Private Sub Doklady_Poznamky1_PadColorsChange(ByVal color As System.Drawing.Color) Handles Doklady_Poznamky1.PadColorsChange

    End Sub

    ''' <summary>
    ''' Only the "Storno_Detail" key does anything: it opens the storno form for this document,
    ''' owned by this form.
    ''' </summary>
    Private Sub InfoLabel1_InfoClick(ByVal Key As String)

        Select Case Key
            Case "Storno_Detail"
                Dim frm As New Doklad_Storno(ID, False)
                UserInterface.FormManager.Show(frm, Me)
        End Select

    End Sub

    Private Sub LblCislo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblCislo.TextChanged

        Try

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Before the item control moves stock, a document still in add-new mode must be saved.
    ''' Declining or a failed save sets Cancel to stop the operation. An already saved document
    ''' passes through unchanged.
    ''' </summary>
    Private Sub Synaptic_Vydej_Polozky1_Naskladneni(ByRef Cancel As Boolean) Handles Synaptic_Vydej_Polozky1.Naskladneni

        If AddNewMode Then

            If MsgBox(Translator.LocalizedString(827), vbYesNo) = vbYes Then
                Me.Ulozit()
                If Not bUlozeno Then
                    Cancel = True
                    Exit Sub
                End If
                ' Once saved, the document stops being treated as new, so a later cancel no longer
                ' deletes it as a concept.
                Me.AddNewMode = False
            Else
                Cancel = True
            End If

        End If

    End Sub

    Private Sub btnsPrilohy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsPrilohy.Click

        ' Attachments are opened with the same AttachDocType.P_Prijmout that Nacist uses for the
        ' notes section.
        DMS.UI.ShowFiles(ID, AttachDocType.P_Prijmout)

    End Sub

    Private Sub btnsCRM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsCRM.Click
        ' Opens the customer's CRM view in the context of this document.
        Core.NETCore.Partneri.Partner.GetNew.ShowCRM(CtlOdberatel1.IDOdberatel, ID)
    End Sub

End Class
