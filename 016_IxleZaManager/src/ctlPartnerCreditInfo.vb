' Shows a partner's trade credit and how much of it is used, loading the figures on a background
' worker so the UI thread stays responsive. InitControl resets the labels, reads the partner's
' currency on the UI thread and starts the worker with the partner ID and currency ID. bg_DoWork
' fetches the credit state and converts the amounts when the partner's currency differs from the
' one returned by Currency.Currency.ID. bg_RunWorkerCompleted then fills the labels, the warning
' icon and both progress bars, or shows "?" when loading failed. The progress indicator is visible
' from the start of a load until its completion.
Imports Core.NETCore.WorldRegions
Imports IxleZa.Cross.CustomControls
Imports Core.Shared.WorldRegions
Public Class ctlPartnerCreditInfo
    ''' <summary>
    ''' Declared WithEvents, so when InitControl assigns a new instance, the DoWork and
    ''' RunWorkerCompleted handlers follow it.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Stays -1 until InitControl runs; bg_DoWork uses its own local copy taken from the worker
    ''' argument rather than this field.
    ''' </summary>
    Private iIDPartner As Integer = -1
    Private iIDPartnerCurrency As Integer = -1

    ''' <summary>
    ''' Nastavení plnění kolonek aktuálními daty o stavu kreditu
    ''' </summary>
    Public Sub InitControl(ByVal IDPartner As Integer)
        ' Nastavení BackgroundWorkera
        bg.WorkerSupportsCancellation = True
        bg.WorkerReportsProgress = True
        iIDPartner = IDPartner
        ' This is read on the UI thread before the worker starts and is passed to bg_DoWork to
        ' decide on conversion.
        iIDPartnerCurrency = Core.NETCore.Partneri.Partner.IDCurrency(IDPartner)

        ' Every currency label shows the same abbreviation, so the first is looked up once and
        ' copied to the other five.
        lblMena_1.Text = Core.NETCore.WorldRegions.Currency.Currency(iIDPartnerCurrency).Zkratka
        lblMena_2.Text = lblMena_1.Text
        lblMena_3.Text = lblMena_1.Text
        lblMena_4.Text = lblMena_1.Text
        lblMena_5.Text = lblMena_1.Text
        lblMena_6.Text = lblMena_1.Text

        ' The bars and warning stay hidden until a result arrives, so figures from a previous
        ' partner are never shown against the new one.
        picWarning.Visible = False
        pgAfter.Visible = False
        pgBefore.Visible = False

        lblCelkem.Text = Nothing
        lblVycerpany.Text = Nothing
        lblPoSplatnosti.Text = Nothing
        lblDodListy.Text = Nothing
        lblFaktury.Text = Nothing
        lblPoSplatnostiKredit.Text = Nothing

        ' IDs below 1 leave the control cleared, with no load and no indicator.
        If IDPartner < 1 Then
            Exit Sub
        End If
        ' A busy worker cannot be restarted, so cancellation is requested and a fresh worker takes
        ' its place; any completion still raised by the old worker no longer reaches these
        ' handlers.
        If bg.IsBusy Then
            bg.CancelAsync()
            bg = New System.ComponentModel.BackgroundWorker
            bg.WorkerSupportsCancellation = True
            bg.WorkerReportsProgress = True
        End If
        Application.DoEvents()
        ShowIndicator()
        ' Both IDs are passed in the argument so the worker thread needs no access to the fields
        ' or controls.
        bg.RunWorkerAsync(New Integer() {IDPartner, iIDPartnerCurrency})
    End Sub

