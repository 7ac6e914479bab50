' Shows and edits one partner's invoicing and payment settings in a dialog form. The constructor
' stores the partner ID, checks an access right and calls Nacist, which fills the controls from
' the partner's SYSTEM_Kontakty row and from per-partner settings read through Partner properties.
' All the option handlers route to Set_Tlacitka, which enables or disables the dependent controls.
' When the base form raises OnSaveForm, Ulozit writes the controls back with one UPDATE on
' SYSTEM_Kontakty and then the Partner property setters. The credit dialog and the bonita editor
' button each reload only their own part of the form afterwards.
Imports Core
Imports Core.NETCore.Database
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Doklady

Public Class frmSetFakturace

    ''' <summary>
    ''' Partner key for every query and every Partner property in the form; it is -1 until the
    ''' constructor replaces it, which happens before Nacist runs.
    ''' </summary>
    Private iIDPartner As Integer = -1

    Public Sub New(ByVal IDPartner As Integer)

        ' Toto volání je vyžadováno designérem.
        InitializeComponent()

        ' Přidejte libovolný inicializační kód za InitializeComponent().
        iIDPartner = IDPartner

        ' Without right 475 the info panel explains the lock and the accept button is hidden, but
        ' Nacist still runs below, so the partner's settings can still be viewed.
        If Not NETCore.Users.AccessRightManager.OveritOpravneni(475, False) Then
            IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", "K editaci záznamu je potřeba oprávnění 475.", Core.IxlezaInfoPanel.LabelTypes.Note, False)
            Me.AcceptButtonVisible = False
        End If

        Nacist()

    End Sub

    ''' <summary>
    ''' Fills every control from stored data. Columns are read as Val(x &amp; ""), so a NULL column
    ''' becomes an empty string and then 0, which falls into the Else or unmatched branch of each
    ''' check below.
    ''' </summary>
    Private Sub Nacist()
        Dim cm As New SqlCommand
        Dim RS As SqlDataReader = Nothing
        cm.Connection = Connection
        Try
            ' These labels come from global configuration and the currency rather than from the
            ' partner, so they are set even if the query fails.
            lblObecnaUhrada.Text = Core.Config.[Global].Documents.Output.O.BaseMaturityWT
            lblMena1.Text = NETCore.WorldRegions.Currency.Currency.Zkratka
            lblMena2.Text = lblMena1.Text


            cm.CommandText = "SELECT * FROM SYSTEM_Kontakty with (nolock) where ID=@ID"
            cm.Parameters.AddWithValue("@ID", Me.iIDPartner)
            RS = cm.ExecuteReader

            ' When no row matches the ID, the SYSTEM_Kontakty controls keep their designer
            ' defaults, while the Partner settings after RS.Close are still loaded.
            If RS.Read Then

                ' 1 means cash and 2 means transfer; 0 (NULL) or any other value falls back to
                ' cash. This matches Ulozit, which writes 2 only for transfer and 1 otherwise.
                Dim lVychoziFormaUhrady As Double = Val(RS("VychoziFormaUhrady") & "")
                If lVychoziFormaUhrady = 1 Then
                    Me.Opt_Uhrada_Hotove.Checked = True
                ElseIf lVychoziFormaUhrady = 2 Then
                    Me.Opt_Uhrada_Prevodem.Checked = True
                Else
                    Me.Opt_Uhrada_Hotove.Checked = True
                End If

                ' The credit limits pass through cSysnum and are formatted with spaces between
                ' digit groups, e.g. 1234567 shows as 1 234 567.
                lblKreditPred.Text = Format(NETCore.Database.cSysnum(RS("KreditPredSplatnosti") & ""), "# ### ##0")
                lblKreditPo.Text = Format(NETCore.Database.cSysnum(RS("KreditPoSplatnosti") & ""), "# ### ##0")

                ' "#0" shows at least one digit, so a NULL tolerance shows as 0.
                lblToleranceDny.Text = Format(Val(RS("KreditTolerancePo") & ""), "#0")

                ' Only 1 (general term) and 2 (individual term) check an option; any other value
                ' leaves both unchecked, and Ulozit would then save 2.
                Dim lSplatnostTyp As Double = Val(RS("Splatnost_Typ") & "")

                If lSplatnostTyp = 1 Then
                    Me.Opt_Splatnost_Obecna.Checked = True
                ElseIf lSplatnostTyp = 2 Then
                    Me.Opt_Splatnost_Individual.Checked = True
                End If

                ' A NULL term shows as 0.
                Me.TxtSplatnost.Text = Val(RS("Splatnost") & "")

                ' The list receives the stored IDBonita as its value to select, or 0 when the
                ' column is NULL.
                NETCore.Partneri.UI.ListOfBonita(cboBonita, Val(RS("IDBonita") & ""))

                ' 0 bills per invoice and 1 per delivery note; other values leave both options
                ' unchecked, and Ulozit saves 0 in that case.
                Dim lFakturace As Double = Val(RS("ID_TypFakturace") & "")

                If lFakturace = 0 Then
                    OptNaFakturu.Checked = True
                ElseIf lFakturace = 1 Then
                    OptNaDodaciList.Checked = True

                End If

                ' The stored document kind is compared with the Druhy enum. Values other than
                ' Faktura and Paragon check neither option, and Ulozit then saves Neznamy.
                Select Case CInt(Val(RS("ID_TypFakturace_DruhDokladu") & ""))

                    Case Vydane.Enums.Druhy.Faktura
                        optFaktura.Checked = True

                    Case Vydane.Enums.Druhy.Paragon
                        optParagon.Checked = True

                End Select


                Periody.UI.FillListOfPeriodTypesInvoicing(cboIntervalFakturace, Val(RS("ID_TypFakturace_TypObdobi") & ""), False)

            End If
            ' Closed here on the success path; the Finally block still releases the reader and
            ' command if anything above throws.
            RS.Close()

            ' The settings from here on come from Partner properties keyed by the partner ID, not
            ' from the reader. The credit-note payment shows as cash only for Cash, and every
            ' other type shows as transfer.
            If NETCore.Partneri.Partner.PaymentTypeCorrection(Me.iIDPartner) = Core.NETCore.Payments.Enums.PaymentTypes.Cash Then
                Me.Opt_UhradaDobropis_Hotove.Checked = True
            Else
                Me.Opt_UhradaDobropis_Prevodem.Checked = True
            End If

            Me.chkDeliveryConfirmation.Checked = NETCore.Partneri.Partner.RequireDeliveryConfirmation(Me.iIDPartner)

            Me.chkVypnoutAutomat.Checked = NETCore.Partneri.Partner.ExcludeAutoFinisher(Me.iIDPartner)

            ' Each combo is filled with the partner's current behavior as its value to select. The
            ' True passed to each property is passed again to the matching setter in Ulozit.
            NETCore.Objednavky.AutoFinisherUI.FillListOfCreditOverloadBehavior(Me.cboKreditOverloadBehavior, NETCore.Partneri.Partner.AutoFinisherCreditOverloadBehavior(Me.iIDPartner, True), True)
            NETCore.Objednavky.AutoFinisherUI.FillListOfCashPaymentLimitOverloadBehavior(Me.cboParagonOverloadBehavior, NETCore.Partneri.Partner.AutoFinisherCashDocOverloadBehavior(Me.iIDPartner, True), True)
            NETCore.Objednavky.AutoFinisherUI.FillListOfCashPaymentLimitOverloadBehavior(Me.cboInvoiceOverloadBehavior, NETCore.Partneri.Partner.AutoFinisherCashInvoiceOverloadBehavior(Me.iIDPartner, True), True)
            NETCore.Objednavky.AutoFinisherUI.FillListOfCorrectionItemsBehavior(Me.cboCorrectionItemsBehavior, NETCore.Partneri.Partner.AutoFinisherCorrectionItemsBehavior(Me.iIDPartner, True), True)


            Me.chkSplitByDeliveryAddress.Checked = NETCore.Partneri.Partner.AutoFinisherAggregateSplitByDeliveryAddress(Me.iIDPartner)
            Me.chkSplitByTransport.Checked = NETCore.Partneri.Partner.AutoFinisherAggregateSplitByTransport(Me.iIDPartner)

        Catch ex As Exception
            ' Any failure is reported with the current method's info, and the form stays open with
            ' whatever was filled before the error.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(RS, cm)
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads only the two credit limits and the tolerance days, formatted as in Nacist. Unsaved
    ''' edits in the other controls are therefore left untouched when the credit dialog closes.
    ''' </summary>
    Private Sub NacistKredit()
        Dim cm As New SqlCommand
        Dim RS As SqlDataReader = Nothing
        cm.Connection = Connection
        Try
            cm.CommandText = "SELECT * FROM SYSTEM_Kontakty with (nolock) where ID=@ID"
            cm.Parameters.AddWithValue("@ID", Me.iIDPartner)
            RS = cm.ExecuteReader

            If RS.Read Then

                lblKreditPred.Text = Format(NETCore.Database.cSysnum(RS("KreditPredSplatnosti") & ""), "# ### ##0")
                lblKreditPo.Text = Format(NETCore.Database.cSysnum(RS("KreditPoSplatnosti") & ""), "# ### ##0")
                lblToleranceDny.Text = Format(Val(RS("KreditTolerancePo") & ""), "#0")
            End If
            RS.Close()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(RS, cm)
        End Try
    End Sub

    ''' <summary>
    ''' Any exception goes to HandleErr and skips every later step. A failed UPDATE therefore leaves
    ''' all the Partner settings unwritten as well.
    ''' </summary>
    Private Sub Ulozit()
        Try
            ' If neither option is checked, the default 0 (per invoice) is saved.
            Dim lFakturovatNa As Integer = 0
            If OptNaFakturu.Checked = True Then
                lFakturovatNa = 0
            ElseIf OptNaDodaciList.Checked = True Then
                lFakturovatNa = 1
            End If


            Dim lTypoDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy = NETCore.Doklady.Vydane.Enums.Druhy.Neznamy

            If optFaktura.Checked = True Then
                lTypoDokladu = NETCore.Doklady.Vydane.Enums.Druhy.Faktura
            ElseIf optParagon.Checked = True Then
                lTypoDokladu = NETCore.Doklady.Vydane.Enums.Druhy.Paragon
            End If

            Dim lFakturovatKDni As Integer = 0

            Dim cm As New SqlCommand("UPDATE          SYSTEM_Kontakty SET             VychoziFormaUhrady=@VychoziFormaUhrady, " &
                                     "                Splatnost_Typ=@SplatnostTyp, " &
                                     "                Splatnost=@Splatnost, " &
                                     "               ID_TypFakturace=@TypFakturace, " &
                                     "               ID_TypFakturace_DruhDokladu=@DruhDokladu, " &
                                     "               Fakturace_Den=@FakturaceDen, " &
                                     "               ID_TypFakturace_TypObdobi=@TypObdobi, " &
                                     vbTab & vbTab & vbTab & vbTab & "IDBonita=@IDBonita " &
                                     "WHERE           ID=@ID", NETCore.Database.Connection)
            ' IIf maps the option pairs back to the codes Nacist reads: transfer is 2 and anything
            ' else 1; a general term is 1 and anything else 2.
            cm.Parameters.AddWithValue("@VychoziFormaUhrady", IIf(Opt_Uhrada_Prevodem.Checked, 2, 1))
            cm.Parameters.AddWithValue("@SplatnostTyp", IIf(Opt_Splatnost_Obecna.Checked, 1, 2))
            ' The term is written even when Set_Tlacitka has disabled the field, so the last
            ' number entered is kept in the row.
            cm.Parameters.AddWithValue("@Splatnost", Me.TxtSplatnost.Value)
            cm.Parameters.AddWithValue("@TypFakturace", lFakturovatNa)
            cm.Parameters.AddWithValue("@DruhDokladu", CInt(lTypoDokladu))
            cm.Parameters.AddWithValue("@FakturaceDen", lFakturovatKDni)
            cm.Parameters.AddWithValue("@TypObdobi", cboIntervalFakturace.SelectedItem.DataValue)
            cm.Parameters.AddWithValue("@IDBonita", cboBonita.SelectedItem.DataValue)
            cm.Parameters.AddWithValue("@ID", Me.iIDPartner)
            cm.ExecuteNonQuery()
            ' The command is closed only after the UPDATE has run, and before the separate Partner
            ' writes begin.
            NETCore.Database.Close(cm)

            ' Each Partner setter is a separate write, so an exception part-way through leaves the
            ' earlier settings saved and the later ones not.
            If Me.Opt_UhradaDobropis_Hotove.Checked Then
                NETCore.Partneri.Partner.PaymentTypeCorrection(Me.iIDPartner) = Core.NETCore.Payments.Enums.PaymentTypes.Cash
            Else
                NETCore.Partneri.Partner.PaymentTypeCorrection(Me.iIDPartner) = Core.NETCore.Payments.Enums.PaymentTypes.BankTransfer
            End If

            NETCore.Partneri.Partner.RequireDeliveryConfirmation(Me.iIDPartner) = Me.chkDeliveryConfirmation.Checked

            NETCore.Partneri.Partner.ExcludeAutoFinisher(Me.iIDPartner) = Me.chkVypnoutAutomat.Checked

            NETCore.Partneri.Partner.AutoFinisherCreditOverloadBehavior(Me.iIDPartner, True) = Me.cboKreditOverloadBehavior.SelectedItem.DataValue

            NETCore.Partneri.Partner.AutoFinisherCashDocOverloadBehavior(Me.iIDPartner, True) = Me.cboParagonOverloadBehavior.SelectedItem.DataValue
            NETCore.Partneri.Partner.AutoFinisherCashInvoiceOverloadBehavior(Me.iIDPartner, True) = Me.cboInvoiceOverloadBehavior.SelectedItem.DataValue
            NETCore.Partneri.Partner.AutoFinisherCorrectionItemsBehavior(Me.iIDPartner, True) = Me.cboCorrectionItemsBehavior.SelectedItem.DataValue

            NETCore.Partneri.Partner.AutoFinisherAggregateSplitByDeliveryAddress(Me.iIDPartner) = Me.chkSplitByDeliveryAddress.Checked
            NETCore.Partneri.Partner.AutoFinisherAggregateSplitByTransport(Me.iIDPartner) = Me.chkSplitByTransport.Checked

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub



    ''' <summary>
    ''' Recomputes the enabled state from all three option groups each time, so any handler can call
    ''' it whichever option changed. A group with neither option checked keeps its previous state.
    ''' </summary>
    Private Sub Set_Tlacitka()

        ' při volbe splatnosti doba splatnosti
        If Opt_Splatnost_Individual.Checked = True Then
            TxtSplatnost.Enabled = True
            lblObecnaUhrada.Enabled = False
            lblObecnaUhrada.ForeColor = Color.Gray
        ElseIf Opt_Splatnost_Obecna.Checked = True Then
            TxtSplatnost.Enabled = False
            lblObecnaUhrada.Enabled = True
            lblObecnaUhrada.ForeColor = Color.Black
        End If

        ' při platbě v hotovosti splatnost bez nastavení
        If Opt_Uhrada_Hotove.Checked = True Then
            pn_TypSplatnosti.Enabled = False
            btnKredit.Enabled = False

            ' při fakturaci platbou převodem se nastavuje ihotove a splatnost během následujících dní
        ElseIf Opt_Uhrada_Prevodem.Checked = True Then
            pn_TypSplatnosti.Enabled = True
            btnKredit.Enabled = True
        End If



        ' The interval combo is enabled only for delivery-note invoicing.
        If Me.OptNaFakturu.Checked Then
            cboIntervalFakturace.Enabled = False

        ElseIf Me.OptNaDodaciList.Checked Then
            cboIntervalFakturace.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' The handlers only rerun Set_Tlacitka. Setting Checked in Nacist raises them whenever the
    ''' value changes, so the enabled state follows the loaded data without a separate call.
    ''' </summary>
    Private Sub Opt_Uhrada_Hotove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Uhrada_Hotove.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Uhrada_Prevodem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Uhrada_Prevodem.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Splatnost_Obecna_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Splatnost_Obecna.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Splatnost_Individual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Splatnost_Individual.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub OptNaFakturu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptNaFakturu.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub OptNaDodaciList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptNaDodaciList.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub optFakturaceMesicne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub optFakturaceTydne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub optFakturacedenne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Saving is driven by the base form's OnSaveForm event rather than by a button handler in this
    ''' class.
    ''' </summary>
    Private Sub frmSetFakturace_OnSaveForm() Handles MyBase.OnSaveForm
        Ulozit()
    End Sub

    ''' <summary>
    ''' The "get" button opens frmBonita modally. The list is then rebuilt, keeping the current
    ''' selection, or 0 when nothing is selected, so entries changed in the dialog appear.
    ''' </summary>
    Private Sub cboBonita_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboBonita.EditorButtonClick
        If e.Button.Key = "get" Then
            Dim frmBon As New frmBonita
            frmBon.ShowDialog()

            NETCore.Partneri.UI.ListOfBonita(cboBonita, If(cboBonita.SelectedItem Is Nothing, 0, cboBonita.SelectedItem.DataValue))
        End If
    End Sub

    Private Sub cboBonita_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBonita.ValueChanged

    End Sub

    ''' <summary>
    ''' Credit editing needs right 201002 in addition to opening this form. Only an OK result from
    ''' frmKredit refreshes the credit labels, through NacistKredit.
    ''' </summary>
    Private Sub NButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKredit.Click
        If Not NETCore.Users.AccessRightManager.OveritOpravneni(201002) Then Exit Sub
        Dim frmKr As New frmKredit(Me.iIDPartner)
        If frmKr.ShowDialog = Windows.Forms.DialogResult.OK Then
            NacistKredit()
        End If
    End Sub

    Private Sub cboIntervalFakturace_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIntervalFakturace.ValueChanged

    End Sub

    Private Sub ILabel11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ILabel11.Click

    End Sub

    Private Sub pnFakturace_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnFakturace.Paint

    End Sub
End Class
