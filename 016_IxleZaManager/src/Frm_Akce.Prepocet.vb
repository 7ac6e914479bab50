' Implements the price and quantity side of the action form, keeping the list price, discount
' percentages, net and gross prices and margin labels consistent while the user edits any one of
' them. Each ValueChanged handler recomputes the dependent controls. A shared RecountInProgress
' flag stops the writes from re-entering the recount handlers, and iLoaded keeps handlers idle
' until the form is loaded. iPrepocetDPH1 records which field the user pressed last, so only that
' gross field is converted back to net. ValidateForm then checks stock, order-size multiples and
' margin permissions before the action is accepted.
Imports Core.NETCore.Database
Imports Core.NETCore.Audit
Imports Core.NETCore.Produkty.Enums
Imports IxleZa.Cross
Imports Ixleza.Controls
Imports Core.NETcore.eMail

Partial Public Class Frm_Akce
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Returns False at the first failed rule, after telling the user why, and True otherwise. The
    ''' stock and multiple checks apply only to the stock card type or when no type is set (-1). The
    ''' margin checks read the percentages already shown in the labels, so VypocetMarze must have
    ''' run for the current price.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        ' zpracovat pozadavek
        If iIDTypKarty = TypKarty.Sklad Or iIDTypKarty = -1 Then

            ' kontrola zda nebudeme vydávat více než máme
            If nmVydat.Value > nm_Skladem.Value Then
                ' If the user accepts, the shortfall moves into the order quantity. For example,
                ' issue 10 with 6 in stock gives order 4, issue 6 and requirement 10. If the user
                ' declines, validation fails.
                If UI.MsgboxTranslated("Nelze vydat větší množství než je právě skladem. Přejete si cyhbějící množství objednat?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    UpdateValueInProgress = True
                    nm_Objednat.Value = nmVydat.Value - nm_Skladem.Value
                    nmVydat.Value = nm_Skladem.Value
                    nmPozadavek.Value = nmVydat.Value + nm_Objednat.Value
                    UpdateValueInProgress = False
                    ' The quantity writes above also fire Prepocet through its Handles clause.
                    ' This explicit call recalculates the prices once more with the final
                    ' quantities.
                    Prepocet(New Object, EventArgs.Empty)
                Else
                    Return False
                End If
            End If

            ' Both values are scaled by 1000 so the multiple test uses integer Mod with three
            ' decimal places. Requirement 2.5 with minimum 0.5 gives 2500 Mod 500 = 0 and passes,
            ' while 2.3 gives 300 and fails.
            Dim i As Integer = nmPozadavek.Value * 1000
            Dim b As Integer = Core.NETCore.Produkty.Skupina.MinimumOrderSize(iIDProdukt) * 1000
            Dim m As Double = i Mod b
            If nmPozadavek.Value > 0 And m <> 0 Then
                UI.MsgboxTranslated("Požadované množství k odeslání musí být násobkem čísla: " & Format(Core.NETCore.Produkty.Skupina.MinimumOrderSize(iIDProdukt), "#0.00") & ". ")
                Return False
            End If

            ' The same multiple rule is applied separately to the quantity to order.
            i = nm_Objednat.Value * 1000
            b = Core.NETCore.Produkty.Skupina.MinimumOrderSize(iIDProdukt) * 1000
            m = i Mod b
            If nm_Objednat.Value > 0 And m <> 0 Then
                UI.MsgboxTranslated("Požadované množství musí být násobkem čísla: " & Format(Core.NETCore.Produkty.Skupina.MinimumOrderSize(iIDProdukt), "#0.00") & ". ")
                Return False
            End If
        End If

        ' A reservation needs a non-zero requested quantity.
        If nmPozadavek.Value = 0 And OptRezervace.Checked Then
            UI.MsgboxTranslated("Není nastaveno požadované množství. Rezervaci nelze provést.", MsgBoxStyle.Information)
            Return False
        End If

        ' kontrola ceny prodejni
        If Not ZakladniCena.CenaAkcniNastavena Then
            ' pokud nemam akci a nemam manualni sleva povolit, jinak get defaultni cena
            If Not ZakladniCena.CenaIndividualniVypnoutMinMarzi Then
                ' Three tiers are checked in turn: below minimum margin, below reference margin,
                ' and a negative margin (below purchase price). Each tier needs its own permission
                ' in PriceAccess, and the first missing permission blocks the sale.
                If cSysnum(lblMarze.Text) < cSysnum(lblMarzeMinimalni.Text) AndAlso Not PriceAccess.HasEditPriceUnderMin Then
                    UI.MsgboxTranslated("Nemáte oprávnění k prodeji pod minimální marži.", MsgBoxStyle.Information)
                    Return False
                End If

                If cSysnum(lblMarze.Text) < cSysnum(lblMarzeReferencni.Text) AndAlso Not PriceAccess.HasEditPriceUnderRef Then
                    UI.MsgboxTranslated("Nemáte oprávnění k prodeji pod referenční marži marži.", MsgBoxStyle.Information)
                    Return False
                End If

                If cSysnum(lblMarze.Text) < 0 Then
                    If Not PriceAccess.HasEditPriceUnderSellPrice Then
                        UI.MsgboxTranslated("Nemáte oprávnění k prodeji pod nákupní cenu.", MsgBoxStyle.Information)
                        Return False
                    End If
                End If
            Else
                ' cena je nizsi pod zakladni a vypnuta ochrana minimalni marze
                If nmeCenaPoSleve_ZaMJ.Value < ZakladniCena.CenaProdejniCizi Then
                    ' With the individual-price flag set, the tiers are checked only when the
                    ' discounted unit price falls below CenaProdejniCizi. Any price at or above it
                    ' passes regardless of margin.
                    If cSysnum(lblMarze.Text) < cSysnum(lblMarzeMinimalni.Text) AndAlso Not PriceAccess.HasEditPriceUnderMin Then
                        UI.MsgboxTranslated("Zákazník má nastavenou individuální cenu. Tuto cenu nelze snížit. Nemáte oprávnění k prodeji pod minimální marži.", MsgBoxStyle.Information)
                        Return False
                    End If

                    If cSysnum(lblMarze.Text) < cSysnum(lblMarzeReferencni.Text) AndAlso Not PriceAccess.HasEditPriceUnderRef Then
                        UI.MsgboxTranslated("Zákazník má nastavenou individuální cenu. Tuto cenu nelze snížit. Nemáte oprávnění k prodeji pod referenční marži marži.", MsgBoxStyle.Information)
                        Return False
                    End If

                    If cSysnum(lblMarze.Text) < 0 AndAlso Not PriceAccess.HasEditPriceUnderSellPrice Then
                        UI.MsgboxTranslated("Zákazník má nastavenou individuální cenu. Tuto cenu nelze snížit. Nemáte oprávnění k prodeji pod nákupní cenu.", MsgBoxStyle.Information)
                        Return False
                    End If
                End If
            End If

        Else
            ' v pripade akční ceny se kontroluje pouze cena vs akcni cena autoriti rule
            If nmeCenaPoSleve_ZaMJ.Value < ZakladniCena.CenaAkcniCizi Then
                ' pokud nemam akci a nemam manualni sleva povolit, jinak get defaultni cena
                If Not ZakladniCena.CenaIndividualniVypnoutMinMarzi Then
                    ' When an action price is set, margin is checked only if the discounted unit
                    ' price is below the action price. The branch structure then repeats the
                    ' non-action checks.
                    If cSysnum(lblMarze.Text) < cSysnum(lblMarzeMinimalni.Text) AndAlso Not PriceAccess.HasEditPriceUnderMin Then
                        UI.MsgboxTranslated("Nemáte oprávnění k prodeji pod minimální marži.", MsgBoxStyle.Information)
                        Return False
                    End If

                    If cSysnum(lblMarze.Text) < cSysnum(lblMarzeReferencni.Text) AndAlso Not PriceAccess.HasEditPriceUnderRef Then
                        UI.MsgboxTranslated("Nemáte oprávnění k prodeji pod referenční marži marži.", MsgBoxStyle.Information)
                        Return False
                    End If

                    If cSysnum(lblMarze.Text) < 0 Then
                        If Not PriceAccess.HasEditPriceUnderSellPrice Then
                            UI.MsgboxTranslated("Nemáte oprávnění k prodeji pod nákupní cenu.", MsgBoxStyle.Information)
                            Return False
                        End If
                    End If
                Else
                    ' cena je nizsi pod zakladni a vypnuta ochrana minimalni marze
                    If nmeCenaPoSleve_ZaMJ.Value < ZakladniCena.CenaProdejniCizi Then
                        ' Same as the non-action individual-price branch: the tiers apply only
                        ' when the price is also below CenaProdejniCizi.
                        If cSysnum(lblMarze.Text) < cSysnum(lblMarzeMinimalni.Text) AndAlso Not PriceAccess.HasEditPriceUnderMin Then
                            UI.MsgboxTranslated("Zákazník má nastavenou individuální cenu. Tuto cenu nelze snížit. Nemáte oprávnění k prodeji pod minimální marži.", MsgBoxStyle.Information)
                            Return False
                        End If

                        If cSysnum(lblMarze.Text) < cSysnum(lblMarzeReferencni.Text) AndAlso Not PriceAccess.HasEditPriceUnderRef Then
                            UI.MsgboxTranslated("Zákazník má nastavenou individuální cenu. Tuto cenu nelze snížit. Nemáte oprávnění k prodeji pod referenční marži marži.", MsgBoxStyle.Information)
                            Return False
                        End If

                        If cSysnum(lblMarze.Text) < 0 AndAlso Not PriceAccess.HasEditPriceUnderSellPrice Then
                            UI.MsgboxTranslated("Zákazník má nastavenou individuální cenu. Tuto cenu nelze snížit. Nemáte oprávnění k prodeji pod nákupní cenu.", MsgBoxStyle.Information)
                            Return False
                        End If
                    End If
                End If
            End If
        End If

        Return True
    End Function

    ' prepocet
    Public Sub Prepocet(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmVydat.ValueChanged, nmPozadavek.ValueChanged, nm_Objednat.ValueChanged

        ' Quantity changes during form loading are ignored. The flag also stops re-entry while
        ' this handler's own writes raise further ValueChanged events.
        If Not iLoaded Then Exit Sub
        If RecountInProgress Then Exit Sub
        RecountInProgress = True

        Try
            ' Unit price after discount = list price minus list/100 × (base + extra discount).
            ' List 200 with 10% + 5% gives 170, and with quantity 3 the totals are 600 and 510, a
            ' discount amount of 90. The writes to the total and discount controls trigger
            ' VypocetDPH through their own handlers. Margin is not recomputed here.
            nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
            nmeCenaPoSleve_ZaMJ.Value = nmeCenaMJ_Pult.Value - ((nmeCenaMJ_Pult.Value / 100) * (nmeSlevaProc.Value + nm_SlevaProcenta_Dalsi.Value))
            nmeCenaPoSleve_Celkem.Value = nmeCenaPoSleve_ZaMJ.Value * nmPozadavek.Value
            nmeSlevaCastka.Value = nmeCenaCelkem_Pult.Value - nmeCenaPoSleve_Celkem.Value
        Catch ex As Exception

        End Try

        ' Reached even after a swallowed exception, so the flag is always cleared.
        RecountInProgress = False
    End Sub

    ''' <summary>
    ''' Same forward calculation as Prepocet, but it also runs before loading completes.
    ''' VypocetMarze in Finally refreshes the margin even if a calculation throws.
    ''' </summary>
    Private Sub nmeSlevaProc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeSlevaProc.ValueChanged
        If RecountInProgress Then Exit Sub
        RecountInProgress = True
        Try
            nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
            nmeCenaPoSleve_ZaMJ.Value = nmeCenaMJ_Pult.Value - ((nmeCenaMJ_Pult.Value / 100) * (nmeSlevaProc.Value + nm_SlevaProcenta_Dalsi.Value))
            nmeCenaPoSleve_Celkem.Value = nmeCenaPoSleve_ZaMJ.Value * nmPozadavek.Value
            nmeSlevaCastka.Value = nmeCenaCelkem_Pult.Value - nmeCenaPoSleve_Celkem.Value
        Catch ex As Exception

        Finally
            ' vypocet marze
            VypocetMarze()
        End Try
        RecountInProgress = False
        ' The gross values are refreshed only after the flag is cleared and the form is loaded.
        If iLoaded Then VypocetDPH()
    End Sub

    ''' <summary>
    ''' Mirrors the base-discount handler for the extra discount percentage.
    ''' </summary>
    Private Sub nm_SlevaProcenta_Dalsi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_SlevaProcenta_Dalsi.ValueChanged
        If RecountInProgress Then Exit Sub
        RecountInProgress = True
        Try
            nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
            nmeCenaPoSleve_ZaMJ.Value = nmeCenaMJ_Pult.Value - ((nmeCenaMJ_Pult.Value / 100) * (nmeSlevaProc.Value + nm_SlevaProcenta_Dalsi.Value))
            nmeCenaPoSleve_Celkem.Value = nmeCenaPoSleve_ZaMJ.Value * nmPozadavek.Value
            nmeSlevaCastka.Value = nmeCenaCelkem_Pult.Value - nmeCenaPoSleve_Celkem.Value
        Catch ex As Exception

        Finally
            ' vypocet marze
            VypocetMarze()
        End Try
        RecountInProgress = False
        If iLoaded Then VypocetDPH()
    End Sub

    ''' <summary>
    ''' Works in reverse: the typed unit price determines the extra discount, and the base discount
    ''' stays fixed. List 200, price 170 and base 10 give (100/200) × 30 − 10 = 5%.
    ''' </summary>
    Private Sub nmeCenaPoSleve_ZaMJ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeCenaPoSleve_ZaMJ.ValueChanged
        If RecountInProgress Then Exit Sub
        RecountInProgress = True
        Try
            nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
            ' A zero list price would divide by zero, so the extra discount is left unchanged in
            ' that case.
            If nmeCenaMJ_Pult.Value <> 0 Then
                nm_SlevaProcenta_Dalsi.Value = ((100 / nmeCenaMJ_Pult.Value) * (nmeCenaMJ_Pult.Value - nmeCenaPoSleve_ZaMJ.Value)) - nmeSlevaProc.Value
            End If
            nmeCenaPoSleve_Celkem.Value = nmeCenaPoSleve_ZaMJ.Value * nmPozadavek.Value
            nmeSlevaCastka.Value = nmeCenaCelkem_Pult.Value - nmeCenaPoSleve_Celkem.Value
        Catch ex As Exception
        Finally
            ' vypocet marze
            VypocetMarze()
        End Try
        RecountInProgress = False

    End Sub

    ''' <summary>
    ''' Runs only when the user last pressed the gross unit price field (mode 2). The net price is
    ''' derived from the gross price, e.g. 121 at rate 21 gives 100. That write then drives the
    ''' discount recalculation through the net price handler. In other modes, the gross values
    ''' written by VypocetDPH do not flow back.
    ''' </summary>
    Private Sub nmeCenaPoSleve_ZaMJ_DPH_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nmeCenaPoSleve_ZaMJ_DPH.ValueChanged
        Select Case iPrepocetDPH1
            Case 2
                ' recalc from DPH
                nmeCenaPoSleve_ZaMJ.Value = nmeCenaPoSleve_ZaMJ_DPH.Value / (1 + (iDPHSazba / 100))
        End Select
    End Sub

    ''' <summary>
    ''' Margin here is markup on purchase price: (sale − purchase) / purchase × 100. Purchase 100
    ''' and sale 125 give 25.00. The amount label multiplies the unit difference by order plus issue
    ''' quantity.
    ''' </summary>
    Private Sub VypocetMarze()
        Try
            ' vypocet marze
            Dim NC As Double = nmNakupniCena.Value
            Dim CP As Double = nmeCenaPoSleve_ZaMJ.Value

            ' A zero or negative purchase price would make the percentage meaningless, so both
            ' labels show "?".
            If NC <= 0 Then
                ' nulova nakupni cena
                lblMarze.Text = "?"
                lblMarzeCastka.Text = "?"
            Else
                Dim marze As Double = (100 / NC) * (CP - NC)
                lblMarze.Text = Format(marze, "#0.00")
                lblMarzeCastka.Text = Format((CP - NC) * (nm_Objednat.Value + nmVydat.Value), "#0.00")

                ' Colours the percentage red when it is below the minimum margin shown in
                ' lblMarzeMinimalni.
                If marze < cSysnum(lblMarzeMinimalni.Text) Then
                    lblMarze.Appearance.ForeColor = System.Drawing.Color.Crimson
                Else
                    lblMarze.Appearance.ForeColor = System.Drawing.Color.Black
                End If
            End If
        Catch ex As Exception
            ' nelze spocitat marzi
        End Try
    End Sub

    ''' <summary>
    ''' Only refreshes the button state, and only after loading.
    ''' </summary>
    Private Sub ChkNeuctovat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkNeuctovat.CheckedChanged
        If iLoaded Then
            Set_Tlacitka()
        End If
    End Sub

    Private Sub chkZobrazitNC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkZobrazitNC.CheckedChanged
        If iLoaded Then
            Set_Tlacitka()
        End If
    End Sub

    ''' <summary>
    ''' A list price change updates only the gross values. Discounted prices are not recomputed
    ''' here.
    ''' </summary>
    Private Sub nmeCenaMJ_Pult_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeCenaMJ_Pult.ValueChanged
        If iLoaded Then VypocetDPH()
    End Sub

    ''' <summary>
    ''' Converts net values to gross with iDPHSazba as a percentage. The totals use order plus issue
    ''' quantity, not nmPozadavek.
    ''' </summary>
    Private Sub VypocetDPH()
        nmeCenaMJ_Pult_DPH.Value = nmeCenaMJ_Pult.Value * (1 + (iDPHSazba / 100))
        nmeCenaCelkem_Pult_DPH.Value = (nmeCenaMJ_Pult.Value * (nm_Objednat.Value + nmVydat.Value)) * (1 + (iDPHSazba / 100))
        nmeSlevaCastka_DPH.Value = nmeSlevaCastka.Value * (1 + (iDPHSazba / 100))

        Select Case Core.NETCore.Localization.CountryOptions.O().DocumentsCountryModel
            ' For the RS model, the gross total is computed from the net unit price times quantity
            ' times the rate.
            Case Core.Config.Global.Enums.CountryModel.RS
                ' cena MJ po sleve s DPH
                nmeCenaPoSleve_ZaMJ_DPH.Value = nmeCenaPoSleve_ZaMJ.Value * (1 + (iDPHSazba / 100))
                ' celková cena po slevě
                nmeCenaPoSleve_Celkem_DPH.Value = (nmeCenaPoSleve_ZaMJ.Value * (nm_Objednat.Value + nmVydat.Value)) * (1 + (iDPHSazba / 100))
            ' Otherwise the gross total multiplies the gross unit value already stored in its
            ' control. Any rounding that control applies therefore carries into the total.
            Case Else
                ' cena MJ po sleve s DPH
                nmeCenaPoSleve_ZaMJ_DPH.Value = nmeCenaPoSleve_ZaMJ.Value * (1 + (iDPHSazba / 100))
                ' celková cena po slevě
                nmeCenaPoSleve_Celkem_DPH.Value = nmeCenaPoSleve_ZaMJ_DPH.Value * (nm_Objednat.Value + nmVydat.Value)
        End Select
    End Sub

    Private Sub nmeCenaCelkem_Pult_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeCenaCelkem_Pult.ValueChanged
        If iLoaded Then VypocetDPH()
    End Sub

    Private Sub nmeSlevaCastka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeSlevaCastka.ValueChanged
        If iLoaded Then VypocetDPH()
    End Sub

    ''' <summary>
    ''' VypocetDPH runs before the re-entry guard, so gross values follow the net total even when
    ''' the change came from another recount.
    ''' </summary>
    Private Sub nmeCenaPoSleve_Celkem_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nmeCenaPoSleve_Celkem.ValueChanged
        If iLoaded Then
            VypocetDPH()
            If RecountInProgress Then Exit Sub
            RecountInProgress = True
            Try
                nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
                ' Back-derives the unit price from the typed total, then the extra discount from
                ' that price. Exceptions are swallowed, and VypocetMarze still runs in Finally.
                nmeCenaPoSleve_ZaMJ.Value = nmeCenaPoSleve_Celkem.Value / nmPozadavek.Value
                nm_SlevaProcenta_Dalsi.Value = ((100 / nmeCenaMJ_Pult.Value) * (nmeCenaMJ_Pult.Value - nmeCenaPoSleve_ZaMJ.Value)) - nmeSlevaProc.Value
                nmeSlevaCastka.Value = nmeCenaCelkem_Pult.Value - nmeCenaPoSleve_Celkem.Value

            Catch ex As Exception

            Finally
                ' vypocet marze
                VypocetMarze()
            End Try
            RecountInProgress = False
        End If
    End Sub

    ''' <summary>
    ''' Mode 3 only: the net total is derived from the gross total. That write then runs the net
    ''' total handler's back-calculation.
    ''' </summary>
    Private Sub nmeCenaPoSleve_Celkem_DPH_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nmeCenaPoSleve_Celkem_DPH.ValueChanged
        Select Case iPrepocetDPH1
            Case 3
                nmeCenaPoSleve_Celkem.Value = nmeCenaPoSleve_Celkem_DPH.Value / (1 + (iDPHSazba / 100))
        End Select
    End Sub

    Private Sub btnPriceHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPriceHistory.Click
        ' Shows the price history for this product and partner, starting from the current
        ' discounted unit price. The dialog is modal and disposed afterwards.
        Using fm As New frmItemPriceHistory(iIDProdukt, iIDPartner, nmeCenaPoSleve_ZaMJ.Value)
            fm.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' All the option handlers below only refresh the button state once the form is loaded.
    ''' </summary>
    Private Sub OptRezervace_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptRezervace.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub optZpracovat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optZpracovat.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub optOzveSe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOzveSe.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub optNB_VysokaCena_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNB_VysokaCenab.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub optNB_NeniSkladem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNB_NeniSklademb.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Clearing the finished-reservation option resets the reservation deadline to tomorrow at the
    ''' current hour, minute 0.
    ''' </summary>
    Private Sub OptRezervaceUkoncena_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptRezervaceUkoncena.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()

        If iLoaded AndAlso OptRezervaceUkoncena.Checked = False Then
            dtRezervace.Value = Now.AddDays(1)
            nmRezervaceHodiny.Value = Now.Hour
            nmRezervaceMinuty.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Pressing a net-side field selects mode 1. Neither gross handler reacts in this mode, so
    ''' gross values written by VypocetDPH are not converted back.
    ''' </summary>
    Private Sub nmeCenaPoSleve_ZaMJ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles nmeCenaPoSleve_ZaMJ.MouseDown, nm_SlevaProcenta_Dalsi.MouseDown, nmeCenaPoSleve_Celkem.MouseDown
        iPrepocetDPH1 = 1
    End Sub

    ''' <summary>
    ''' Mode 2 lets edits to the gross unit price drive the net unit price.
    ''' </summary>
    Private Sub nmeCenaPoSleve_ZaMJ_DPH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles nmeCenaPoSleve_ZaMJ_DPH.Click, nmeCenaPoSleve_ZaMJ_DPH.MouseDown
        iPrepocetDPH1 = 2
    End Sub

    ''' <summary>
    ''' Mode 3 lets edits to the gross total drive the net total.
    ''' </summary>
    Private Sub nmeCenaPoSleve_Celkem_DPH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles nmeCenaPoSleve_Celkem_DPH.Click, nmeCenaPoSleve_Celkem_DPH.MouseDown
        iPrepocetDPH1 = 3
    End Sub

    ''' <summary>
    ''' Applies the same three margin permission tiers as ValidateForm, with no action-price or
    ''' individual-price exceptions, before saving.
    ''' </summary>
    Private Sub btnSetPevna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPevna.Click
        ' kontrola ceny prodejni
        If cSysnum(lblMarze.Text) < cSysnum(lblMarzeMinimalni.Text) AndAlso Not PriceAccess.HasEditPriceUnderMin Then
            UI.MsgboxTranslated("Nemáte oprávnění k prodeji pod minimální marži.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If cSysnum(lblMarze.Text) < cSysnum(lblMarzeReferencni.Text) AndAlso Not PriceAccess.HasEditPriceUnderRef Then
            UI.MsgboxTranslated("Nemáte oprávnění k prodeji pod referenční marži marži.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If cSysnum(lblMarze.Text) < 0 AndAlso Not PriceAccess.HasEditPriceUnderSellPrice Then
            UI.MsgboxTranslated("Nemáte oprávnění k prodeji pod nákupní cenu.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Stores the current discounted unit price as the special price for this product and
        ' partner.
        Core.NETcore.Ceny.Prodejni.ZvlastniCenik.Save(iIDProdukt, iIDPartner, nmeCenaPoSleve_ZaMJ.Value, False)
        UI.MsgboxTranslated("Zvláštní cena pro zákazníka je nastavená. (ochrana minimální marže zůstává zapnutá)", MsgBoxStyle.Information)
    End Sub
End Class
