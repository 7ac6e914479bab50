' Keeps a document item's price fields in step in two currencies: a foreign ("Cizi") set and a
' domestic set, linked by iKurz. Leaving an amount control recomputes the totals and discounts for
' that side, converts them to the other side, and then calls Prepocet_DPH for the tax-inclusive
' price. Prepocet_Cizi and Prepocet_Vlastni run only once Loaded is true. The item-level editors
' and lookups need the item saved first, so in add-new mode they ask to save it.
Imports Ixleza.Controls
Imports Core.CoreOld
Imports Core.Ciselniky
Imports Core.NETCore.Accounting
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win

Imports Core.NETCore.Accounting.VAT
Imports Core.NETCore.Accounting.VAT.UI
Imports Core.NETCore.Accounting.UI

Partial Public Class Polozka_Spotreba
    Inherits Ixleza.Controls.IForm

#Region "Variables"

#End Region

#Region "Prepocty"

    ''' <summary>
    ''' Foreign prices drive the domestic ones. The total, the discount amount and the
    ''' after-discount prices are always rebuilt from quantity, unit price and discount percent, so
    ''' a typed value in those fields is overwritten.
    ''' </summary>
    Private Sub Prepocet_Cizi()
        ' An exception stops the update where it is raised and is swallowed, so later fields keep
        ' their previous values.
        Try
            If Not Loaded Then Exit Sub
            ' Example: quantity 4, unit price 25 and discount 10 give a total of 100, a unit price
            ' after discount of 22.5, a total after discount of 90 and a discount amount of 10.
            nm_Cena_Celkem_Cizi.Value = nmeMnozstvi.Value * nm_Cena_MJ_Cizi.Value
            nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_Cizi.Value - ((nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Cena_PoSleve_Cizi.Value = nm_Cena_Celkem_Cizi.Value - ((nm_Cena_Celkem_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Sleva_Castka_Cizi.Value = nm_Cena_Celkem_Cizi.Value - nm_Cena_PoSleve_Cizi.Value
            ' iDivide picks the direction of the rate. When it is false, domestic = foreign ×
            ' iKurz (with iKurz 25, 90 becomes 2250). When it is true, domestic = foreign / iKurz.
            If Not iDivide Then
                nm_Cena_MJ.Value = nm_Cena_MJ_Cizi.Value * iKurz
                nm_Cena_Celkem.Value = nm_Cena_Celkem_Cizi.Value * iKurz
                nm_Sleva_Castka.Value = nm_Sleva_Castka_Cizi.Value * iKurz
                nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ_PoSleve_Cizi.Value * iKurz
                nm_Cena_PoSleve.Value = nm_Cena_PoSleve_Cizi.Value * iKurz
            Else
                nm_Cena_MJ.Value = nm_Cena_MJ_Cizi.Value / iKurz
                nm_Cena_Celkem.Value = nm_Cena_Celkem_Cizi.Value / iKurz
                nm_Sleva_Castka.Value = nm_Sleva_Castka_Cizi.Value / iKurz
                nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ_PoSleve_Cizi.Value / iKurz
                nm_Cena_PoSleve.Value = nm_Cena_PoSleve_Cizi.Value / iKurz
            End If
            Prepocet_DPH()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The tax is always computed from the foreign after-discount price, and only its Celkem is
    ''' used; the domestic value is converted from it the same way as in Prepocet_Cizi. It has no
    ''' Loaded check and no Try of its own.
    ''' </summary>
    Private Sub Prepocet_DPH()
        Dim iDPH As structure_DPH = NUMERIC_DPH_Vypocet(nm_Cena_PoSleve_Cizi.Value, nmDPHProcenta.Value)
        nm_Cena_PoSleve_SDPH_Cizi.Value = iDPH.Celkem
        If Not iDivide Then
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value * iKurz
        Else
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value / iKurz
        End If
    End Sub

    ''' <summary>
    ''' Does the same starting from domestic prices, converting to foreign the inverse way, and
    ''' then refreshes the VAT-inclusive fields.
    ''' </summary>
    Private Sub Prepocet_Vlastni()
        Try
            If Not Loaded Then Exit Sub
            nm_Cena_Celkem.Value = nmeMnozstvi.Value * nm_Cena_MJ.Value
            nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ.Value - ((nm_Cena_MJ.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Cena_PoSleve.Value = nm_Cena_Celkem.Value - ((nm_Cena_Celkem.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Sleva_Castka.Value = nm_Cena_Celkem.Value - nm_Cena_PoSleve.Value
            ' The conversion is the inverse of Prepocet_Cizi: with iDivide false the domestic
            ' value is divided by iKurz, and with it true it is multiplied.
            If Not iDivide Then
                nm_Cena_MJ_Cizi.Value = nm_Cena_MJ.Value / iKurz
                nm_Cena_Celkem_Cizi.Value = nm_Cena_Celkem.Value / iKurz
                nm_Sleva_Castka_Cizi.Value = nm_Sleva_Castka.Value / iKurz
                nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_PoSleve.Value / iKurz
                nm_Cena_PoSleve_Cizi.Value = nm_Cena_PoSleve.Value / iKurz
            Else
                nm_Cena_MJ_Cizi.Value = nm_Cena_MJ.Value * iKurz
                nm_Cena_Celkem_Cizi.Value = nm_Cena_Celkem.Value * iKurz
                nm_Sleva_Castka_Cizi.Value = nm_Sleva_Castka.Value * iKurz
                nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_PoSleve.Value * iKurz
                nm_Cena_PoSleve_Cizi.Value = nm_Cena_PoSleve.Value * iKurz
            End If
            Prepocet_DPH()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Form Events"


    Private Sub cboSazbaDPH_ValueChanged(sender As Object, e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Not Loaded Then Exit Sub
        ' Setting nmDPHProcenta also raises its ValueChanged handler, so Prepocet_DPH can run
        ' twice; the repeat gives the same result.
        nmDPHProcenta.Value = GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDKontakt)
        Prepocet_DPH()
    End Sub

    ''' <summary>
    ''' These handlers are wired to Leave, not ValueChanged, so recalculation happens when focus
    ''' moves off the control. A foreign-side control or the discount percent calls Prepocet_Cizi.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(sender As Object, e As System.EventArgs) Handles nmeMnozstvi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_Cizi_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Sleva_Procenta_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Sleva_Procenta.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    ''' <summary>
    ''' Domestic-side controls recalculate starting from the domestic unit price through
    ''' Prepocet_Vlastni.
    ''' </summary>
    Private Sub nm_Cena_MJ_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_Celkem_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_Celkem.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Sleva_Castka_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Sleva_Castka.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_PoSleve_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub

#End Region

#Region ""

    Private Sub BtnPredkontace_Click(sender As Object, e As System.EventArgs) Handles BtnPredkontace.Click
        ' An unsaved item must be saved before its breakdown can be edited. If the user declines,
        ' nothing opens; if they accept, Ulozit runs and the form leaves add-new mode.
        If AddNewMode Then
            If MsgboxTranslated(869, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Ulozit()
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If
        EditPredkontace_PolozkaDokladu(iID)
    End Sub

    Private Sub BtnCleneniDPH_Click(sender As Object, e As System.EventArgs) Handles BtnCleneniDPH.Click
        ' Same save-first rule as the other button, with its own prompt.
        If AddNewMode Then
            If MsgboxTranslated(870, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Ulozit()
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If
        EditCleneniDPH_PolozkaDokladu(iID)
    End Sub

    ''' <summary>
    ''' Catches percent changes from code as well, such as the rate lookup in
    ''' cboSazbaDPH_ValueChanged.
    ''' </summary>
    Private Sub nmDPHProcenta_ValueChanged(sender As Object, e As System.EventArgs) Handles nmDPHProcenta.ValueChanged
        Prepocet_DPH()
    End Sub


    Private Sub CboSluzba_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboSluzba.EditorButtonClick
        Dim myCiselnik As Ciselnik
        Dim iMyCnt As structure_CntrResponse

        Select Case e.Button.Key
            Case "Get"
                myCiselnik = New Ciselnik
                iMyCnt = Ciselnik.GetCiselnik(201, -1, Me, "")
                ' A cn_ID of -1 is treated as nothing chosen. Otherwise the list is reloaded,
                ' passing the returned ID.
                If iMyCnt.cn_ID <> -1 Then
                    Core.NETCore.Ciselniky.Ciselnik.FillList(201, CboSluzba, 1, iMyCnt.cn_ID, False, " ", enums_CntrSortType.Default, enums_CntrSortOrder.Ascending)
                End If
        End Select
    End Sub

    Private Sub cboMJednotky_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboMJednotky.EditorButtonClick
        Dim myCiselnik As Ciselnik
        Dim iMyCnt As structure_CntrResponse

        Select Case e.Button.Key
            Case "Get"
                myCiselnik = New Ciselnik
                ' The current selection is passed through Val and CInt, so a non-numeric value
                ' becomes 0.
                iMyCnt = Ciselnik.GetCiselnik(20, CInt(Val(cboMJednotky.SelectedItem.DataValue)), Me, "")
                If iMyCnt.cn_ID <> -1 Then
                    Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, iMyCnt.cn_ID, False, " ", enums_CntrSortType.Default, enums_CntrSortOrder.Ascending)
                End If
        End Select
    End Sub

    Private Sub NForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Turning Enter into Tab moves focus on, which fires the Leave handlers and so the
                ' recalculation.
                SendKeys.Send("{TAB}")
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            Case Keys.S
                ' Only Ctrl+S without Alt confirms; a plain S key falls through unhandled.
                If e.Control = True And e.Alt = False Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
        End Select
    End Sub

#End Region


End Class