#Region "BackgroundWorker"
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Try
            ' The order of the array must match the one built in InitControl: the partner ID
            ' first, then the currency ID.
            Dim args As Integer() = DirectCast(e.Argument, Integer())
            Dim iIDPartner As Integer = args(0)
            Dim iIDPartnerCurrency As Integer = args(1)
            Dim CreditInfo As InterfaceDefinition.RALMETECInformation.PartnerCreditInfo = Core.NETCore.Partneri.Kredit.StavKreditu(iIDPartner, True)
            Dim er As ExchangeRates.ExchnageRate

            If iIDPartnerCurrency <> Core.NETCore.WorldRegions.Currency.Currency.ID Then
                ' Partner je v jiné měně než Ixleza
                er = ExchangeRates.GetExchnageRate2(, iIDPartnerCurrency, iIDPartner)

                ' Přepočet obchodního kreditu
                With CreditInfo

                    ' The Divide flag picks the direction. With ExRate 25, an amount of 100
                    ' becomes 2500 when Divide is True and 4 when it is False.
                    If er.Divide Then
                        .CreditAfter *= er.ExRate
                        .CreditTotal *= er.ExRate
                        .DebstWOInvoice *= er.ExRate
                        .DebtsAfter *= er.ExRate
                        .DebtsBefore *= er.ExRate
                    Else
                        .CreditAfter /= er.ExRate
                        .CreditTotal /= er.ExRate
                        .DebstWOInvoice /= er.ExRate
                        .DebtsAfter /= er.ExRate
                        .DebtsBefore /= er.ExRate
                    End If

                End With
            End If

            ' Without conversion, the amounts are returned exactly as StavKreditu gave them.
            e.Result = CreditInfo

        Catch
            ' Any failure is reported as cancellation, which makes the completed handler take its
            ' "?" branch instead of reading a result.
            e.Result = Nothing
            e.Cancel = True
            Return
        End Try
    End Sub
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        If Not e.Cancelled Then
            ' Amounts are shown with no decimals, in groups of digits separated by spaces.
            Dim CreditInfo As InterfaceDefinition.RALMETECInformation.PartnerCreditInfo = e.Result

            ' Kredit
            lblCelkem.Text = Format(CreditInfo.CreditTotal, "# ### ##0")
            lblPoSplatnostiKredit.Text = Format(CreditInfo.CreditAfter, "# ### ##0")

            ' Vyčerpáno
            lblVycerpany.Text = Format(CreditInfo.DebtsBefore + CreditInfo.DebtsAfter + CreditInfo.DebstWOInvoice, "# ### ##0")
            lblPoSplatnosti.Text = Format(CreditInfo.DebtsAfter, "# ### ##0")
            lblFaktury.Text = Format(CreditInfo.DebtsAfter + CreditInfo.DebtsBefore, "# ### ##0")
            lblDodListy.Text = Format(CreditInfo.DebstWOInvoice, "# ### ##0")

            ' Total use is the debts before and after due date plus those without an invoice. For
            ' example, 60 + 30 + 20 = 110 against a credit of 100 shows the warning.
            If CreditInfo.DebtsBefore + CreditInfo.DebtsAfter + CreditInfo.DebstWOInvoice > CreditInfo.CreditTotal Then
                picWarning.Visible = True
            End If

            ' A second warning case compares overdue debts only with the credit allowed after due
            ' date. Either test alone is enough to show the icon.
            If CreditInfo.DebtsAfter > CreditInfo.CreditAfter Then
                picWarning.Visible = True
            End If

            ' Nastavení ProgressBar
            If CreditInfo.PercentageDebts <= 0 Then
                ' For zero or negative percentages, only the value is reset and the fill colours
                ' are left as they were. Values above 100 are capped at 100 and get the red fill.
                pgBefore.Value = 0
            ElseIf CreditInfo.PercentageDebts > 0 And CreditInfo.PercentageDebts <= 50 Then
                pgBefore.Value = CreditInfo.PercentageDebts
                pgBefore.FillAppearance.BackColor = Color.GreenYellow
                pgBefore.FillAppearance.BackColor2 = Color.LimeGreen
            ElseIf CreditInfo.PercentageDebts > 50 And CreditInfo.PercentageDebts <= 80 Then
                pgBefore.Value = CreditInfo.PercentageDebts
                pgBefore.FillAppearance.BackColor = Color.Coral
                pgBefore.FillAppearance.BackColor2 = Color.DarkOrange
            ElseIf CreditInfo.PercentageDebts > 80 And CreditInfo.PercentageDebts <= 100 Then
                pgBefore.Value = CreditInfo.PercentageDebts
                pgBefore.FillAppearance.BackColor = Color.Red
                pgBefore.FillAppearance.BackColor2 = Color.Crimson
            ElseIf CreditInfo.PercentageDebts > 100 Then
                pgBefore.Value = 100
                pgBefore.FillAppearance.BackColor = Color.Red
                pgBefore.FillAppearance.BackColor2 = Color.Crimson
            End If

            ' Nastavení ProgressBar
            If CreditInfo.PercentageDebtsAfter <= 0 Then
                ' This bar follows the same capping, but from 0 to 80 it uses the coral/orange
                ' fill rather than green.
                pgAfter.Value = 0
            ElseIf CreditInfo.PercentageDebtsAfter >= 0 And CreditInfo.PercentageDebtsAfter <= 50 Then
                pgAfter.Value = CreditInfo.PercentageDebtsAfter
                pgAfter.FillAppearance.BackColor = Color.Coral
                pgAfter.FillAppearance.BackColor2 = Color.DarkOrange
            ElseIf CreditInfo.PercentageDebtsAfter > 50 And CreditInfo.PercentageDebtsAfter <= 80 Then
                pgAfter.Value = CreditInfo.PercentageDebtsAfter
                pgAfter.FillAppearance.BackColor = Color.Coral
                pgAfter.FillAppearance.BackColor2 = Color.DarkOrange
            ElseIf CreditInfo.PercentageDebtsAfter > 80 And CreditInfo.PercentageDebtsAfter <= 100 Then
                pgAfter.Value = CreditInfo.PercentageDebtsAfter
                pgAfter.FillAppearance.BackColor = Color.Red
                pgAfter.FillAppearance.BackColor2 = Color.Crimson
            ElseIf CreditInfo.PercentageDebtsAfter > 100 Then
                pgAfter.Value = 100
                pgAfter.FillAppearance.BackColor = Color.Red
                pgAfter.FillAppearance.BackColor2 = Color.Crimson
            End If
        Else
            ' After a failed load, "?" is shown instead of leaving the labels blank.
            lblCelkem.Text = "?"
            lblPoSplatnostiKredit.Text = "?"

            lblVycerpany.Text = "?"
            lblPoSplatnosti.Text = "?"
            lblFaktury.Text = "?"
            lblDodListy.Text = "?"

            pgBefore.Value = 0
            pgAfter.Value = 0
        End If

        ' Both bars are shown on success and on failure.
        pgAfter.Visible = True
        pgBefore.Visible = True

        HideIndicator()
    End Sub
#End Region

    Private Sub ctlPartnerCreditInfo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The width is fixed at 115 pixels whenever the control is resized, while the height stays
        ' free.
        Me.Width = 115
    End Sub

    Private Sub ShowIndicator()
        imgProgress.Visible = True
    End Sub

    Private Sub HideIndicator()
        imgProgress.Visible = False
    End Sub
End Class
