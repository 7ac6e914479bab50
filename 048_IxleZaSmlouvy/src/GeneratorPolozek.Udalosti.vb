' Dialog for generating items: it keeps a period selector, a currency selector and a set of VAT
' amount fields in step, and it validates input before generating. Option and checkbox handlers
' call SetTlacitka, which enables the numeric box for the chosen period and shows or hides the
' home-currency columns. Amount and rate handlers call Prepocet, which works forward from tax
' bases to VAT and totals. Edits to a gross total call Prepocet2, which works backward from totals
' to bases. Both recalculations share the Loaded flag and the IsInPrepocet flag. Because they
' write into fields whose own handlers call the other method, IsInPrepocet stops that re-entry.
Partial Public Class GeneratorPolozek
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Declared here so SetTlacitka can show or hide these labels together with the home-currency
    ''' fields.
    ''' </summary>
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    Public WithEvents Label10 As Ixleza.Controls.ILabel

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        ' An empty variable-symbol box stops generation. A translated message is shown, focus
        ' returns to the box, and the dialog stays open.
        If Len(TxtVarSymbol.Text) = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(100900187, MsgBoxStyle.Information)
            TxtVarSymbol.Focus()
            Exit Sub
        End If

        start()

        ' Reached only after start() returns without throwing, so the caller sees OK only once
        ' generation has run.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Public Sub SetTlacitka()
        ' The period options are treated as mutually exclusive, so each branch enables one period
        ' box and disables the other four. If no option is checked, the enabled states are left as
        ' they were.
        If OptDen.Checked = True Then
            nmDen.Enabled = True
            nmTyden.Enabled = False
            nmMesic.Enabled = False
            nmKvartal.Enabled = False
            nmRok.Enabled = False
        ElseIf OptTyden.Checked = True Then
            nmDen.Enabled = False
            nmTyden.Enabled = True
            nmMesic.Enabled = False
            nmKvartal.Enabled = False
            nmRok.Enabled = False
        ElseIf OptMesic.Checked = True Then
            nmDen.Enabled = False
            nmTyden.Enabled = False
            nmMesic.Enabled = True
            nmKvartal.Enabled = False
            nmRok.Enabled = False
        ElseIf OptKvartal.Checked = True Then
            nmDen.Enabled = False
            nmTyden.Enabled = False
            nmMesic.Enabled = False
            nmKvartal.Enabled = True
            nmRok.Enabled = False
        ElseIf OptRok.Checked = True Then
            nmDen.Enabled = False
            nmTyden.Enabled = False
            nmMesic.Enabled = False
            nmKvartal.Enabled = False
            nmRok.Enabled = True
        End If

        If ChkVs.Checked = True Then
            nmVSNext.Enabled = True
        Else
            nmVSNext.Enabled = False
        End If

        ' Foreign currency on: the currency combo and both rates become usable, and the
        ' home-currency copies of bases, VAT and totals appear with their labels. Off: all of them
        ' are hidden and disabled, so only the foreign-currency columns remain.
        If chkCiziMena.Checked = True Then
            CboMenaCizi.Enabled = True
            ExchangeRate.Enabled = True
            ExchangeRateVat.Enabled = True

            CboMenaCizi.Visible = True
            ExchangeRate.Visible = True
            ExchangeRateVat.Visible = True
            nmZaklad_Osvobozena.Visible = True
            nmZaklad_Snizena.Visible = True
            nmZaklad_Zakladni.Visible = True
            nmDPH_Snizena.Visible = True
            StandardVat.Visible = True
            nmCelkem_Snizena.Visible = True
            nmCelkem_Zakladni.Visible = True
            nmCelkem.Visible = True

            Label14.Visible = True

            Label22.Visible = True
            Label3.Visible = True
            Label4.Visible = True
            Label5.Visible = True
            Label62.Visible = True
            Label7.Visible = True

            lblMena1.Visible = True
            lblMena2.Visible = True
            lblMena3.Visible = True

            Label10.Visible = True
            Label11.Visible = True
            Label12.Visible = True


        Else
            CboMenaCizi.Enabled = False
            ExchangeRate.Enabled = False
            ExchangeRateVat.Enabled = False

            CboMenaCizi.Visible = False
            ExchangeRate.Visible = False
            ExchangeRateVat.Visible = False
            nmZaklad_Osvobozena.Visible = False
            nmZaklad_Snizena.Visible = False
            nmZaklad_Zakladni.Visible = False
            nmDPH_Snizena.Visible = False
            StandardVat.Visible = False
            nmCelkem_Snizena.Visible = False
            nmCelkem_Zakladni.Visible = False
            nmCelkem.Visible = False

            Label14.Visible = False

            Label22.Visible = False
            Label3.Visible = False
            Label4.Visible = False
            Label5.Visible = False
            Label62.Visible = False
            Label7.Visible = False

            lblMena1.Visible = False
            lblMena2.Visible = False
            lblMena3.Visible = False

            Label10.Visible = False
            Label11.Visible = False
            Label12.Visible = False
        End If

        ' Currency captions are filled only after loading and only when a numeric currency code is
        ' selected. Otherwise the labels keep their earlier text.
        If Loaded = False OrElse CboMenaCizi.SelectedItem Is Nothing Then Exit Sub
        If Not IsNumeric(CboMenaCizi.SelectedItem.DataValue) Then Exit Sub

        ' The lblMena labels show the main business currency and the lblMenaCizi labels show the
        ' selected one, each read from the code list by its numeric key.
        lblMena1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, 2)
        lblMena2.Text = lblMena1.Text
        lblMena3.Text = lblMena1.Text

        lblMenaCizi1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(CboMenaCizi.SelectedItem.DataValue), 2)
        lblMenaCizi2.Text = lblMenaCizi1.Text
        lblMenaCizi3.Text = lblMenaCizi1.Text
    End Sub

    Private Sub OptDen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptDen.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptTyden_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptTyden.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptMesic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptMesic.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptKvartal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptKvartal.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptRok_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptRok.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub ChkVs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkVs.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptZavazek_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptZavazek.CheckedChanged
        Prepocet()
    End Sub

    Private Sub OptPohledavka_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptPohledavka.CheckedChanged
        Prepocet()
    End Sub

    ''' <summary>
    ''' No Handles clause, so this runs only if it is attached elsewhere.
    ''' </summary>
    Private Sub nmCastkaCizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Prepocet()
    End Sub

    Private Sub nmKurz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExchangeRate.ValueChanged
        Prepocet()
    End Sub

    Private Sub nmZaklad_Osvobozena_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmZaklad_Osvobozena_Cizi.ValueChanged
        Prepocet()
    End Sub

    Private Sub nmZaklad_Snizena_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmZaklad_Snizena_Cizi.ValueChanged
        Prepocet()
    End Sub

    Private Sub nmZaklad_Zakladni_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmZaklad_Zakladni_Cizi.ValueChanged
        Prepocet()
    End Sub

    Private Sub CboMenaCizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMenaCizi.ValueChanged
        If Loaded = False Then Exit Sub
        ' Choosing the main business currency means no conversion, so both rates are set to 1. For
        ' any other currency, only ExchangeRate is looked up for foreign payments, and
        ' ExchangeRateVat keeps its value.
        If CboMenaCizi.SelectedItem.DataValue = Core.Setting.SettingForMenaKurz.HlavniObchodniMena Then
            ExchangeRate.Value = 1.0
            ExchangeRateVat.Value = 1.0
        Else
            ' Assigning ExchangeRate raises nmKurz_ValueChanged, which runs Prepocet once. The
            ' explicit call below runs it again after the rate is final, then SetTlacitka updates
            ' the captions.
            ExchangeRate.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Zahraniční_platby, CInt(CboMenaCizi.SelectedItem.DataValue), -1).exRate
        End If
        Prepocet()
        SetTlacitka()
    End Sub

    Private Sub cboTypCeny_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypCeny.ValueChanged
        Prepocet()
    End Sub

    Private Sub nmCelkem_Zakladni_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmCelkem_Zakladni_Cizi.ValueChanged
        Prepocet2()
        Prepocet2()
    End Sub

    Private Sub nmCelkem_Snizena_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmCelkem_Snizena_Cizi.ValueChanged
        Prepocet2()
        Prepocet2()
    End Sub

    Private Sub Prepocet()
        ' Or evaluates both operands, but both are plain flags. The guard also blocks the
        ' ValueChanged events raised by this method's own assignments. Without it, setting
        ' nmCelkem_Snizena_Cizi would start Prepocet2, which would write the bases back.
        If Loaded = False Or IsInPrepocet Then Exit Sub
        IsInPrepocet = True
        Try

            ' Each rate band goes through NUMERIC_DPH_Vypocet with its base. The total is VAT
            ' amount plus base as returned.
            Dim DPH As Core.CoreOld.structure_DPH = Core.CoreOld.NUMERIC_DPH_Vypocet(CDbl(nmZaklad_Snizena_Cizi.Value), CInt(Core.NETCore.Accounting.VAT.UI.DPHSazbaSnizena))
            nmDPH_Snizena_Cizi.Value = DPH.DPHCastka
            nmCelkem_Snizena_Cizi.Value = DPH.DPHCastka + DPH.DPHZaklad

            DPH = Core.CoreOld.NUMERIC_DPH_Vypocet(CDbl(nmZaklad_Zakladni_Cizi.Value), CInt(Core.NETCore.Accounting.VAT.UI.DPHSazbaZakladni))
            nmDPH_Zakladni_Cizi.Value = DPH.DPHCastka
            nmCelkem_Zakladni_Cizi.Value = DPH.DPHCastka + DPH.DPHZaklad

            ' Home-currency fields are the foreign ones times ExchangeRate. Example: a base of 100
            ' at rate 25 gives 2500. ExchangeRateVat is not used in either recalculation.
            nmZaklad_Osvobozena.Value = nmZaklad_Osvobozena_Cizi.Value * ExchangeRate.Value
            nmZaklad_Snizena.Value = nmZaklad_Snizena_Cizi.Value * ExchangeRate.Value
            nmDPH_Snizena.Value = nmDPH_Snizena_Cizi.Value * ExchangeRate.Value
            nmCelkem_Snizena.Value = nmCelkem_Snizena_Cizi.Value * ExchangeRate.Value
            nmZaklad_Zakladni.Value = nmZaklad_Zakladni_Cizi.Value * ExchangeRate.Value
            StandardVat.Value = nmDPH_Zakladni_Cizi.Value * ExchangeRate.Value
            nmCelkem_Zakladni.Value = nmCelkem_Zakladni_Cizi.Value * ExchangeRate.Value

            ' Price type 0 sums exempt base plus the gross totals of both bands. Type 1 sums the
            ' three net bases. Any other value leaves both grand totals unchanged.
            Select Case CInt(cboTypCeny.SelectedItem.DataValue)
                Case 0
                    nmCelkem_Cizi.Value = nmZaklad_Osvobozena_Cizi.Value + nmCelkem_Snizena_Cizi.Value + nmCelkem_Zakladni_Cizi.Value
                    nmCelkem.Value = nmZaklad_Osvobozena.Value + nmCelkem_Snizena.Value + nmCelkem_Zakladni.Value
                Case 1
                    nmCelkem_Cizi.Value = nmZaklad_Osvobozena_Cizi.Value + nmZaklad_Snizena_Cizi.Value + nmZaklad_Zakladni_Cizi.Value
                    nmCelkem.Value = nmZaklad_Osvobozena.Value + nmZaklad_Snizena.Value + nmZaklad_Zakladni.Value
            End Select

        Finally
            IsInPrepocet = False
        End Try
    End Sub

    Private Sub Prepocet2()
        If Loaded = False Or IsInPrepocet Then Exit Sub
        IsInPrepocet = True
        Try

            ' Reverse calculation from a gross total. Example: with a rate of 21, a total of 121
            ' gives a base of 121 / 1.21 = 100 and a VAT amount of 121 − 100 = 21.
            nmZaklad_Snizena_Cizi.Value = nmCelkem_Snizena_Cizi.Value / (1 + Core.NETCore.Accounting.VAT.UI.DPHSazbaSnizena / 100)
            nmDPH_Snizena_Cizi.Value = nmCelkem_Snizena_Cizi.Value - nmZaklad_Snizena_Cizi.Value
            nmZaklad_Zakladni_Cizi.Value = nmCelkem_Zakladni_Cizi.Value / (1 + Core.NETCore.Accounting.VAT.UI.DPHSazbaZakladni / 100)
            nmDPH_Zakladni_Cizi.Value = nmCelkem_Zakladni_Cizi.Value - nmZaklad_Zakladni_Cizi.Value

            ' From here on it matches Prepocet: foreign values are converted with ExchangeRate and
            ' the grand totals are chosen by price type.
            nmZaklad_Osvobozena.Value = nmZaklad_Osvobozena_Cizi.Value * ExchangeRate.Value
            nmZaklad_Snizena.Value = nmZaklad_Snizena_Cizi.Value * ExchangeRate.Value
            nmDPH_Snizena.Value = nmDPH_Snizena_Cizi.Value * ExchangeRate.Value
            nmCelkem_Snizena.Value = nmCelkem_Snizena_Cizi.Value * ExchangeRate.Value
            nmZaklad_Zakladni.Value = nmZaklad_Zakladni_Cizi.Value * ExchangeRate.Value
            StandardVat.Value = nmDPH_Zakladni_Cizi.Value * ExchangeRate.Value
            nmCelkem_Zakladni.Value = nmCelkem_Zakladni_Cizi.Value * ExchangeRate.Value

            Select Case CInt(cboTypCeny.SelectedItem.DataValue)
                Case 0
                    nmCelkem_Cizi.Value = nmZaklad_Osvobozena_Cizi.Value + nmCelkem_Snizena_Cizi.Value + nmCelkem_Zakladni_Cizi.Value
                    nmCelkem.Value = nmZaklad_Osvobozena.Value + nmCelkem_Snizena.Value + nmCelkem_Zakladni.Value
                Case 1
                    nmCelkem_Cizi.Value = nmZaklad_Osvobozena_Cizi.Value + nmZaklad_Snizena_Cizi.Value + nmZaklad_Zakladni_Cizi.Value
                    nmCelkem.Value = nmZaklad_Osvobozena.Value + nmZaklad_Snizena.Value + nmZaklad_Zakladni.Value
            End Select

        Finally
            IsInPrepocet = False
        End Try
    End Sub

    Private Sub chkCiziMena_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCiziMena.CheckedChanged
        SetTlacitka()
        If Loaded = False Then Exit Sub
        ' Turning foreign currency off refills the currency combo from code list 19 with the main
        ' business currency preselected. SetTlacitka has already run above, so this refill happens
        ' while the fields are hidden.
        If chkCiziMena.Checked = False Then Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMenaCizi, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
    End Sub

End Class
