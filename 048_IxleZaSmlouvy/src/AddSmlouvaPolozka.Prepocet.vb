' Recalculates a contract item's VAT split and totals from the gross amounts entered in foreign
' currency, converts them to domestic currency with the exchange rate, and handles the
' foreign-currency checkbox, the tax-date change and reposting. Prepocet2 reads the reduced and
' standard gross fields, derives base and VAT, converts every field, then sums according to the
' chosen price type. SetTlacitka shows or hides the domestic-currency fields and sets the currency
' captions. A tax-date change only raises the Preuctovani flag. Preuctovat later reposts the saved
' document and clears that flag.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore.Accounting
Imports Core.NETCore.Ciselniky
Imports Infragistics.Win.UltraWinEditors


Partial Public Class AddSmlouvaPolozka
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Runs only after the form has loaded. IsInPrepocet blocks re-entry while the fields are being
    ''' rewritten, and the Finally block always resets it.
    ''' </summary>
    Private Sub Prepocet2()
        If Loaded = False Or IsInPrepocet = True Then Exit Sub
        IsInPrepocet = True
        Try
            'Vytvareni spravnych hodnot v cizi mene podle sazeb
            nmZaklad_Snizena_Cizi.Value = nmCelkem_Snizena_Cizi.Value / (1 + (VAT.UI.DPHSazbaSnizena / 100))
            nmDPH_Snizena_Cizi.Value = nmCelkem_Snizena_Cizi.Value - nmZaklad_Snizena_Cizi.Value

            nmZaklad_Zakladni_Cizi.Value = nmCelkem_Zakladni_Cizi.Value / (1 + (VAT.UI.DPHSazbaZakladni / 100))
            nmDPH_Zakladni_Cizi.Value = nmCelkem_Zakladni_Cizi.Value - nmZaklad_Zakladni_Cizi.Value

            ' Divide decides whether nmKurz is multiplied or divided into the foreign amounts. For
            ' example, 100 foreign at rate 25 gives 2500 or 4.
            If Divide = False Then
                nmZaklad_Osvobozena.Value = nmZaklad_Osvobozena_Cizi.Value * nmKurz.Value

                nmZaklad_Snizena.Value = nmZaklad_Snizena_Cizi.Value * nmKurz.Value
                nmDPH_Snizena.Value = nmDPH_Snizena_Cizi.Value * nmKurz.Value
                nmCelkem_Snizena.Value = nmCelkem_Snizena_Cizi.Value * nmKurz.Value

                nmZaklad_Zakladni.Value = nmZaklad_Zakladni_Cizi.Value * nmKurz.Value
                nmDPH_Zakladni.Value = nmDPH_Zakladni_Cizi.Value * nmKurz.Value
                nmCelkem_Zakladni.Value = nmCelkem_Zakladni_Cizi.Value * nmKurz.Value

            Else
                nmZaklad_Osvobozena.Value = nmZaklad_Osvobozena_Cizi.Value / nmKurz.Value

                nmZaklad_Snizena.Value = nmZaklad_Snizena_Cizi.Value / nmKurz.Value
                nmDPH_Snizena.Value = nmDPH_Snizena_Cizi.Value / nmKurz.Value
                nmCelkem_Snizena.Value = nmCelkem_Snizena_Cizi.Value / nmKurz.Value

                nmZaklad_Zakladni.Value = nmZaklad_Zakladni_Cizi.Value / nmKurz.Value
                nmDPH_Zakladni.Value = nmDPH_Zakladni_Cizi.Value / nmKurz.Value
                nmCelkem_Zakladni.Value = nmCelkem_Zakladni_Cizi.Value / nmKurz.Value
            End If

            ' With prices including VAT, the total adds the exempt base to both gross amounts.
            ' With prices excluding VAT, it adds the three bases. Any other price type leaves both
            ' totals unchanged.
            Select Case CInt(cboTypCeny.SelectedItem.DataValue)
                Case Globals.eTypyCen.CenaSDPH
                    nmCelkem_Cizi.Value = nmZaklad_Osvobozena_Cizi.Value + nmCelkem_Snizena_Cizi.Value + nmCelkem_Zakladni_Cizi.Value
                    nmCelkem.Value = nmZaklad_Osvobozena.Value + nmCelkem_Snizena.Value + nmCelkem_Zakladni.Value

                Case Globals.eTypyCen.CenaBezDPH
                    nmCelkem_Cizi.Value = nmZaklad_Osvobozena_Cizi.Value + nmZaklad_Snizena_Cizi.Value + nmZaklad_Zakladni_Cizi.Value
                    nmCelkem.Value = nmZaklad_Osvobozena.Value + nmZaklad_Snizena.Value + nmZaklad_Zakladni.Value

            End Select

        Finally
            IsInPrepocet = False
        End Try
    End Sub

    ''' <summary>
    ''' SetTlacitka runs before the Loaded check, so visibility is also set while the form is
    ''' loading.
    ''' </summary>
    Private Sub chkCiziMena_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCiziMena.CheckedChanged
        SetTlacitka()
        If Loaded = False Then Exit Sub

        ' When foreign currency is switched off, CboMenaCizi is refilled through Ciselnik.FillList
        ' with the main trading currency setting passed in.
        If chkCiziMena.Checked = False Then
            Ciselnik.FillList(19, CboMenaCizi, 2, Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
        End If

    End Sub

    ''' <summary>
    ''' Every control toggled here follows chkCiziMena.Checked. Enabled is also cleared when hidden,
    ''' so the currency and rate inputs cannot be edited invisibly.
    ''' </summary>
    Private Sub SetTlacitka()
        If chkCiziMena.Checked = True Then
            CboMenaCizi.Enabled = True
            nmKurz.Enabled = True
            nmKurzDPH.Enabled = True

            CboMenaCizi.Visible = True
            nmKurz.Visible = True
            nmKurzDPH.Visible = True

            nmZaklad_Osvobozena.Visible = True
            nmZaklad_Snizena.Visible = True
            nmZaklad_Zakladni.Visible = True

            nmDPH_Snizena.Visible = True
            nmDPH_Zakladni.Visible = True

            nmCelkem_Snizena.Visible = True
            nmCelkem_Zakladni.Visible = True
            nmCelkem.Visible = True

            DomesticColumnLabel.Visible = True
            DomesticVatLabel.Visible = True
            DomesticBaseLabel.Visible = True
            ReducedRateLabel.Visible = True
            ReducedVatLabel.Visible = True
            ReducedTotalLabel.Visible = True
            ForeignTotalLabel.Visible = True

            lblMena1.Visible = True
            lblMena2.Visible = True
            lblMena3.Visible = True
            ForeignColumnLabel.Visible = True
            TotalLabel.Visible = True
            ExchangeRateLabel.Visible = True
        Else
            CboMenaCizi.Enabled = False
            nmKurz.Enabled = False
            nmKurzDPH.Enabled = False

            CboMenaCizi.Visible = False
            nmKurz.Visible = False
            nmKurzDPH.Visible = False

            nmZaklad_Osvobozena.Visible = False
            nmZaklad_Snizena.Visible = False
            nmZaklad_Zakladni.Visible = False

            nmDPH_Snizena.Visible = False
            nmDPH_Zakladni.Visible = False

            nmCelkem_Snizena.Visible = False
            nmCelkem_Zakladni.Visible = False
            nmCelkem.Visible = False

            DomesticColumnLabel.Visible = False
            DomesticVatLabel.Visible = False
            DomesticBaseLabel.Visible = False
            ReducedRateLabel.Visible = False
            ReducedVatLabel.Visible = False
            ReducedTotalLabel.Visible = False
            ForeignTotalLabel.Visible = False

            lblMena1.Visible = False
            lblMena2.Visible = False
            lblMena3.Visible = False
            ForeignColumnLabel.Visible = False
            TotalLabel.Visible = False
            ExchangeRateLabel.Visible = False

        End If

        ' The captions are refreshed in both branches. The foreign captions need an item selected
        ' in CboMenaCizi, because SelectedItem.DataValue is read directly.
        lblMena1.Text = Ciselnik.GetItem(Setting.SettingForMenaKurz.HlavniObchodniMena, 2)
        lblMena2.Text = lblMena1.Text
        lblMena3.Text = lblMena1.Text

        lblMenaCizi1.Text = Ciselnik.GetItem(CInt(CboMenaCizi.SelectedItem.DataValue), 2)
        lblMenaCizi2.Text = lblMenaCizi1.Text
        lblMenaCizi3.Text = lblMenaCizi1.Text
    End Sub

    Private Sub DT_ZdanPlneni_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DT_ZdanPlneni.ValueChanged
        NastavPreuctovani(True)
    End Sub

    ''' <summary>
    ''' Ignored before loading, so filling the tax date during setup does not mark the document for
    ''' reposting.
    ''' </summary>
    Private Sub NastavPreuctovani(ByVal Ano As Boolean)
        If Loaded = False Then Exit Sub
        Preuctovani = Ano
    End Sub

    ''' <summary>
    ''' Preuctovani is cleared even when nothing is reposted, either because the form has not loaded
    ''' or because the document is new.
    ''' </summary>
    Private Sub Preuctovat(ByVal ShowDialog As Boolean)
        Preuctovani = False
        If Loaded = False Then Exit Sub

        If AddNewMode = False Then
            ' OrElse skips the confirmation when ShowDialog is False. The order of the calls is
            ' ledger reposting first, then the VAT breakdown, then VAT accounting reposting.
            If Not ShowDialog OrElse Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(186), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Uctovani.PreuctovatDoklad(_documentId)
                VAT.UI.CleneniDPH_Doklad(_documentId)
                VAT.VATAccounting.PreuctovatDoklad(_documentId)
            End If
        End If
    End Sub


End Class
