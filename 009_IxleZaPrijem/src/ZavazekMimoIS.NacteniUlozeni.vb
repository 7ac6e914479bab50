' Loads one DOKLADY row, selected by iID, into this edit form and writes the user's changes back
' when the form is closed with OK. Nacist fills the controls and the form's shared state:
' iJeDobropis, iJeZahranicni, iJeBezDPH, iID_Mena and iID_Mena_Cizi. It then calls Set_Meny to
' label the currencies and Set_Tlacitka to lock or unlock the foreign-currency fields. On an OK
' close, ValidateForm checks the input, including a duplicate-number test. Ulozit then runs a
' header UPDATE, UlozitCeny runs an amounts UPDATE, and supplier info is imported, with
' bUlozitSelhalo carrying any failure back to the closing handler.
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core.CoreOld
Imports System.Data.SqlClient
Imports Core.NETCore.Database
Imports Core.NETCore.UI.ErrorHandler
Imports Core.NETCore.Languages.GUI.Translator
Imports Core.NETCore.UserInterface
Imports System.ComponentModel
Imports Ixleza.Controls.enums_FormFakeMainBarButton
Imports Core.NETCore
Imports IxleZa.Prijem.Doklady_Prijate
Imports Core.NETCore.Doklady.Enums
Imports Core.NETCore.Payments.UI

