' Loads one stored document line from the DOKLADY_Polozky table, selected by iID, into the
' service-item edit form. It fills the service and unit-of-measure lists and picks the VAT rate.
' In add-new mode the rate depends on whether the document is without VAT. Otherwise the stored
' rate is used. Quantities and amounts are shown unsigned, and the sign is carried by ChkMinusem.
' Afterwards it calls Set_Zaruka and Prepocet_DPH and writes the exchange rate iKurz into six
' labels.
Imports Core
Imports Core.NETCore.Database
Imports Core.NETCore
Imports Core.NETCore.Accounting
Imports Core.NETCore.Ciselniky
Partial Public Class Polozka_Sluzba
    Inherits Ixleza.Controls.IForm

#Region "Metody"

    ''' <summary> Naète informace o položce </summary>
    Private Sub Nacist()
        ' The command and reader are declared outside Try so that Finally can close them even when
        ' the query fails. The reader starts as Nothing for that case.
        Dim cmd_Select As New SqlClient.SqlCommand
        Dim rec_Select As SqlClient.SqlDataReader = Nothing
        Try
            'naètení z databáze
            cmd_Select.Connection = NETCore.Database.Connection
            ' Only the first row is read, so iID is expected to match a single line.
            cmd_Select.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) where ID=" & iID
            rec_Select = cmd_Select.ExecuteReader
            ' If no row is found, the controls keep their values, but the VAT recalculation and
            ' the rate labels below still run.
            If rec_Select.Read = True Then
                ' The list is filled first and the text is set afterwards. Appending "" turns a
                ' DBNull column into an empty string before Trim.
                Ciselnik.FillList(201, CboSluzba, 1, -1, True, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)
                CboSluzba.Text = Trim(rec_Select.Item("Cizi_Nazev") & "")
                'naètení DPH u nového produktu

                If AddNewMode = True Then
                    ' A document without VAT gets the rate whose value is 0 and a percentage of 0.
                    ' Otherwise the default rate comes from the product-card setting.
                    If iJeBezDPH = True Then
                        'pokud je doklad bez DPH
                        VAT.UI.FillListOfVATTaxes(cboSazbaDPH, VAT.UI.GetDPHIDByValue(0))
                        nmDPHProcenta.Value = 0.0
                    Else
                        'naètení výchozího nastavení
                        VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)
                        ' The percentage is looked up for the rate that FillListOfVATTaxes
                        ' selected, together with the contact iIDKontakt.
                        nmDPHProcenta.Value = VAT.UI.GetDPHValue(CInt(cboSazbaDPH.SelectedItem.DataValue), iIDKontakt)
                    End If
                Else
                    ' An existing line keeps its stored VAT id and percentage; neither is
                    ' recalculated.
                    VAT.UI.FillListOfVATTaxes(cboSazbaDPH, CInt(Val(rec_Select.Item("ID_DPH") & "")))
                    nmDPHProcenta.Value = cSysnum(rec_Select.Item("DPHSazba") & "")
                End If


                ' For example, a stored quantity of -3 is shown as 3, and ChkMinusem is then
                ' checked below.
                nmeMnozstvi.Value = Math.Abs(cSysnum(rec_Select.Item("Mnozstvi_Prijem") & ""))

                Ciselnik.FillList(20, cboMJednotky, 1, CInt(Val(rec_Select.Item("ID_MJednotka") & "")), False, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)
                If AddNewMode = False Then
                    ' A quantity of exactly 0 is not > 0, so it is treated as minus.
                    If Val(rec_Select.Item("Mnozstvi_Prijem") & "") > 0 Then
                        ChkMinusem.Checked = False
                    Else
                        '' Podle Mnozstvi
                        ChkMinusem.Checked = True
                    End If
                Else
                    ' New lines on a credit note (dobropis) start as negative.
                    If iJeDobropis = True Then
                        ChkMinusem.Checked = True
                    Else
                        ChkMinusem.Checked = False
                    End If
                End If

                ' Every price, discount and total is shown unsigned, both in the domestic currency
                ' and in the _Cizi currency.
                nm_Cena_MJ.Value = Math.Abs(cSysnum(rec_Select.Item("Cena_MJ") & ""))
                nm_Cena_MJ_Cizi.Value = Math.Abs(cSysnum(rec_Select.Item("Cena_MJ_Cizi") & ""))
                nm_Cena_Celkem.Value = Math.Abs(cSysnum(rec_Select.Item("Cena_Celkem") & ""))
                nm_Cena_Celkem_Cizi.Value = Math.Abs(cSysnum(rec_Select.Item("Cena_Celkem_Cizi") & ""))


                nm_Sleva_Procenta.Value = Math.Abs(cSysnum(rec_Select.Item("Sleva_Procenta") & ""))
                nm_Sleva_Castka.Value = Math.Abs(cSysnum(rec_Select.Item("Sleva_Castka") & ""))
                nm_Sleva_Castka_Cizi.Value = Math.Abs(cSysnum(rec_Select.Item("Sleva_Castka_Cizi") & ""))
                nm_Cena_MJ_PoSleve.Value = Math.Abs(cSysnum(rec_Select.Item("Cena_MJ_PoSleve") & ""))
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Abs(cSysnum(rec_Select.Item("Cena_MJ_PoSleve_Cizi") & ""))
                nm_Cena_PoSleve.Value = Math.Abs(cSysnum(rec_Select.Item("Cena_Celkem_PoSleve") & ""))
                nm_Cena_PoSleve_Cizi.Value = Math.Abs(cSysnum(rec_Select.Item("Cena_Celkem_PoSleve_Cizi") & ""))

                If Val(rec_Select.Item("PrijmutoNaSklad") & "") = 1 Then
                End If


                'Zaruka
                Set_Zaruka()


                TxtPoznamka.Text = Trim(rec_Select.Item("Poznamka") & "")
                ' An empty ID_Pripad gives Val = 0.
                AX_ObchodniPripad1.IDPripad = CInt(Val(rec_Select.Item("ID_Pripad") & ""))

            End If
            'Info o množstevním a cenovém pøepoètu DPH
            Prepocet_DPH()

            'Display exchange rate
            LblKurz_1.Text = "kurz : " & Format(iKurz, "#0.0000") & " (" & Translator.LocalizedString(1227) & ") "

            ' The other five labels copy the first label's text, so all of them always match.
            LblKurz_2.Text = LblKurz_1.Text
            LblKurz_3.Text = LblKurz_1.Text
            LblKurz_4.Text = LblKurz_1.Text
            LblKurz_5.Text = LblKurz_1.Text
            LblKurz_6.Text = LblKurz_1.Text

        Catch ex As Exception
            ' The error is reported and not rethrown, so the form can stay partly filled.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(rec_Select, cmd_Select)
        End Try
    End Sub


#End Region

End Class
