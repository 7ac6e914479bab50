' Saves one receipt line that has no product (a row of DOKLADY_Polozky) by building a single
' UPDATE from the form's controls, and handles the form's small UI reactions. Ulozit overwrites
' the row iID. It links the row to either the invoice or the delivery-note column depending on
' iTypZobrazeni, and records in iUlozeniSelhalo whether the attempt failed. The unit and VAT
' pickers refill their combos from code lists, and the chosen unit sets the quantity editor's
' format and mask. ValidateForm rejects an empty name or a zero quantity.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports System.Math
Partial Public Class Polozka_Cenina
    Inherits IForm

    ''' <summary>
    ''' Reset to False at the start of each Ulozit and set True only when the update throws, so it
    ''' reflects the latest save attempt.
    ''' </summary>
    Private iUlozeniSelhalo As Boolean

    Private Sub btnCiselnikMJ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCiselnikMJ.Click
        Dim C As New Core.Ciselniky.Ciselnik
        ' GetCiselnik opens the unit list with the current unit preselected. A cn_ID of -1 means
        ' nothing was chosen, so the combo is left untouched; otherwise it is refilled with the
        ' chosen ID selected.
        Dim s As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(Enums.Ciselniky.MJednotky, Val(cboMJednotky.SelectedItem.DataValue), Me, "")
        If s.cn_ID <> -1 Then NETCore.Ciselniky.Ciselnik.FillList(Enums.Ciselniky.MJednotky, cboMJednotky, 1, s.cn_ID, False, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)
    End Sub
    ''' <summary>
    ''' Updates an existing row rather than inserting one. If no row has ID iID, the statement
    ''' matches nothing and no error is raised.
    ''' </summary>
    Private Sub Ulozit()
        iUlozeniSelhalo = False

        Dim Cmd As New Data.SqlClient.SqlCommand
        Cmd.Connection = Database.Connection
        Try

            Dim B As Boolean

            Dim s As String
            '----------- update ----------
            s = "UPDATE DOKLADY_Polozky SET "
            ' Only one parent column is written. For any other display type neither is set, and
            ' the row keeps whatever parent it had.
            If iTypZobrazeni = Doklady.Prijate.Enums.TypZobrazeniPolozek.Faktura Then
                s = s & "ID_Doklad=" & iIDDoklad & ", "
            ElseIf iTypZobrazeni = Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciList Then
                s = s & "ID_DodaciList=" & iIDDoklad & ", "
            End If

            ' A product ID of -1 and PrijmoutNaSklad=0 store the line as free text that does not
            ' go into stock.
            s = s & "ID_Produkt=-1, "
            s = s & "ID_DruhPohybu=" & Enums.Pohyby.Prijemka & ", "
            s = s & "ID_Typ=" & Enums.Typy_Dokladu.CenovaNezadano & ", "
            s = s & "PrijmoutNaSklad=0, "
            s = s & "Cizi_Nazev='" & Database.CorrectSQLString(CboSluzba.Text) & "', "
            s = s & "Cizi_Kod='', "
            ' In the unchecked branch prices pass through Abs, so a typed -50 is saved as 50. The
            ' quantity is stored as entered.
            If ChkMinusem.Checked = False Then
                s = s & "Mnozstvi_Prijem=" & cSQLnum(nmeMnozstvi.Value) & ", "
                s = s & "ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", "
                s = s & "Cena_MJ_Pult=0, "
                s = s & "Cena_MJ=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value)) & ", "
                s = s & "Cena_MJ_Cizi=" & cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
                s = s & "Cena_Celkem=" & cSQLnum(Math.Abs(nm_Cena_Celkem.Value)) & ", "
                s = s & "Cena_Celkem_Cizi=" & cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "
                s = s & "Sleva_Procenta=0, "
                s = s & "Sleva_Castka=0, "
                s = s & "Sleva_Castka_Cizi=0, "
                ' Discounts are fixed at zero, so every after-discount price equals its plain
                ' counterpart.
                s = s & "Cena_MJ_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value)) & ", "
                s = s & "Cena_MJ_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
                s = s & "Cena_Celkem_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_Celkem.Value)) & ", "
                s = s & "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "

                s = s & "Cena_MJ_Nakupni=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value)) & ", "
                ' The VAT amount is the gross minus the net, e.g. 121 - 100 = 21.
                s = s & "Cena_Celkem_DPH=" & cSQLnum(nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value) & ", "
                s = s & "Cena_Celkem_DPH_Cizi=" & cSQLnum(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_Celkem_Cizi.Value) & ", "
            Else '-----------------------------------------------+
                ' With "minus" checked the line becomes a deduction. Quantity is negated as
                ' entered, so 3 becomes -3 but -3 becomes 3. Prices are forced negative: 50 or -50
                ' both become -50.
                s = s & "Mnozstvi_Prijem=" & cSQLnum(nmeMnozstvi.Value * -1) & ", "
                s = s & "ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", "
                s = s & "Cena_MJ_Pult=0, "
                s = s & "Cena_MJ=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value) * -1) & ", "
                s = s & "Cena_MJ_Cizi=" & cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value) * -1) & ", "
                s = s & "Cena_Celkem=" & cSQLnum(Math.Abs(nm_Cena_Celkem.Value) * -1) & ", "
                s = s & "Cena_Celkem_Cizi=" & cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * -1) & ", "
                s = s & "Sleva_Procenta=0, "
                s = s & "Sleva_Castka=0, "
                s = s & "Sleva_Castka_Cizi=0, "
                s = s & "Cena_MJ_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value) * -1) & ", "
                s = s & "Cena_MJ_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value) * -1) & ", "
                s = s & "Cena_Celkem_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_Celkem.Value) * -1) & ", "
                s = s & "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * -1) & ", "
                s = s & "Cena_MJ_Nakupni=" & cSQLnum(Math.Abs(nm_Cena_MJ.Value) * -1) & ", "
                ' Abs before negation keeps the VAT negative whichever of gross or net is larger,
                ' e.g. |121 - 100| * -1 = -21.
                s = s & "Cena_Celkem_DPH=" & cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value) * -1) & ", "
                s = s & "Cena_Celkem_DPH_Cizi=" & cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_Celkem_Cizi.Value) * -1) & ", "
            End If
            s = s & "ID_Mena=" & iIDMenaCizi & ", "
            s = s & "ID_DPH=" & cboSazbaDPH.SelectedItem.DataValue & ", "
            s = s & "DPHSazba=" & cSQLnum(CDbl(nmDPHProcenta.Value)) & ", "
            ' The exchange rate is stored on each line next to its currency.
            s = s & "Kurz=" & cSQLnum(iKurz) & ", "
            s = s & "Poznamka='" & Database.CorrectSQLString(TxtPoznamka.Text) & "', "
            s = s & "AST_Zaloha_Dodano=0, "
            s = s & "Zaruka_Dny=0, "
            s = s & "Zaruka_Mesice=0, "
            s = s & "Zaruka_Roky=0, "
            ' The WHERE clause makes iID the only row this statement touches.
            s = s & "ID_Pripad=" & Me.AX_ObchodniPripad1.IDPripad & " WHERE ID = " & iID

            '---------------------- end update ----------------------

            Cmd.CommandText = s
            Cmd.ExecuteReader()

            If AddNewMode = True Then
                If ChkMinusem.Checked = True Then
                    B = True
                Else
                    B = False
                End If
            End If

        Catch ex As Exception
            ' Errors are reported and swallowed, with the flag set instead. Finally closes the
            ' command on both the success and failure paths.
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            iUlozeniSelhalo = True
        Finally
            Database.Close(Cmd)

        End Try
    End Sub

    Private Sub BtnCisDPH_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim C As New Core.Ciselniky.Ciselnik
        Dim s As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(Enums.Ciselniky.DPH, Val(cboSazbaDPH.SelectedItem.DataValue), Me, "")
        ' As with units, -1 means cancelled. Otherwise the VAT combo is refilled and the chosen
        ' rate selected.
        If s.cn_ID <> -1 Then Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, s.cn_ID)
    End Sub

    Private Sub CboMJednotky_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMJednotky.SelectionChanged
        Try
            ' Both settings are read from the unit list by the selected unit's ID, so the quantity
            ' editor follows the unit's own format and mask. Refresh redraws the editor with them.
            nmeMnozstvi.FormatString = NETCore.Ciselniky.Ciselnik.GetItem(cboMJednotky.SelectedItem.DataValue, Enums.MJednotky.FormatString)
            nmeMnozstvi.MaskInput = NETCore.Ciselniky.Ciselnik.GetItem(cboMJednotky.SelectedItem.DataValue, Enums.MJednotky.MaskInput)
            nmeMnozstvi.Refresh()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub AX_SerialNum1_event_ItemsCountChange(ByVal Items As Integer)
        Try
            ' The caption becomes the localized label plus the count, e.g. "(5)". Any failure here
            ' is silently ignored.
            TbMain.Tabs("VC").Text = Translator.LocalizedString(1228) & " (" & Items & ")"
        Catch : End Try
    End Sub

    Private Sub TxtPoznamka_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        ' The tab caption and colour show whether a note exists. Blank or whitespace-only text
        ' gives one caption in black; any other text gives another in crimson.
        If Trim(TxtPoznamka.Text) = "" Then
            TbPoznamka.Tabs("POZ").Text = Translator.LocalizedString(1230)
            TbPoznamka.Tabs("POZ").Appearance.ForeColor = System.Drawing.Color.Black
        Else
            TbPoznamka.Tabs("POZ").Text = Translator.LocalizedString(1229)
            TbPoznamka.Tabs("POZ").Appearance.ForeColor = System.Drawing.Color.Crimson
        End If
    End Sub
    Private Function ValidateForm() As Boolean
        ' Appending "" turns Nothing into an empty string. Each failed check shows a translated
        ' message, focuses the offending control and returns False, so only the first problem is
        ' reported.
        If Trim(CboSluzba.Text & "") = "" Then UI.MsgboxTranslated(1234, MsgBoxStyle.Information) : CboSluzba.Focus() : Return False
        If nmeMnozstvi.Value = 0 Then UI.MsgboxTranslated(1232, MsgBoxStyle.Information) : nmeMnozstvi.Focus() : nmeMnozstvi.SelectAll() : Return False
        Return True
    End Function


End Class
