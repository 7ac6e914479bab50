' Keeps the form's line-item price fields consistent. When a Cizi price field loses focus,
' Prepocet_Cizi rebuilds the other Cizi prices from either the unit price or the total, converts
' them into the plain fields using iKurz, and then calls Prepocet_DPH to refresh both
' VAT-inclusive totals. Every value is rounded to RoundDigits, and later values are built from
' fields already rounded, so the order of assignments affects the results.
Imports Core.NETCore.Doklady.Prijate.UI
Imports Core.NETCore.Accounting.VAT.UI

Partial Public Class Import_CarKod
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Selects the source field for Prepocet_Cizi: Kus starts from the unit price, Celkem from the
    ''' line total.
    ''' </summary>
    Enum DruhVypoctuPolozek
        Kus = 1
        Celkem = 2
    End Enum

    ''' <summary>
    ''' Trace for Kus: unit price 10, quantity 3, discount 20 % and surcharges 5 give total 30,
    ''' discounted unit 8, discounted total 8*3+5 = 29 and discount amount 30-24 = 6. Surcharges are
    ''' added to the discounted total but not to the discount amount.
    ''' </summary>
    Private Sub Prepocet_Cizi(druh As DruhVypoctuPolozek)
        Try
            ' Nothing is recalculated until Loaded is set.
            If Not Loaded Then Return

            If druh = DruhVypoctuPolozek.Kus Then
                'prepocet z JEDNOTKOVE CENA
                nm_Cena_MJ_Cizi.Value = Math.Round(nm_Cena_MJ_Cizi.Value, RoundDigits)
                nm_Cena_Celkem_Cizi.Value = Math.Round(nm_Cena_MJ_Cizi.Value * nmMnozstvi.Value, RoundDigits)
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Round(nm_Cena_MJ_Cizi.Value - ((nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value), RoundDigits)
                nm_Cena_PoSleve_Cizi.Value = Math.Round((nm_Cena_MJ_PoSleve_Cizi.Value * nmMnozstvi.Value) + nmPriplatkyCizi.Value, RoundDigits)
                nm_Sleva_Castka_Cizi.Value = Math.Round(nm_Cena_Celkem_Cizi.Value - (nm_Cena_MJ_PoSleve_Cizi.Value * nmMnozstvi.Value), RoundDigits)
            ElseIf druh = DruhVypoctuPolozek.Celkem Then
                'prepocet z CELKEM
                nm_Cena_MJ_Cizi.Value = Math.Round(nm_Cena_Celkem_Cizi.Value / nmMnozstvi.Value, RoundDigits)
                ' Here the unit price has just been derived from the entered total divided by
                ' quantity. The remaining steps repeat the Kus formulas on that rounded unit price
                ' and leave the entered total unchanged.
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Round(nm_Cena_MJ_Cizi.Value - ((nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value), RoundDigits)
                nm_Cena_PoSleve_Cizi.Value = Math.Round((nm_Cena_MJ_PoSleve_Cizi.Value * nmMnozstvi.Value) + nmPriplatkyCizi.Value, RoundDigits)
                nm_Sleva_Castka_Cizi.Value = Math.Round(nm_Cena_Celkem_Cizi.Value - (nm_Cena_MJ_PoSleve_Cizi.Value * nmMnozstvi.Value), RoundDigits)
            End If

            ' Divide sets the conversion direction: when False the Cizi values are multiplied by
            ' iKurz, otherwise divided. With iKurz 25 and the trace above, the unit price becomes
            ' 250, the total 750, the discounted unit 200, the discounted total 200*3+125 = 725
            ' and the discount 150.
            If Divide = False Then
                'JEDNOTKOVET CENA
                nmPriplatky.Value = Math.Round(nmPriplatkyCizi.Value * iKurz, RoundDigits)
                nm_Cena_MJ.Value = Math.Round(nm_Cena_MJ_Cizi.Value * iKurz, RoundDigits)

                'CELKEM
                nm_Cena_Celkem.Value = Math.Round(nm_Cena_MJ.Value * nmMnozstvi.Value, RoundDigits)

                'CENA JEDNOTKA PO SLEVE
                nm_Cena_MJ_PoSleve.Value = Math.Round(nm_Cena_MJ_PoSleve_Cizi.Value * iKurz, RoundDigits)

                'CELKEM PO SLEVE
                nm_Cena_PoSleve.Value = Math.Round(nm_Cena_MJ_PoSleve.Value * nmMnozstvi.Value + nmPriplatky.Value, RoundDigits)

                'SLEVA
                nm_Sleva_Castka.Value = Math.Round(nm_Cena_Celkem.Value - (nm_Cena_MJ_PoSleve.Value * nmMnozstvi.Value), RoundDigits)
            Else
                'JEDNOTKOVET CENA
                nmPriplatky.Value = Math.Round(nmPriplatkyCizi.Value / iKurz, RoundDigits)
                nm_Cena_MJ.Value = Math.Round(nm_Cena_MJ_Cizi.Value / iKurz, RoundDigits)

                'CELKEM
                nm_Cena_Celkem.Value = Math.Round(nm_Cena_MJ.Value * nmMnozstvi.Value, RoundDigits)

                'CENA JEDNOTKA PO SLEVE
                nm_Cena_MJ_PoSleve.Value = Math.Round(nm_Cena_MJ_PoSleve_Cizi.Value / iKurz, RoundDigits)

                'CELKEM PO SLEVE
                nm_Cena_PoSleve.Value = Math.Round(nm_Cena_MJ_PoSleve.Value * nmMnozstvi.Value + nmPriplatky.Value, RoundDigits)

                'SLEVA
                nm_Sleva_Castka.Value = Math.Round(nm_Cena_Celkem.Value - (nm_Cena_MJ_PoSleve.Value * nmMnozstvi.Value), RoundDigits)
            End If

            ' VAT comes last because it reads both discounted totals set above.
            Prepocet_DPH()

        Catch ex As Exception
            ' Any exception goes to the shared handler together with this method's identity, so it
            ' does not propagate to the event source.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Computes the VAT-inclusive totals for both currencies from the discounted totals and
    ''' nmDPHProcenta. It has no Loaded check or error handling of its own.
    ''' </summary>
    Private Sub Prepocet_DPH()
        Dim dph As Core.CoreOld.structure_DPH

        dph = Core.CoreOld.NUMERIC_DPH_Vypocet(nm_Cena_PoSleve_Cizi.Value, nmDPHProcenta.Value)
        nm_Cena_PoSleve_SDPH_Cizi.Value = Math.Round(dph.Celkem, RoundDigits)

        dph = Core.CoreOld.NUMERIC_DPH_Vypocet(nm_Cena_PoSleve.Value, nmDPHProcenta.Value)
        nm_Cena_PoSleve_SDPH.Value = Math.Round(dph.Celkem, RoundDigits)
    End Sub

    Private Sub Prepocet_Vlastni()
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboSazbaDPH_ValueChanged(sender As Object, e As EventArgs) Handles cboSazbaDPH.ValueChanged
        If Loaded = False Then Exit Sub
        ' The percentage is looked up from the selected item's value and iIDKontakt. Only the VAT
        ' totals are recomputed, because prices before VAT do not depend on the rate.
        nmDPHProcenta.Value = GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDKontakt)
        Prepocet_DPH()
    End Sub

    Private Sub nmeMnozstvi_ValueChanged(sender As Object, e As EventArgs)
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Cena_MJ_Cizi_ValueChanged(sender As Object, e As EventArgs) Handles nm_Cena_MJ_Cizi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    ''' <summary>
    ''' Leaving this field is the only path that recalculates from the total.
    ''' </summary>
    Private Sub nm_Cena_Celkem_Cizi_ValueChanged(sender As Object, e As EventArgs) Handles nm_Cena_Celkem_Cizi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Celkem)
    End Sub

    Private Sub nm_Sleva_Procenta_ValueChanged(sender As Object, e As EventArgs) Handles nm_Sleva_Procenta.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_ValueChanged(sender As Object, e As EventArgs) Handles nm_Sleva_Castka_Cizi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_ValueChanged(sender As Object, e As EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_ValueChanged(sender As Object, e As EventArgs) Handles nm_Cena_PoSleve_Cizi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Cena_MJ_ValueChanged(sender As Object, e As EventArgs) Handles nm_Cena_MJ.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_Celkem_ValueChanged(sender As Object, e As EventArgs) Handles nm_Cena_Celkem.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Sleva_Castka_ValueChanged(sender As Object, e As EventArgs) Handles nm_Sleva_Castka.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_ValueChanged(sender As Object, e As EventArgs) Handles nm_Cena_MJ_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_PoSleve_ValueChanged(sender As Object, e As EventArgs) Handles nm_Cena_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub
End Class