Partial Public Class ZavazekMimoIS
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Ulozit resets this to False, and the catch blocks of both Ulozit and UlozitCeny set it to
    ''' True; the Closing handler reads it straight after Ulozit returns.
    ''' </summary>
    Private bUlozitSelhalo As Boolean = False

    '------------------------------------------------
    ' NACTENI DOKLADU 
    '------------------------------------------------
    Private Sub Nacist()
        ' The DoEvents calls around the cursor change let the wait cursor paint before the
        ' blocking query starts.
        Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Dim cm As New SqlCommand
        cm.Connection = Core.NETCore.Database.Connection
        Dim dr As SqlDataReader = Nothing
        Try
            ' Only the first row returned is used; if there is none, the Else branch below reports
            ' the error and closes the form.
            cm.CommandText = "SELECT * from DOKLADY WITH (NOLOCK) WHERE ID=" & iID
            dr = cm.ExecuteReader

            If dr.Read Then

                ' Appending "" turns a DBNull into an empty string so Val returns 0; a null
                ' ID_DruhDokladu therefore counts as not a Dobropis.
                If Val(dr("ID_DruhDokladu") & "") = Doklady.DruhDokladu.idDobropis Then
                    iJeDobropis = True
                Else
                    iJeDobropis = False
                End If
                txtInterniCislo.Text = Trim(dr("Cislo_Interni") & "")
                ' A document kind other than these three leaves the caption unchanged, and Me.Text
                ' below copies whatever it holds.
                Select Case Val(dr("ID_DruhDokladu") & "")
                    Case Doklady.DruhDokladu.idZavazkyObecne
                        ICaptionEditForm1.Text = Translator.LocalizedString(1319) & " " & txtInterniCislo.Text & " - " & Translator.LocalizedString(1525)
                        ICaptionEditForm1.Description = "Závazek mimo IS"
                    Case Doklady.DruhDokladu.idDobropis
                        ICaptionEditForm1.Text = Translator.LocalizedString(1320) & " " & txtInterniCislo.Text & " - " & Translator.LocalizedString(1525)
                        ICaptionEditForm1.Description = "Závazek mimo IS"
                    Case Doklady.DruhDokladu.idOstatniDoklady
                        ICaptionEditForm1.Text = Translator.LocalizedString(1321) & " " & txtInterniCislo.Text & " - " & Translator.LocalizedString(1525)
                        ICaptionEditForm1.Description = "Závazek mimo IS"
                End Select

                lblDatumZavedeni.Text = Format(dr("Datum_Vytvoreni"), "dd.MM.yyyy")
                ' A null ID_Uzivatel becomes 0 through Val before the user name lookup.
                lblZavedl.Text = NETCore.Users.User.JmenoUzivatele(Val(dr("ID_Uzivatel") & ""), "")

                Me.Text = ICaptionEditForm1.Text

                TxtCisloDokladu.Text = Trim(dr("Cislo_Dokladu") & "")

                AX_Zakaznik1.IDKontakt = Val(dr("ID_Kontakt") & "")

                ' The three date pickers take the reader values directly, with no Val or text
                ' conversion like the other fields.
                DT_Vystaveni.Value = dr("Datum")
                DT_Splatnost.Value = dr("Datum_Splatnost")
                DT_ZdanitelnePlneni.Value = dr("Datum_ZdanPlneni")

                Core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, Val(dr("ID_FormaUhrady") & ""), Payments.Enums.PaymentTypes.Prijata, -1, "")

                ' Set_Meny reads both currency IDs afterwards. Ulozit writes iID_Mena back
                ' unchanged, but takes ID_Mena_Cizi from cboMena instead.
                iID_Mena = Val(dr("ID_Mena") & "")
                iID_Mena_Cizi = Val(dr("ID_Mena_Cizi") & "")

                nm_Kurz.Value = cSysnum(dr("Kurz") & "")

                TxtPoznamka.Text = Trim(dr("Poznamka") & "")

                'Castky
                nm_BezDPH.Value = cSysnum(dr("Castka_Zaklad") & "")
                nm_DPH.Value = cSysnum(dr("Castka_DPH") & "")
                nm_sDPH.Value = cSysnum(dr("Castka_Celkem") & "")
                nm_Celkem.Value = cSysnum(dr("Castka") & "")

                nm_BezDPH_Cizi.Value = cSysnum(dr("Castka_Zaklad_Cizi") & "")
                nm_DPH_Cizi.Value = cSysnum(dr("Castka_DPH_Cizi") & "")
                nm_sDPH_Cizi.Value = cSysnum(dr("Castka_Celkem_Cizi") & "")
                nm_Celkem_Cizi.Value = cSysnum(dr("Castka_Cizi") & "")

                ' Je_Zahranicni_BezDPH is only looked at when Je_Zahranicni is 1. For example,
                ' Je_Zahranicni=1 and Je_Zahranicni_BezDPH=0 give iJeZahranicni True, iJeBezDPH
                ' False and string 1324; a domestic row gives string 1325 and both flags False.
                If Val(dr("Je_Zahranicni") & "") = 1 Then
                    iJeZahranicni = True
                    If Val(dr("Je_Zahranicni_BezDPH") & "") = 1 Then
                        lblPredpisInfo.Text = Translator.LocalizedString(1323)
                        iJeBezDPH = True

                    Else
                        lblPredpisInfo.Text = Translator.LocalizedString(1324)
                        iJeBezDPH = False
                    End If
                Else
                    lblPredpisInfo.Text = Translator.LocalizedString(1325)
                    iJeZahranicni = False
                    iJeBezDPH = False
                End If

                ' This checkbox drives Set_Tlacitka and is what Ulozit saves as Je_Zahranicni, so
                ' the loaded flag round-trips through it.
                chkDokladCizi.Checked = iJeZahranicni

                Core.Periody.UI.SeznamMesicu(CboMesic, Val(dr("UCT_Mesic") & ""), True, True)
                nm_Rok.Value = Val(dr("UCT_Rok") & "")

                Core.NETCore.Strediska.UI.FillListOfStrediska(cboStredisko, Val(dr("ID_Stredisko") & ""))

            Else
                'CHYBA PRI NACITANI DOKLADU 
                MsgboxTranslated(Translator.LocalizedString(916), MsgBoxStyle.Information, Nothing, "")
                ' Cancel makes the Closing handler skip validation and saving for a row that could
                ' not be read.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If

            ' Set_Meny and Set_Tlacitka run after the fields are filled, because they depend on
            ' the loaded currency IDs and on chkDokladCizi.
            Set_Meny()

            Set_Tlacitka()

            CtlLevelLock1.Init(iID)

            ' Loaded is set only when no exception was thrown before this point.
            Loaded = True

        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The Finally block closes the reader and the command on both the success and the
            ' error path.
            Database.Close(dr, cm)
        End Try
        Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    '------------------------------------------------
    ' ULOZENI DOKLADU DO TABULKY
    '------------------------------------------------
    Private Sub Ulozit()
        ' The flag is reset first so that a failure from an earlier save attempt does not keep the
        ' form open after a successful retry.
        bUlozitSelhalo = False
        Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Dim cm As New SqlCommand
        cm.Connection = Connection
        Try
            Dim sSql As String

            ' A single UPDATE writes the header columns. The two document numbers are passed as
            ' parameters; the other values are joined into the text.
            sSql = "UPDATE DOKLADY SET "
            sSql += "Cislo_Dokladu=@CisloDokladu, "

            sSql += "Cislo_Interni=@CisloInterni, "
            ' The checkbox is stored as 1 or 0, which matches the Val(...) = 1 test in Nacist.
            sSql += "Je_Zahranicni=" & IIf(chkDokladCizi.Checked = True, 1, 0) & ", "

            sSql += "ID_Kontakt=" & AX_Zakaznik1.IDKontakt & ", "

            sSql += "Kurz=" & cSQLnum(nm_Kurz.Value) & ", "

            sSql += "ID_Mena=" & iID_Mena & ", "
            sSql += "ID_Mena_Cizi=" & cboMena.SelectedItem.DataValue & ", "


            ' Both type columns are always saved as 1, so saved documents fall within the
            ' ID_TypDokladu=1 filter used by TestDruhyDoklad.
            sSql += "ID_TypDokladu=" & CInt(1) & ", "
            sSql += "ID_TypDanovy=" & CInt(1) & ", "

            sSql += "Poznamka='" & Database.CorrectSQLString(TxtPoznamka.Text) & "', "
            sSql += "ID_Stredisko=" & cboStredisko.SelectedItem.DataValue & ", "

            sSql += "Datum=" & cSQLDat(DT_Vystaveni.Value) & ", "
            sSql += "Datum_Splatnost=" & cSQLDat(DT_Splatnost.Value) & ", "
            sSql += "Datum_ZdanPlneni=" & cSQLDat(DT_ZdanitelnePlneni.Value) & ", "
            sSql += "ID_FormaUhrady=" & CboFormaUhrady.SelectedItem.DataValue & ", "

            ' Both symbols are overwritten with empty strings on every save, whatever was stored
            ' before.
            sSql += "KonstantniSymbol=" & "'" & "" & "', "
            sSql += "SpecifickySymbol=" & "'" & "" & "', "

            'Obdobi UCT
            sSql += "UCT_Mesic=" & CboMesic.SelectedItem.DataValue & ", "
            ' The WHERE clause limits the update to the row that Nacist loaded.
            sSql += "UCT_Rok=" & nm_Rok.Value & " WHERE ID = " & iID
            cm.CommandText = sSql
            cm.Parameters.AddWithValue("@CisloDokladu", TxtCisloDokladu.Text)
            cm.Parameters.AddWithValue("@CisloInterni", txtInterniCislo.Text)
            cm.ExecuteNonQuery()

            ' The amounts are saved by a separate UPDATE. UlozitCeny handles its own errors, so
            ' ImportInfoDodavatel still runs if it fails, but bUlozitSelhalo remains True and the
            ' form stays open.
            UlozitCeny()

            'Import informaci u dodavatele
            Doklady.Prijate.Doklad.ImportInfoDodavatel(CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, AX_Zakaznik1.IDKontakt, Core.NETCore.Partneri.Partner.Currency(AX_Zakaznik1.IDKontakt).ID)
        Catch ex As Exception
            ' Errors are reported and not rethrown; bUlozitSelhalo keeps the form open.
            bUlozitSelhalo = True
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cm)
        End Try
        Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub


    Private Sub UlozitCeny()
        Try
            Dim sSql As String
            ' All eight amount columns, in local and foreign currency, are rewritten from the
            ' numeric editors, each value formatted by cSQLnum.
            sSql = "UPDATE DOKLADY SET" & _
                    " Castka_Zaklad=" & cSQLnum(nm_BezDPH.Value) & _
                    " , Castka_DPH=" & cSQLnum(nm_DPH.Value) & _
                        " , Castka_Celkem=" & cSQLnum(nm_sDPH.Value) & _
                    " , Castka=" & cSQLnum(nm_Celkem.Value) & _
                " , Castka_Zaklad_Cizi=" & cSQLnum(nm_BezDPH_Cizi.Value) & _
                        " , Castka_DPH_Cizi=" & cSQLnum(nm_DPH_Cizi.Value) & _
                        " , Castka_Celkem_Cizi=" & cSQLnum(nm_sDPH_Cizi.Value) & _
                        " , Castka_Cizi=" & cSQLnum(nm_Celkem_Cizi.Value) & _
                        " " & _
                        " WHERE " & _
                        " ID=" & iID
            Dim cmSaveCeny As New SqlCommand(sSql, Connection)
            cmSaveCeny.ExecuteNonQuery()
            Database.Close(cmSaveCeny)
        Catch ex As Exception
            ' This sets the same flag that Ulozit reset, so the Closing handler cancels the close.
            bUlozitSelhalo = True
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    'Nastavi povoleni produpisu podle aktualni meny a nastaveni zaskrtavacku u cizich menu
    Private Sub Set_Tlacitka()
        Dim bTrue As Boolean = True
        Try
            ' Case bTrue matches a checked box. When unchecked, the foreign amounts, the rate and
            ' the currency combo are read-only, and the editors lose their border. nm_Celkem_Cizi
            ' is not changed in either branch, and the border of cboMena is never changed.
            Select Case chkDokladCizi.Checked
                Case False
                    nm_BezDPH_Cizi.ReadOnly = True
                    nm_DPH_Cizi.ReadOnly = True
                    nm_sDPH_Cizi.ReadOnly = True
                    nm_Kurz.ReadOnly = True
                    cboMena.ReadOnly = True

                    nm_BezDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                    nm_DPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                    nm_sDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                    nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.None

                Case bTrue
                    nm_BezDPH_Cizi.ReadOnly = False
                    nm_DPH_Cizi.ReadOnly = False
                    nm_sDPH_Cizi.ReadOnly = False
                    nm_Kurz.ReadOnly = False
                    cboMena.ReadOnly = False

                    nm_BezDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
                    nm_DPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
                    nm_sDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
                    nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

            End Select
        Catch
        End Try
    End Sub

    'Naplni ciselniky mime menu apod.
    Sub Set_Meny()
        Try
            ' The text from column 2 of the foreign currency item is copied into four labels. The
            ' local currency is handled the same way below, while TxtMena_Nase takes column 1.
            lblMena_Cizi_1.Text = Ciselniky.Ciselnik.GetItem(iID_Mena_Cizi, 2)
            lblMena_Cizi_2.Text = lblMena_Cizi_1.Text
            lblMena_Cizi_4.Text = lblMena_Cizi_1.Text
            lblMena_Cizi_7.Text = lblMena_Cizi_1.Text
            ' The combo is filled and the stored foreign currency is selected; Ulozit later saves
            ' its SelectedItem.DataValue as ID_Mena_Cizi.
            Ciselniky.Ciselnik.FillList(19, cboMena, 2, iID_Mena_Cizi, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

            lblMena_Nase_2.Text = Ciselniky.Ciselnik.GetItem(iID_Mena, 2)
            lblMena_Nase_5.Text = lblMena_Nase_2.Text
            lblMena_Nase_6.Text = lblMena_Nase_2.Text
            lblMena_Nase_1.Text = lblMena_Nase_2.Text
            TxtMena_Nase.Text = Ciselniky.Ciselnik.GetItem(iID_Mena, 1)

        Catch

        End Try
    End Sub

    '----------------------------------------------------------------
    'Testy 
    Private Function TestDruhyDoklad() As Boolean
        Dim cm As New SqlCommand
        cm.Connection = Connection
        Dim dr As SqlDataReader = Nothing
        Try
            ' Looks for a different row (ID<>iID) with the same document number and contact,
            ' ID_TypDokladu 1 and a kind other than 15. For example, if another row has the same
            ' number for this contact, the function returns True and ValidateForm stops the save.
            cm.CommandText = "SELECT * from DOKLADY WITH (NOLOCK) WHERE " & _
                             "      ID_TypDokladu=1 AND" & _
                             "            ID_DruhDokladu<>" & 15 & " AND" & _
                             "            Cislo_Dokladu=@CisloDokladu AND" & _
                             "            ID_Kontakt=" & AX_Zakaznik1.IDKontakt & " AND" & _
                             "            ID<>" & iID
            ' The number is trimmed here, while Ulozit saves TxtCisloDokladu.Text untrimmed.
            cm.Parameters.AddWithValue("@CisloDokladu", Trim(TxtCisloDokladu.Text))

            dr = cm.ExecuteReader
            If dr.Read Then
                TestDruhyDoklad = True
                ' Exiting here returns True, and the Finally block still closes the reader.
                Exit Function
            End If


        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(dr, cm)
        End Try

        ' An exception also reaches this line, so after the error message the duplicate check
        ' counts as passed.
        TestDruhyDoklad = False
        Return TestDruhyDoklad
    End Function

    'PRED ULOZENIM FORMULARE SE PROVADI VALIDACE VSTUPNICH PODMINEK


    Private Function ValidateForm() As Boolean

        ' The duplicate test runs before the empty-number check, so an empty number is first
        ' searched for as an empty Cislo_Dokladu.
        If TestDruhyDoklad() Then
            MsgboxTranslated(Translator.LocalizedString(1328), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        If Trim(TxtCisloDokladu.Text) = "" Then
            MsgboxTranslated(Translator.LocalizedString(1329), MsgBoxStyle.Information, Nothing, "")
            TxtCisloDokladu.Focus()
            Return False
        End If

        ' Only the issue and due dates are required; the taxable-supply date is not checked.
        If DT_Vystaveni.Value Is Nothing Then
            MsgboxTranslated(Translator.LocalizedString(1330), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        If DT_Splatnost.Value Is Nothing Then
            MsgboxTranslated(Translator.LocalizedString(1331), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Saving happens only here, on a close with DialogResult OK. A failed validation or save sets
    ''' e.Cancel, so the form stays open with the user's edits; Storno and a failed load close with
    ''' Cancel and skip saving entirely.
    ''' </summary>
    Private Sub Frm_PrijatyDoklad_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If bUlozitSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Setting OK before Close is what sends the Closing handler down the validate-and-save
        ' path.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnUhrady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUhrady.Click
        ' Opens the payments for iID directly, without saving the current edits first.
        Core.Uhrady.Uhrada.UHRADY_Show(iID)
    End Sub
End Class
