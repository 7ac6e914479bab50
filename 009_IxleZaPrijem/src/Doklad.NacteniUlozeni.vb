' Loads one DOKLADY row, selected by iID, into the form's controls, writes the edited header
' fields back with a single UPDATE, and refreshes only the totals after the items change. Nacist
' fills the form and stores the currency, rate and foreign/VAT flags in shared form fields, which
' Ulozit and the item control then use. Loaded is set only after the receipt control and lock
' control are initialised, and the item edit handler does nothing until then. On an item edit, the
' core recalculates the amounts in the database first, and NacistCastky then rereads them. After a
' save or a recalculation, the controller's Obsah and StavObsahu for the document are assigned to
' themselves.
Imports Core.NETCore.Database
Imports Core.Base
Imports Core.Base.df
Imports Core.Admin
Imports Core.NETCore
Imports Infragistics.Win

Imports Core.NETCore.Settings
Imports Core.NETCore.Parameters
Imports Core.NETCore.Users
Imports Core.NETCore.Core
Imports Core.NETCore.Shared
Imports Core.NETCore.Nastaveni

Partial Public Class Doklad
    Inherits Ixleza.Controls.IForm

    Private Sub Nacist()
        ' DoEvents before and after the cursor change lets the wait cursor appear on both this
        ' form and the main form before the blocking query runs.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim cmdData As New SqlClient.SqlCommand
        cmdData.Connection = Database.Connection
        Dim rdr As SqlClient.SqlDataReader = Nothing

        Try

            ' The reader stays open until Finally, so every column has to be read inside the Read
            ' branch below.
            cmdData.CommandText = "SELECT * from DOKLADY where ID=" & iID
            rdr = cmdData.ExecuteReader

            If rdr.Read Then

                ' Appending "" turns a DBNull into an empty string, which Val reads as 0; document
                ' kind 8 (a credit note) sets iJeDobropis, which is later passed to the item
                ' control.
                If Val(rdr("ID_DruhDokladu") & "") = 8 Then
                    iJeDobropis = True
                Else
                    iJeDobropis = False
                End If

                LblIntCislo.Text = Trim(rdr("Cislo_Interni") & "")

                ' Only kinds 1, 8 and 6 set a caption and the visibility of the original number
                ' fields; any other value leaves those controls untouched.
                Select Case CInt(Val(rdr("ID_DruhDokladu") & ""))

                    Case 1
                        Me.ICaptionEditForm1.Text = "FAKTURA"
                        ICaptionEditForm1.Description = LblIntCislo.Text

                        Me.LblCisloDokladuPuvodni.Visible = False
                        Me.TxtCisloDokladuPuvodni.Visible = False

                    Case 8
                        Me.ICaptionEditForm1.Text = "DOBROPIS"
                        ICaptionEditForm1.Description = LblIntCislo.Text

                        Me.LblCisloDokladuPuvodni.Visible = True
                        Me.TxtCisloDokladuPuvodni.Visible = True

                        ' Only a credit note shows DokladDod_1, the original document number,
                        ' which Ulozit writes back through a parameter.
                        Me.TxtCisloDokladuPuvodni.Text = Trim(rdr("DokladDod_1") & "")

                    Case 6
                        Me.ICaptionEditForm1.Text = "PARAGON"
                        ICaptionEditForm1.Description = LblIntCislo.Text

                        Me.LblCisloDokladuPuvodni.Visible = False
                        Me.TxtCisloDokladuPuvodni.Visible = False

                End Select

                Me.lblDatumZavedeni.Text = Format(rdr("Datum_Vytvoreni"), "dd.MM.yyyy")
                lblZavedl.Text = User.JmenoUzivatele(Val(rdr("ID_Uzivatel") & ""), "")

                Me.Text = Me.ICaptionEditForm1.Text & " | " & Me.LblIntCislo.Text

                Me.TxtCisloDokladu.Text = Trim(rdr("Cislo_Dokladu") & "")

                ' The supplier contact set here is later passed to both the receipt control and
                ' the item control.
                ctlDodava.IDKontakt = Val(rdr("ID_Kontakt") & "")
                ctlFakturuje.IDKontakt = Val(rdr("ID_Objednatel") & "")

                ' Dates are assigned straight from the reader, without the trimming and ""
                ' conversion used for the text fields.
                DT_Vystaveni.Value = rdr("Datum")
                DT_Splatnost.Value = rdr("Datum_Splatnost")
                DT_ZdanitelnePlneni.Value = rdr("Datum_ZdanPlneni")
                DT_DPH.Value = rdr("Datum_Prijeti")
                TxtVarSymbol.Text = Trim(rdr("VariabilniSymbol") & "")

                ' Fills the payment list and preselects the stored ID_FormaUhrady; Ulozit later
                ' reads SelectedItem.DataValue from this list.
                Core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, Val(rdr("ID_FormaUhrady") & ""), Payments.Enums.PaymentTypes.Doklad, -1, "")

                ' Kurzy
                iID_Mena = Val(rdr("ID_Mena") & "")
                ' Kept in form fields because Ulozit writes Kurz and the currency IDs back, and
                ' the item control receives them at load time.
                iID_Mena_Cizi = Val(rdr("ID_Mena_Cizi") & "")
                iKurz = cSysnum(rdr("Kurz") & "")
                iKurzDPH = cSysnum(rdr("Kurz_DPH") & "")

                CboVyrizuje.Text = Trim(rdr("Vyrizuje") & "")

                TxtPoznamka.Text = Trim(rdr("Poznamka") & "")

                ' dodano
                If Val(rdr("Je_Dodano") & "") = 1 Then
                    ' The delivery date is read only when Je_Dodano is 1; otherwise the picker is
                    ' cleared, and Set_Tlacitka disables it.
                    ChkDoruceno.Checked = True
                    DT_Dodano.Value = rdr("Je_Dodano_Datum")
                Else
                    ChkDoruceno.Checked = False
                    DT_Dodano.Value = Nothing
                End If

                ' formát musí být shodný s formátem u DokladVysMat.AktualizujDatum
                nm_BezDPH.Text = Format(cSysnum(rdr("Castka_Zaklad") & ""), "# ### ##0.00")
                ' The same pattern is used for every total, so 1234567.5 shows as 1 234 567, then
                ' the culture's decimal separator, then 50.
                nm_DPH.Text = Format(cSysnum(rdr("Castka_DPH") & ""), "# ### ##0.00")
                nm_sDPH.Text = Format(cSysnum(rdr("Castka_Celkem") & ""), "# ### ##0.00")
                nm_Zalohy.Text = Format(cSysnum(rdr("Castka_Zaloha") & ""), "# ### ##0.00")
                nm_Celkem.Text = Format(cSysnum(rdr("Castka") & ""), "# ### ##0.00")

                nm_BezDPH_Cizi.Text = Format(cSysnum(rdr("Castka_Zaklad_Cizi") & ""), "# ### ##0.00")
                nm_DPH_Cizi.Text = Format(cSysnum(rdr("Castka_DPH_Cizi") & ""), "# ### ##0.00")
                nm_sDPH_Cizi.Text = Format(cSysnum(rdr("Castka_Celkem_Cizi") & ""), "# ### ##0.00")
                nm_Zalohy_Cizi.Text = Format(cSysnum(rdr("Castka_Zaloha_Cizi") & ""), "# ### ##0.00")
                nm_Celkem_Cizi.Text = Format(cSysnum(rdr("Castka_Cizi") & ""), "# ### ##0.00")

                ' The without-VAT flag counts only for a foreign document; a domestic one always
                ' clears both flags.
                If Val(rdr("Je_Zahranicni") & "") = 1 Then
                    iJeZahranicni = True
                    If Val(rdr("Je_Zahranicni_BezDPH") & "") = 1 Then
                        iJeBezDPH = True
                    Else
                        iJeBezDPH = False
                    End If
                Else
                    iJeZahranicni = False
                    iJeBezDPH = False
                End If

                Core.Periody.UI.SeznamMesicu(CboMesic, Val(rdr("UCT_Mesic") & ""), True, True)

                nm_Rok.Value = Val(rdr("UCT_Rok") & "")

                lblStredisko.Text = Strediska.Stredisko.Nazev(Val(rdr("ID_Stredisko") & ""), True)

            Else
                ' If the row is missing, the user gets a message, the form closes with Cancel, and
                ' Exit Try skips loading the sub-controls; Finally still closes the reader, and
                ' the cursor is still reset.
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(916), MsgBoxStyle.Information, Nothing, "")
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Try
            End If

            ' stavy tlacitek
            Set_Meny()
            ' Must run after ChkDoruceno has been set from the row, because it enables the
            ' delivery date from that box.
            Set_Tlacitka()

            ' nactu prijem
            Prijem_Prejimka1.Nacist(iID, Doklady.Prijate.Enums.TypZobrazeniPolozek.VYSKLADNENE, ctlDodava.IDKontakt, True)
            ' Loaded is raised here, after the receipt and lock controls are initialised but
            ' before the item control loads.
            CtlLevelLock21.Init(iID)
            Loaded = True

            ' Receives the rate, currencies, foreign, without-VAT and credit-note flags that this
            ' method has just read.
            AX_Prijem_Polozky1.Nacist(iID, iKurz, iID_Mena, iID_Mena_Cizi, ctlDodava.IDKontakt, iJeZahranicni, iJeBezDPH, iJeDobropis, Doklady.Prijate.Enums.TypZobrazeniPolozek.VYSKLADNENE, False, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs on success, on error and on the missing-row exit, so the reader and command are
            ' always closed.
            Database.Close(rdr, cmdData)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Načte pouze částky, např. po uložení a přepočtu položek dokladu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NacistCastky()

        ' Rereads only the currency, rate, totals and foreign/VAT flags; when no row is found, the
        ' form keeps its previous values.
        Dim cmdData As New SqlClient.SqlCommand
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Try

            ' NOLOCK reads the row without waiting on locks held by other sessions, for example
            ' the preceding recalculation.
            cmdData.CommandText = "SELECT * from DOKLADY WITH (NOLOCK) where ID=" & iID
            cmdData.Connection = Database.Connection
            rdr = cmdData.ExecuteReader

            If rdr.Read Then

                ' Kurzy
                iID_Mena = Val(rdr("ID_Mena") & "")
                iID_Mena_Cizi = Val(rdr("ID_Mena_Cizi") & "")
                iKurz = cSysnum(rdr("Kurz") & "")
                iKurzDPH = cSysnum(rdr("Kurz_DPH") & "")

                ' formát musí být shodný s formátem u DokladVysMat.AktualizujDatum
                nm_BezDPH.Text = Format(cSysnum(rdr("Castka_Zaklad") & ""), "# ### ##0.00")
                nm_DPH.Text = Format(cSysnum(rdr("Castka_DPH") & ""), "# ### ##0.00")
                nm_sDPH.Text = Format(cSysnum(rdr("Castka_Celkem") & ""), "# ### ##0.00")
                nm_Zalohy.Text = Format(cSysnum(rdr("Castka_Zaloha") & ""), "# ### ##0.00")
                nm_Celkem.Text = Format(cSysnum(rdr("Castka") & ""), "# ### ##0.00")

                nm_BezDPH_Cizi.Text = Format(cSysnum(rdr("Castka_Zaklad_Cizi") & ""), "# ### ##0.00")
                nm_DPH_Cizi.Text = Format(cSysnum(rdr("Castka_DPH_Cizi") & ""), "# ### ##0.00")
                nm_sDPH_Cizi.Text = Format(cSysnum(rdr("Castka_Celkem_Cizi") & ""), "# ### ##0.00")
                nm_Zalohy_Cizi.Text = Format(cSysnum(rdr("Castka_Zaloha_Cizi") & ""), "# ### ##0.00")
                nm_Celkem_Cizi.Text = Format(cSysnum(rdr("Castka_Cizi") & ""), "# ### ##0.00")

                If Val(rdr("Je_Zahranicni") & "") = 1 Then
                    iJeZahranicni = True
                    If Val(rdr("Je_Zahranicni_BezDPH") & "") = 1 Then
                        iJeBezDPH = True
                    Else
                        iJeBezDPH = False
                    End If
                Else
                    iJeZahranicni = False
                    iJeBezDPH = False
                End If

            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(rdr, cmdData)
        End Try

    End Sub


    Private Sub Ulozit()

        ' ==============================================================================
        ' --    Tato funkce uklada data do databáze
        ' ==============================================================================

        Dim cmdCommand As New SqlClient.SqlCommand

        cmdCommand.Connection = Database.Connection

        Try

            ' The statement is built as one string; the tabs only separate keywords and
            ' assignments.
            cmdCommand.CommandText = "UPDATE" & vbTab & vbTab & _
                                    "DOKLADY" & vbTab & _
                                    "SET" & vbTab & _
                                    vbTab & vbTab & vbTab

            ' Each text field is passed through CorrectSQLString together with its own limit: 40,
            ' 50 or 500.
            cmdCommand.CommandText &= vbTab & "Cislo_Dokladu='" & CorrectSQLString(Me.TxtCisloDokladu.Text, 40) & "', "
            cmdCommand.CommandText &= vbTab & "ID_Kontakt=" & ctlDodava.IDKontakt & ", "
            cmdCommand.CommandText &= vbTab & "ID_Objednatel=" & ctlFakturuje.IDKontakt & ", "

            cmdCommand.CommandText &= vbTab & "Kurz=" & cSQLnum(iKurz) & ", "
            cmdCommand.CommandText &= vbTab & "ID_Mena=" & iID_Mena & ", "
            cmdCommand.CommandText &= vbTab & "ID_Mena_Cizi=" & iID_Mena_Cizi & ", "
            ' Both type columns are always written as 1, whatever the loaded row held.
            cmdCommand.CommandText &= vbTab & "ID_TypDokladu=" & 1 & ", "
            cmdCommand.CommandText &= vbTab & "ID_TypDanovy=" & 1 & ", "

            cmdCommand.CommandText &= vbTab & "Vyrizuje='" & CorrectSQLString(Me.CboVyrizuje.Text, 50) & "', "
            cmdCommand.CommandText &= vbTab & "Poznamka='" & CorrectSQLString(Me.TxtPoznamka.Text, 500) & "', "

            cmdCommand.CommandText &= vbTab & "Datum=" & cSQLDat(DT_Vystaveni.Value) & ", "
            cmdCommand.CommandText &= vbTab & "Datum_Splatnost=" & cSQLDat(DT_Splatnost.Value) & ", "
            cmdCommand.CommandText &= vbTab & "Datum_ZdanPlneni=" & cSQLDat(DT_ZdanitelnePlneni.Value) & ", "
            cmdCommand.CommandText &= vbTab & "Datum_Prijeti=" & cSQLDat(DT_DPH.Value) & ", "
            ' If nothing is selected in the payment or month list, the exception goes to the
            ' handler and no update runs.
            cmdCommand.CommandText &= vbTab & "ID_FormaUhrady=" & CboFormaUhrady.SelectedItem.DataValue & ", "

            ' Val keeps only the leading number, so "123abc" is saved as 123 and text without
            ' digits is saved as 0.
            cmdCommand.CommandText &= vbTab & "VariabilniSymbol=" & Val(TxtVarSymbol.Text) & ", "
            cmdCommand.CommandText &= vbTab & "Je_Dodano=" & IIf(ChkDoruceno.Checked, 1, 0) & ", "
            cmdCommand.CommandText &= vbTab & "Je_Dodano_Datum=" & cSQLDat(DT_Dodano.Value) & ", "

            cmdCommand.CommandText &= vbTab & "UCT_Mesic=" & CboMesic.SelectedItem.DataValue & ", "
            cmdCommand.CommandText &= vbTab & "UCT_Rok=" & nm_Rok.Value & ", "

            ' The last assignment has no trailing comma, and its trailing space keeps it apart
            ' from WHERE.
            cmdCommand.CommandText &= vbTab & "DokladDod_1=@DokladDod_1 "
            cmdCommand.Parameters.AddWithValue("@DokladDod_1", Me.TxtCisloDokladuPuvodni.Text)

            cmdCommand.CommandText &= "WHERE" & vbTab & "ID=" & iID

            cmdCommand.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmdCommand)

            ' This is in Finally, so each property is read and written back for this document even
            ' when the UPDATE failed.
            Core.NETCore.Doklady.UniversalController.Obsah(iID, False) = Core.NETCore.Doklady.UniversalController.Obsah(iID, False)
            Core.NETCore.Doklady.UniversalController.StavObsahu(iID, False) = Core.NETCore.Doklady.UniversalController.StavObsahu(iID, False)

        End Try

    End Sub

    ''' <summary>
    ''' Nacte seznam adrese zakaznika
    ''' </summary>
    ''' <param name="IDKontakt">ID kontaktu</param>
    ''' <remarks></remarks>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles ctlDodava.eZmenaKontaktu
        ' Refills the handler list with the new contact's people and refreshes the delivery
        ' controls; any error is silently ignored.
        Try

            '' Adresy
            Core.NETCore.Partneri.UI.FillListOfPartnerEmployee(CboVyrizuje, IDKontakt, -1, True)

            Set_Tlacitka()

        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Stav nekterých tlačítek se řídí podle více podmínek, nastavuje se na začátku a při změně podmínky
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Set_Tlacitka()
        Try

            ' The delivery date is editable only while the delivered box is checked.
            If ChkDoruceno.Checked Then
                Me.DT_Dodano.Enabled = True
            Else
                Me.DT_Dodano.Enabled = False
            End If

        Catch
        End Try
    End Sub


    Private Sub AX_Prijem_Polozky1_event_OnEdit(ByVal ItemsCount As Integer) Handles AX_Prijem_Polozky1.OnEdit
        Try

            ' Events raised before Nacist sets Loaded are dropped, so they do not start a
            ' recalculation.
            If Loaded = False Then
                Exit Sub
            End If

            ' The recalculation has to come first, so that NacistCastky reads the totals it has
            ' just stored.
            Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(iID)
            NacistCastky()

            ' Each property is assigned to itself, as in Ulozit, so the controller handles the
            ' changed amounts for this document.
            Core.NETCore.Doklady.UniversalController.Obsah(iID, False) = Core.NETCore.Doklady.UniversalController.Obsah(iID, False)
            Core.NETCore.Doklady.UniversalController.StavObsahu(iID, False) = Core.NETCore.Doklady.UniversalController.StavObsahu(iID, False)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
