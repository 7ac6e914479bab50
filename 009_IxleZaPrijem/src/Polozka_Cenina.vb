' Loads one item row, selected by iID, into the form's controls. It fills the lookup lists and the
' VAT rate, then shows quantity and prices as magnitudes, with the sign kept in ChkMinusem. After
' the read it always calls Prepocet_DPH and copies one exchange-rate caption into six labels.
Imports System.Data.SqlClient

Partial Public Class Polozka_Cenina
    Inherits Ixleza.Controls.IForm

    Private Sub Nacist()

        Dim cmd As SqlCommand = New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Dim rs As SqlDataReader = Nothing


        Try
            ' If no row has this ID, the controls keep their values, but Prepocet_DPH and the
            ' labels below still run.
            cmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE ID=" & iID
            rs = cmd.ExecuteReader

            If rs.Read Then

                ' The service list is filled before its Text is set from Cizi_Nazev.
                Core.NETCore.Ciselniky.Ciselnik.FillList(201, Me.CboSluzba, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

                Me.CboSluzba.Text = Trim(rs("Cizi_Nazev") & "")

                ' A new item ignores the row's VAT columns. It takes the zero rate when iJeBezDPH
                ' is set, otherwise the default product rate, with the percentage resolved for
                ' iIDKontakt.
                If AddNewMode Then
                    If iJeBezDPH Then
                        Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(Me.cboSazbaDPH, Core.NETCore.Accounting.VAT.UI.GetDPHIDByValue(0))

                        Me.nmDPHProcenta.Value = 0
                    Else
                        Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(Me.cboSazbaDPH, Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)

                        Me.nmDPHProcenta.Value = Core.NETCore.Accounting.VAT.UI.GetDPHValue(CInt(cboSazbaDPH.SelectedItem.DataValue), iIDKontakt)
                    End If
                Else
                    ' When editing, the stored ID_DPH and DPHSazba are shown unchanged.
                    Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(Me.cboSazbaDPH, CInt(Val(rs("ID_DPH") & "")))

                    Me.nmDPHProcenta.Value = Core.NETCore.Database.cSysnum(rs("DPHSazba") & "")

                End If

                ' Null columns become "" through the & "" concatenation before conversion. Values
                ' are shown as Math.Abs, so a Mnozstvi_Prijem of -3 shows as 3 and the sign is
                ' carried by ChkMinusem.
                Me.nmeMnozstvi.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Mnozstvi_Prijem") & ""))

                Core.NETCore.Ciselniky.Ciselnik.FillList(20, Me.cboMJednotky, 1, CInt(Val(rs("ID_MJednotka") & "")), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

                'zaporne znamenko
                If AddNewMode = False Then
                    ' Zero and null quantities count as negative here: Val("0") and Val("") give
                    ' 0, which is not > 0, so the box is ticked.
                    If Val(rs("Mnozstvi_Prijem") & "") > 0 Then
                        Me.ChkMinusem.Checked = False
                    Else
                        Me.ChkMinusem.Checked = True
                    End If
                Else
                    ' A new item takes its sign from the document kind only: ticked when
                    ' iJeDobropis is set.
                    If iJeDobropis Then
                        Me.ChkMinusem.Checked = True
                    Else
                        Me.ChkMinusem.Checked = False
                    End If
                End If

                'cenove oddily
                Me.nm_Cena_MJ.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Cena_MJ") & ""))

                Me.nm_Cena_MJ_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Cena_MJ_Cizi") & ""))
                Me.nm_Cena_Celkem.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Cena_Celkem") & ""))

                Me.nm_Cena_Celkem_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Cena_Celkem_Cizi") & ""))
                Me.nm_Sleva_Procenta.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Sleva_Procenta") & ""))

                Me.nm_Sleva_Castka.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Sleva_Castka") & ""))
                Me.nm_Sleva_Castka_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Sleva_Castka_Cizi") & ""))

                Me.nm_Cena_MJ_PoSleve.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Cena_MJ_PoSleve") & ""))
                Me.nm_Cena_MJ_PoSleve_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Cena_MJ_PoSleve_Cizi") & ""))

                Me.nm_Cena_PoSleve.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Cena_Celkem_PoSleve") & ""))
                Me.nm_Cena_PoSleve_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(rs("Cena_Celkem_PoSleve_Cizi") & ""))

                If Val(rs("PrijmutoNaSklad") & "") = 1 Then
                End If

                Me.TxtPoznamka.Text = Trim(rs("Poznamka") & "")

                ' A null ID_Pripad gives Val("") = 0.
                Me.AX_ObchodniPripad1.IDPripad = CInt(Val(rs("ID_Pripad") & ""))


            End If


        Catch ex As Exception
            ' The Finally block closes the reader and command whether or not the read failed.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(rs, cmd)
        End Try

        ' This runs even after a caught error, so it works on whatever the controls hold at that
        ' point.
        Prepocet_DPH()

        ' For example, an iKurz of 25.5 is formatted as "25.5000". The caption is built once and
        ' then copied to the other five labels.
        LblKurz_1.Text = Translator.LocalizedString(1233) & " " & Format(iKurz, "#0.0000") & " (" & Translator.LocalizedString(1227) & ") "
        LblKurz_2.Text = LblKurz_1.Text
        LblKurz_3.Text = LblKurz_1.Text
        LblKurz_4.Text = LblKurz_1.Text
        LblKurz_5.Text = LblKurz_1.Text
        LblKurz_6.Text = LblKurz_1.Text

    End Sub
End Class
