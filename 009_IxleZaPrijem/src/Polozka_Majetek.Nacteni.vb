' Loads one document line, chosen by iID, from DOKLADY_Polozky into the form's controls. Nacist
' uses TestMajetekExist to decide whether cards may still be created and fills the pick lists. For
' a new line it takes VAT from defaults, otherwise from the stored row. Quantities and prices are
' shown as absolute values, with the sign carried by ChkMinusem. After the reader closes, VAT is
' always recalculated and the exchange-rate caption is written into six labels.
Option Explicit On

Imports Core

Partial Public Class Polozka_Majetek
    Inherits Ixleza.Controls.IForm

    Private Sub Nacist()

        Dim Cmd As New SqlClient.SqlCommand
        Dim Rs As SqlClient.SqlDataReader = Nothing

        Cmd.Connection = NETCore.Database.Connection

        Try
            ' The NOLOCK hint makes the read not wait on other transactions' locks. Only the first
            ' row returned is used.
            Cmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE ID=" & iID
            Rs = Cmd.ExecuteReader
            If Rs.Read Then

                ' When TestMajetekExist reports nothing for this line, the create checkbox and the
                ' OK and Retry buttons are enabled. Otherwise all of them are disabled and
                ' unchecked.
                If TestMajetekExist(iID) = False Then
                    ChkVytvoritKarty.Enabled = True
                    ChkVytvoritKarty.Checked = True
                    BtnOK.Enabled = True
                    BtnRetry.Enabled = True

                    LblPredpisInfo.Text = Translator.LocalizedString(1235)
                Else
                    ChkVytvoritKarty.Enabled = False
                    ChkVytvoritKarty.Checked = False
                    BtnOK.Enabled = False
                    BtnRetry.Enabled = False

                    LblPredpisInfo.Text = Translator.LocalizedString(1236)
                End If


                NETCore.Ciselniky.Ciselnik.FillList(201, CboMajetek)

                ' Appending "" turns a DBNull column into an empty string before Trim. Every
                ' column read below uses the same pattern.
                CboMajetek.Text = Trim(Rs.Item("Cizi_Nazev") & "")


                If AddNewMode Then

                    If (iJeBezDPH = True) Then
                        ' A VAT-free document gets the entry whose rate is 0, and the percentage
                        ' is forced to 0.
                        NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, NETCore.Accounting.VAT.UI.GetDPHIDByValue(0))
                        nmDPHProcenta.Value = 0.0
                    Else
                        NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)
                        ' This reads the rate of whatever entry FillListOfVATTaxes selected, so
                        ' that call must leave an item selected.
                        nmDPHProcenta.Value = NETCore.Accounting.VAT.UI.GetDPHValue(CInt(cboSazbaDPH.SelectedItem.DataValue), iIDKontakt)
                    End If
                Else
                    ' An existing line keeps its stored VAT id and rate. A NULL ID_DPH becomes "",
                    ' Val gives 0, and 0 is passed.
                    NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, CInt(Val(Rs.Item("ID_DPH") & "")))
                    nmDPHProcenta.Value = NETCore.Database.cSysnum(Rs.Item("DPHSazba") & "")
                End If

                ' Only the magnitude is shown. The sign is represented by ChkMinusem below.
                nmeMnozstvi.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Mnozstvi_Prijem") & ""))

                'Naplnit combo s MJ jednotkami
                NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, , CInt(Val(Rs.Item("ID_MJednotka") & "")), False)

                If AddNewMode = False Then
                    ' A stored quantity of -3 shows 3 with ChkMinusem checked. Zero also counts as
                    ' minus, because only values above 0 clear the box.
                    If Val(Rs.Item("Mnozstvi_Prijem") & "") > 0 Then
                        ChkMinusem.Checked = False
                    Else
                        ChkMinusem.Checked = True
                    End If
                Else
                    If iJeDobropis = True Then
                        ChkMinusem.Checked = True
                    Else
                        ChkMinusem.Checked = False
                    End If
                End If

                ' All price and discount fields are shown as absolute values, matching the
                ' quantity.
                nm_Cena_MJ.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Cena_MJ") & ""))
                nm_Cena_MJ_Cizi.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Cena_MJ_Cizi") & ""))
                nm_Cena_Celkem.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Cena_Celkem") & ""))
                nm_Cena_Celkem_Cizi.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Cena_Celkem_Cizi") & ""))
                nm_Sleva_Procenta.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Sleva_Procenta") & ""))
                nm_Sleva_Castka.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Sleva_Castka") & ""))
                nm_Sleva_Castka_Cizi.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Sleva_Castka_Cizi") & ""))
                nm_Cena_MJ_PoSleve.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Cena_MJ_PoSleve") & ""))
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Cena_MJ_PoSleve_Cizi") & ""))
                nm_Cena_PoSleve.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Cena_Celkem_PoSleve") & ""))
                nm_Cena_PoSleve_Cizi.Value = Math.Abs(NETCore.Database.cSysnum(Rs.Item("Cena_Celkem_PoSleve_Cizi") & ""))

                If Val(Rs.Item("PrijmutoNaSklad") & "") = 1 Then
                End If

                Set_Zaruka()

                TxtPoznamka.Text = Trim(Rs.Item("Poznamka") & "")

            Else
                ' When no row matches, only this message appears and the controls keep their
                ' previous contents.
                Ixleza.Controls.UI.MsgboxTranslated("Polozka dokladu nebyla nalezena.")
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Closing happens in Finally, so the reader and command are released even after a
            ' handled exception.
            NETCore.Database.Close(Rs, Cmd)
        End Try

        ' This runs after the Try block, so it also runs when the row was missing or loading
        ' failed.
        Prepocet_DPH()

        'Doplneni textu pro Kurz
        LblKurz_1.Text = Translator.LocalizedString(1233) & " " & Format(iKurz, "#0.0000") & " (" & Translator.LocalizedString(1227) & ") "
        ' The caption shows iKurz with four decimals (25.5 becomes 25.5000) and is copied
        ' unchanged into the other five rate labels.
        LblKurz_2.Text = LblKurz_1.Text
        LblKurz_3.Text = LblKurz_1.Text
        LblKurz_4.Text = LblKurz_1.Text
        LblKurz_5.Text = LblKurz_1.Text
        LblKurz_6.Text = LblKurz_1.Text
    End Sub

End Class
