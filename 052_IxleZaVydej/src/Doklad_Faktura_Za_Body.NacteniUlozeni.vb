' Edit form for one issued invoice document identified by ID. Nacist fills the header controls
' from the DOKLADY row joined with DOKLADY_CustomInfo and has each child control load itself by
' the same ID. Ulozit writes the header back, then saves the recipient and customer controls, and
' reports success only through bUlozeno. The Closing handler, the print button and the stock-in
' handler all call Ulozit and read bUlozeno straight afterwards. Before closing with OK or
' printing, the user is offered a write to the warehouse if the document has not been written
' there yet. The VAT breakdown and the items control refresh each other through events once the
' form is loaded.
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.Strediska
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.Periody
Imports Core.Periody.UI
Imports Core.Uhrady
Imports IxleZa.Partneri

Partial Public Class Doklad_Faktura_Za_Body
    Inherits Ixleza.Controls.IForm

#Region "Variables"
    ''' <summary>
    ''' Set to False at the start of Ulozit and to True only after the update batch and both partner
    ''' saves finish. Errors are handled inside Ulozit and not rethrown, so callers must test this
    ''' flag rather than catch anything.
    ''' </summary>
    Private bUlozeno As Boolean

#End Region


#Region "Metody jednotlive"

    ''' <summary>
    ''' The cursor is switched on the form and the main form, and DoEvents runs first, so the wait
    ''' cursor appears before the blocking queries start. DoEvents runs again at the end to restore
    ''' the default cursor.
    ''' </summary>
    Private Sub Nacist()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim SQLc As New Core.IxlezaSQLCommand
        Dim SQLdr As SqlClient.SqlDataReader = Nothing

        Try
            ' Customer and recipient must load first, because the advances and items controls
            ' below read CtlOdberatel1.IDOdberatel and CtlPrijemce1.IDPrijemce.
            CtlOdberatel1.Nacist(ID, ctlOdberatel.TableEnum.DOKLADY)
            CtlPrijemce1.Nacist(ID, ctlPrijemce.TableEnum.DOKLADY)
            ' A LEFT JOIN lets a document without a DOKLADY_CustomInfo row still load. In that
            ' case the CI columns are DBNull, and Val of DBNull & "" yields 0.
            SQLc.CommandText =
                " SELECT " &
                "        DOKLADY.*, " &
                "        CI.SentByEmail, " &
                "        CI.ID_Doprava_Poddoprava, " &
                "        CI.PrintedAsInvoice " &
                " FROM " &
                "         DOKLADY " &
                " LEFT JOIN " &
                "        DOKLADY_CustomInfo CI ON CI.ID_Doklad = DOKLADY.ID " &
                " WHERE    " &
                "        DOKLADY.ID=" & ID
            SQLdr = SQLc.ExecuteReader()
            ' If no row is found, the header and child lists stay unfilled, but the notes still
            ' load and the caption is still set.
            If SQLdr.Read Then
                ' Appending "" turns DBNull into an empty string, so Trim and Val below do not
                ' fail on null columns.
                LblCislo.Text = Trim(SQLdr.Item("Cislo_Dokladu") & "")
                IFormMainBar1.CustomMenus("DocNumber").Text = Trim(SQLdr.Item("Cislo_Dokladu") & "")
                Me.TextDescription = LblCislo.Text
                lblStredisko.Text = Stredisko.Nazev(Val(SQLdr.Item("ID_Stredisko") & ""), True)
                lblVystavil.Text = Users.User.JmenoUzivatele(Val(SQLdr.Item("ID_Uzivatel") & ""), "")
                DT_Vystaveni.Value = SQLdr.Item("Datum")
                DT_Splatnost.Value = SQLdr.Item("Datum_Splatnost")
                DT_ZdanPlneni.Value = SQLdr.Item("Datum_ZdanPlneni")
                SeznamMesicu(CboMesic, Val(SQLdr.Item("UCT_Mesic") & ""), False, True)
                nm_Rok.Value = Val(SQLdr.Item("UCT_Rok") & "")
                Core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, Val(SQLdr.Item("ID_FormaUhrady") & ""), Payments.Enums.PaymentTypes.Incoming, -1, "")

                ' This value is stored in a form-level field rather than a control. It comes from
                ' the custom info row, so it is 0 when that row is missing.
                iIDDopravaPoddoprava = Val(SQLdr.Item("ID_Doprava_Poddoprava") & "")

                Dopravy.UI.FillListOfDopravy(CboDoprava, Val(SQLdr.Item("ID_Doprava") & ""), True, "")
                TxtPoznamka.Text = Trim(SQLdr.Item("Poznamka") & "")

                Rozpis_DPH1.Nacist(ID)

                ' All three combos are filled from the same codebook list 601 before their Text is
                ' assigned from the stored type columns.
                Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_1, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_2, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_3, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                CboDokladDodavatele_1.Text = Trim(SQLdr.Item("DokladDod_1_Typ") & "")
                CboDokladDodavatele_2.Text = Trim(SQLdr.Item("DokladDod_2_Typ") & "")
                CboDokladDodavatele_3.Text = Trim(SQLdr.Item("DokladDod_3_Typ") & "")
                TxtDokladDodavatele_1.Text = Trim(SQLdr.Item("DokladDod_1") & "")
                TxtDokladDodavatele_2.Text = Trim(SQLdr.Item("DokladDod_2") & "")
                TxtDokladDodavatele_3.Text = Trim(SQLdr.Item("DokladDod_3") & "")
                nText1.Text = Trim(SQLdr.Item("nText1") & "")
                nText2.Text = Trim(SQLdr.Item("nText2") & "")

                ' The customer ID passed here comes from the control loaded at the top of the Try
                ' block.
                Zalohy1.Nacist(ID, CtlOdberatel1.IDOdberatel, -1)
                ' The indexed property is set to True for this ID on every load.
                Doklady.Vydane.Doklad.IsInvoiceBonus(ID) = True
                ' The exchange rate is parsed from Kurz2 by cSysnum. The document currency ID is
                ' taken from UniversalController.Castka(ID), and the foreign currency ID from
                ' ID_Mena_Cizi.
                Synaptic_Vydej_Polozky1.Nacist(ID, -1, CtlOdberatel1.IDOdberatel, CtlPrijemce1.IDPrijemce, cSysnum(SQLdr.Item("Kurz2") & ""), Doklady.UniversalController.Castka(ID).IDMena, Val(SQLdr.Item("ID_Mena_Cizi") & ""), 0, 0, 0, False, False, False)
                CtlPolozkyDokladuSmazane1.Nacist(ID)
            End If


            Doklady_Poznamky1.Nacist(ID, Core.IO.Files.Enums.AttachDocType.DOKLADY)


            Me.Set_Tlacitka()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Closing runs even after an error. The cursor reset lies outside the Try, and because
            ' the Catch handles the error, the reset also runs after a failed load.
            Database.Close(SQLdr, SQLc)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Both UPDATE statements, separated by a semicolon, run in a single ExecuteNonQuery. Text
    ''' values go through CorrectSQLString with a per-column length argument: 500 for the note, 30
    ''' for the supplier document fields and 10 for nText1 and nText2.
    ''' </summary>
    Sub Ulozit()
        Dim SQLc As New SqlClient.SqlCommand
        SQLc.Connection = Database.Connection
        ' Resetting the flag keeps a success from an earlier save from being reported for this
        ' attempt.
        bUlozeno = False
        Try


            ' If no DOKLADY_CustomInfo row exists for this document, the second UPDATE matches
            ' zero rows and changes nothing.
            SQLc.CommandText = " UPDATE		DOKLADY " &
                               " SET			Datum=" & cSQLDat(DT_Vystaveni.Value) & ", " &
                               "				Datum_Splatnost=" & cSQLDat(DT_Splatnost.Value) & ", " &
                               "				Datum_ZdanPlneni=" & cSQLDat(DT_ZdanPlneni.Value) & ", " &
                               "				UCT_Mesic=" & CboMesic.SelectedItem.DataValue & ", " &
                               "				UCT_Rok=" & nm_Rok.Value & ", " &
                               "				ID_FormaUhrady=" & CboFormaUhrady.Value & ", " &
                               "				ID_Doprava=" & CboDoprava.SelectedItem.DataValue & ", " &
                               "				Poznamka='" & CorrectSQLString(TxtPoznamka.Text, 500) & "', " &
                               "				DokladDod_1_Typ='" & CorrectSQLString(CboDokladDodavatele_1.Text, 30) & "', " &
                               "				DokladDod_2_Typ='" & CorrectSQLString(CboDokladDodavatele_2.Text, 30) & "', " &
                               "				DokladDod_3_Typ='" & CorrectSQLString(CboDokladDodavatele_3.Text, 30) & "', " &
                               "				DokladDod_1='" & CorrectSQLString(TxtDokladDodavatele_1.Text, 30) & "', " &
                               "				DokladDod_2='" & CorrectSQLString(TxtDokladDodavatele_2.Text, 30) & "', " &
                               "				DokladDod_3='" & CorrectSQLString(TxtDokladDodavatele_3.Text, 30) & "', " &
                               "				nText1='" & CorrectSQLString(nText1.Text, 10) & "', " &
                               "				nText2='" & CorrectSQLString(nText2.Text, 10) & "' " &
                               " WHERE		ID=" & ID & " ; " &
                               " UPDATE        DOKLADY_CustomInfo " &
                               " SET           ID_Doprava_Poddoprava = " & cboDopravaPoddoprava.SelectedItem.DataValue &
                               " WHERE         ID_Doklad = " & ID

            SQLc.ExecuteNonQuery()

            ' The partners are saved only after the header update has run. An exception here
            ' leaves bUlozeno False even though the header is already written.
            CtlPrijemce1.UlozitPrijemce()
            CtlOdberatel1.UlozitOdberatele()
            bUlozeno = True

            ' This runs after bUlozeno is True, so an error at this point is handled but does not
            ' block the callers.
            Overovani.Uzamceno(ID)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(SQLc)
        End Try
    End Sub


#End Region

#Region "Metody udalosti"

    ''' <summary>
    ''' The Loaded guard ignores change events raised while the form is being filled. After that, a
    ''' VAT breakdown change reloads the items.
    ''' </summary>
    Private Sub Rozpis_DPH1_event_OnRoundChange() Handles Rozpis_DPH1.event_OnChange
        If Not Loaded Then Exit Sub

        Synaptic_Vydej_Polozky1.Nacist()
    End Sub


    ''' <summary>
    ''' The tab caption text and colour show whether a note has been entered.
    ''' </summary>
    Private Sub TxtPoznamka_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        If TxtPoznamka.Text <> "" Then
            tbDefault.Tabs("POZ").Text = Translator.LocalizedString(1097)
            tbDefault.Tabs("POZ").Appearance.ForeColor = Drawing.Color.Crimson
        Else
            tbDefault.Tabs("POZ").Text = Translator.LocalizedString(1098)
            tbDefault.Tabs("POZ").Appearance.ForeColor = Drawing.Color.Black
        End If
    End Sub

    ''' <summary>
    ''' This is the reverse of the VAT-change handler: an item edit refreshes the VAT list, with the
    ''' same Loaded guard.
    ''' </summary>
    Private Sub PrepocetDokladu(ByVal ItemsCount As Integer) Handles Synaptic_Vydej_Polozky1.event_OnEdit
        If Not Loaded Then Exit Sub
        Rozpis_DPH1.RefreshDPHList()
    End Sub

    ''' <summary>
    ''' The only check is that the items grid has at least one row. An info message box is shown
    ''' otherwise.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Synaptic_Vydej_Polozky1.Grd.Rows.Count < 1 Then
            MsgBox(Translator.LocalizedString(1096), 64)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' If the user answers No to the warehouse question, the form still closes with OK. If the user
    ''' answers Yes and the write fails, it exits before DialogResult is set, so the form stays
    ''' open. Validation and saving happen afterwards in the Closing handler.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If Not Doklady.Vydane.Doklad.ZapsanoNaSklad(ID) Then
            If MsgBox(Translator.LocalizedString(1113), vbYesNo) = vbYes Then
                If Not Doklady.Vydane.Doklad.ZapsatNaSklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, False) Then
                    Exit Sub
                Else
                    Synaptic_Vydej_Polozky1.Nacist()
                End If
            End If
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' With OK, a validation or save failure cancels the close, so the user's edits remain on
    ''' screen. With any other result, a document still in add-new mode is removed through
    ''' DeleteConcept.
    ''' </summary>
    Private Sub Frm_VydanyDoklad_Faktura_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If Not bUlozeno Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            If AddNewMode Then Doklady.Vydane.Doklad.DeleteConcept(ID)
        End If
    End Sub

    Private Sub ChkStorno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The caption joins the literal FAKTURA, the document number and the issue date formatted as
    ''' dd.MM.yyyy with pipe characters.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Text = "FAKTURA|" &
                LblCislo.Text & "|" &
                Format(DT_Vystaveni.Value, "dd.MM.yyyy")
    End Sub

    ''' <summary>
    ''' GetCiselnik returns cn_ID -1 when nothing is picked. Otherwise the combo is refilled with
    ''' the picked ID preselected. The three button handlers differ only in the target combo.
    ''' </summary>
    Private Sub btnCisDokDod1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDokDod1.Click
        Dim Res As New Core.CoreOld.structure_CntrResponse
        Res = Core.Ciselniky.Ciselnik.GetCiselnik(601, 1, Nothing, "")
        If Res.cn_ID <> -1 Then
            Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_1, 1, Res.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub btnCisDokDod2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDokDod2.Click
        Dim Res As New Core.CoreOld.structure_CntrResponse
        Res = Core.Ciselniky.Ciselnik.GetCiselnik(601, 1, Nothing, "")
        If Res.cn_ID <> -1 Then
            Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_2, 1, Res.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub btnCisDokDod3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDokDod3.Click
        Dim Res As New Core.CoreOld.structure_CntrResponse
        Res = Core.Ciselniky.Ciselnik.GetCiselnik(601, 1, Nothing, "")
        If Res.cn_ID <> -1 Then
            Ciselniky.Ciselnik.FillList(601, CboDokladDodavatele_3, 1, Res.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub BtnDenikDokladu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDenikDokladu.Click
        Accounting.UI.ViewLikvidace(ID, Accounting.Enums.TypVazbyDeniku.Doklad, True)
    End Sub


    Private Sub BtnUhrady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUhrady.Click
        Uhrada.UHRADY_Show(ID)
    End Sub

    ''' <summary>
    ''' Documents for which StornoDocumentSimple returns False are validated and saved first, and
    ''' then the warehouse write is offered. Any refusal or failure exits before printing. Documents
    ''' for which it returns True go straight to the print dialog without saving.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If Not Doklady.Vydane.Doklad.StornoDocumentSimple(ID) Then
            If AddNewMode Then
                If MsgBox(Translator.LocalizedString(1112), vbYesNo) <> vbYes Then
                    Exit Sub
                Else
                    If Not ValidateForm() Then Exit Sub
                    Ulozit()
                    If Not bUlozeno Then Exit Sub
                    ' Clearing add-new mode after the first save means a later Cancel close will
                    ' not call DeleteConcept on a document that is now saved.
                    AddNewMode = False
                End If
            Else
                If Not ValidateForm() Then Exit Sub
                Ulozit()
                If Not bUlozeno Then Exit Sub
            End If

            If Not Doklady.Vydane.Doklad.ZapsanoNaSklad(ID) Then
                If MsgBox(Translator.LocalizedString(1113), vbYesNo) <> vbYes Then
                    Exit Sub
                Else
                    If Not Doklady.Vydane.Doklad.ZapsatNaSklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, False) Then
                        Exit Sub
                    Else
                        Synaptic_Vydej_Polozky1.Nacist()
                    End If
                End If
            End If
        End If
        Dim Tf As New Tisk_Faktura(ID)
        Tf.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The tab caption shows the count when positive. For example, 3 loaded items gives "Přijaté
    ''' zálohy (3)".
    ''' </summary>
    Private Sub Zalohy1_OnLoadItems(ByVal Items As Integer) Handles Zalohy1.OnLoadItems
        Try
            If Items > 0 Then
                tbItems.Tabs("ZP").Text = "Přijaté zálohy (" & Items & ")"
            Else
                tbItems.Tabs("ZP").Text = "Přijaté zálohy"
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This recomputes Castka_Zaloha and Castka_Zaloha_Cizi as sums over this document's
    ''' DOKLADY_Vazby_Zalohy rows. For example, links of 1000 and 500 give 1500. With no linked
    ''' rows, the LEFT JOIN plus isnull writes 0.0. The VAT breakdown is then reloaded and refreshed
    ''' so it uses the new totals.
    ''' </summary>
    Private Sub Zalohy1_OdEdit(ByVal Castka As Double, ByVal CastkaCizi As Double) Handles Zalohy1.OdEdit
        Try
            Dim SQLCommand As New SqlClient.SqlCommand(
    "update doklady SET" &
    "		Castka_Zaloha = isnull(DOKLADY_Vazby_Zalohy.Castka,0.0), " &
    "				Castka_Zaloha_Cizi = isnull(DOKLADY_Vazby_Zalohy.Castka_Cizi, 0.0) FROM   Doklady " &
    "				Left Join " &
    "				(SELECT ID_Doklad, SUM(Castka) as Castka, SUM(Castka_Cizi) as Castka_Cizi FROM DOKLADY_Vazby_Zalohy GROUP BY ID_Doklad) DOKLADY_Vazby_Zalohy " &
    "				ON DOKLADY.ID = DOKLADY_Vazby_Zalohy.ID_Doklad WHERE  ID=" & ID & " ", Database.Connection)
            SQLCommand.ExecuteNonQuery()
            Database.Close(SQLCommand)
            Rozpis_DPH1.Nacist(ID)
            Rozpis_DPH1.RefreshDPHList()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Doklady_Poznamky1_PadColorsChange(ByVal color As System.Drawing.Color) Handles Doklady_Poznamky1.PadColorsChange

    End Sub

    Private Sub InfoLabel1_InfoClick(ByVal Key As String)
        Select Case Key
            Case "Storno_Detail"
                Dim Fz_Storno_Detail As New Doklad_Storno(ID, False)
                FormManager.Show(Fz_Storno_Detail, Me)
        End Select
    End Sub

    Private Sub LblCislo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblCislo.TextChanged
        Try
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Cancel is ByRef and tells the items control to abort the stock-in. A new, unsaved document
    ''' must be saved first, and a No answer or a failed save cancels. Documents already saved pass
    ''' through unchanged.
    ''' </summary>
    Private Sub Synaptic_Vydej_Polozky1_Naskladneni(ByRef Cancel As Boolean) Handles Synaptic_Vydej_Polozky1.Naskladneni
        If AddNewMode Then
            If MsgBox(" A T E N C E !!!  Nový doklad není uložen v databázi. Chcete jej uložit před naskladněním ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Ulozit()
                If Not bUlozeno Then Cancel = True : Exit Sub
                AddNewMode = False
            Else
                Cancel = True
            End If
        End If
    End Sub

    Private Sub btnsPrilohy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnsPrilohy.Click
        DMS.UI.ShowFiles(ID, Core.IO.Files.Enums.AttachDocType.DOKLADY)
    End Sub

    Private Sub btnsCRM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnsCRM.Click
        ' The CRM view receives both the customer ID from the customer control and this document's
        ' ID.
        Core.NETCore.Partneri.Partner.GetNew.ShowCRM(CtlOdberatel1.IDOdberatel, ID)
    End Sub

#End Region


End Class
