' Loads one item row from DOKLADY_Polozky by iID and fills the form's item controls. Dropdowns for
' service, unit and VAT rate are filled first, and then given the row's values. Numeric fields
' show magnitudes only, and ChkMinusem carries the quantity's sign. After the reader closes,
' Prepocet_DPH runs, and the six exchange-rate labels get the same text.
Imports System.Data.SqlClient
Imports Ixleza.Controls

Partial Public Class Polozka_Ostatni
    Inherits Ixleza.Controls.IForm

    Private Sub Nacist()
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Dim record As SqlDataReader = Nothing
        Try
            ' NOLOCK reads without waiting on locks held by other transactions.
            cmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iID)
            record = cmd.ExecuteReader()

            ' If no row matches, every control is left untouched, but the code after the Try still
            ' runs.
            If record.Read Then
                Core.NETCore.Ciselniky.Ciselnik.FillList(201, CboSluzba, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                ' Appending "" turns a database NULL into an empty string, so Trim and Val never
                ' see DBNull.
                CboSluzba.Text = Trim(record.Item("Cizi_Nazev") & "")
                ' In add-new mode the row's ID_DPH is ignored. The rate is either the one for
                ' value 0 or the configured default.
                If AddNewMode Then
                    If iJeBezDPH Then
                        Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Core.NETCore.Accounting.VAT.UI.GetDPHIDByValue(0))
                    Else
                        Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)
                    End If
                Else
                    Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, CInt(Val(record.Item("ID_DPH") & "")))
                End If
                ' Only the magnitude is shown, so a stored -3 displays as 3, and the sign goes to
                ' ChkMinusem below.
                nmeMnozstvi.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Mnozstvi_Prijem") & "")))
                Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, CInt(Val(record.Item("ID_MJednotka") & "")), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                If AddNewMode = False Then
                    ' A zero or negative stored quantity checks ChkMinusem, and only a positive
                    ' one clears it.
                    If Val(record.Item("Mnozstvi_Prijem") & "") > 0 Then
                        ChkMinusem.Checked = False
                    Else
                        ChkMinusem.Checked = True
                    End If
                Else
                    ' A new item takes its sign from iJeDobropis instead of the stored quantity.
                    If iJeDobropis Then
                        ChkMinusem.Checked = True
                    Else
                        ChkMinusem.Checked = False
                    End If
                End If

                nm_Cena_MJ.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Cena_MJ") & "")))
                nm_Cena_MJ_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Cena_MJ_Cizi") & "")))
                nm_Cena_Celkem.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Cena_Celkem") & "")))
                nm_Cena_Celkem_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Cena_Celkem_Cizi") & "")))

                nm_Sleva_Procenta.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Sleva_Procenta") & "")))
                nm_Sleva_Castka.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Sleva_Castka") & "")))
                nm_Sleva_Castka_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Sleva_Castka_Cizi") & "")))

                nm_Cena_MJ_PoSleve.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Cena_MJ_PoSleve") & "")))
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Cena_MJ_PoSleve_Cizi") & "")))
                nm_Cena_PoSleve.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Cena_Celkem_PoSleve") & "")))
                nm_Cena_PoSleve_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum((record.Item("Cena_Celkem_PoSleve_Cizi") & "")))

                If Val(record.Item("PrijmutoNaSklad") & "") = 1 Then
                End If

                Set_Zaruka()
                TxtPoznamka.Text = Trim(record.Item("Poznamka") & "")
                AX_ObchodniPripad1.IDPripad = CInt(Val(record.Item("ID_Pripad") & ""))
            End If
        Catch ex As Exception
            ' Errors are reported, not rethrown, so the rest of Nacist still runs.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Closes the reader and command on every path, including failures.
            Core.NETCore.Database.Close(record, cmd)
        End Try

        Prepocet_DPH()

        ' The rate is shown to four decimals, so 25.5 becomes "kurz : 25.5000".
        LblKurz_1.Text = "kurz : " & Format(iKurz, "#0.0000") & " (" & Translator.LocalizedString(1227) & ") "

        LblKurz_2.Text = LblKurz_1.Text
        LblKurz_3.Text = LblKurz_1.Text
        LblKurz_4.Text = LblKurz_1.Text
        LblKurz_5.Text = LblKurz_1.Text
        LblKurz_6.Text = LblKurz_1.Text
    End Sub

End Class
