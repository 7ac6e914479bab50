' Loads one document line, selected by iID, from DOKLADY_Polozky into the form's controls: lookup
' combos, validity dates, VAT rate, quantity, unit, prices, discounts and note. The flags
' AddNewMode, iJeBezDPH and iJeDobropis decide whether the VAT rate and the minus checkbox come
' from defaults or from the stored row. Every amount is shown without its sign, and the sign is
' carried by ChkMinusem. After the reader closes, Prepocet_DPH runs and the exchange-rate caption
' is copied to six labels.
Imports Ixleza.Controls
Imports System.Windows.Forms
Imports Ixleza.Standard
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Accounting
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.UI

Partial Public Class Polozka_Spotreba
    Inherits Ixleza.Controls.IForm


    ''' <summary>
    ''' If no row matches iID, the controls keep their current values, but Prepocet_DPH and the rate
    ''' labels are still set.
    ''' </summary>
    Private Sub Nacist()
        Dim SqlCom As New SqlClient.SqlCommand : SqlCom.Connection = Database.connection
        Dim Sqlreader As SqlClient.SqlDataReader = Nothing
        Try
            SqlCom.CommandText = "SELECT * FROM DOKLADY_Polozky WITH (NOLOCK) WHERE ID=@ID"
            SqlCom.Parameters.AddWithValue("@ID", iID)
            Sqlreader = SqlCom.ExecuteReader
            If Sqlreader.Read Then
                Ciselnik.FillList(201, Me.CboSluzba, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                ' Appending "" turns a DBNull into an empty string before Trim, and the same
                ' pattern guards every column read below.
                Me.CboSluzba.Text = Trim(Sqlreader.Item("Cizi_Nazev") & "")
                ' Val of an empty string gives 0, so a null ID_Stredisko is passed as 0.
                Strediska.UI.FillListOfStrediska(cboStredisko, CInt(Val(Sqlreader.Item("ID_Stredisko") & "")), True, "<podle dokladu>")
                Me.DTFrom.Value = Sqlreader.Item("ValidFrom")
                Me.DTTo.Value = Sqlreader.Item("ValidTo")
                ' A new line takes its VAT rate from defaults; an existing line keeps the rate ID
                ' and percentage stored in the row.
                If AddNewMode = True Then
                    If iJeBezDPH Then
                        VAT.UI.FillListOfVATTaxes(Me.cboSazbaDPH, VAT.UI.GetDPHIDByValue(0.0))
                        Me.nmDPHProcenta.Value = 0.0
                    Else
                        VAT.UI.FillListOfVATTaxes(Me.cboSazbaDPH, Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)
                        ' This needs the combo to have a selected item after the fill, because the
                        ' percentage is looked up from its DataValue together with iIDKontakt.
                        Me.nmDPHProcenta.Value = VAT.UI.GetDPHValue(CInt(cboSazbaDPH.SelectedItem.DataValue), iIDKontakt)
                    End If
                Else
                    VAT.UI.FillListOfVATTaxes(Me.cboSazbaDPH, CInt(Val(Sqlreader.Item("ID_DPH") & "")))
                    Me.nmDPHProcenta.Value = Database.cSysnum(Sqlreader.Item("DPHSazba") & "")
                End If



                ' The quantity is shown as an absolute value, so a stored -3 appears as 3.
                Me.nmeMnozstvi.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Mnozstvi_Prijem") & ""))


                Ciselnik.FillList(20, Me.cboMJednotky, 1, CInt(Val(Sqlreader.Item("ID_MJednotka") & "")), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

                If AddNewMode = False Then
                    ' For an existing line, a zero or negative quantity checks ChkMinusem: -3
                    ' gives checked, 0 also gives checked, and 2 gives unchecked.
                    If Val(Sqlreader.Item("Mnozstvi_Prijem") & "") > 0 Then
                        ChkMinusem.Checked = False
                    Else
                        ChkMinusem.Checked = True
                    End If
                Else
                    ' For a new line, the sign follows only the credit-note flag.
                    If iJeDobropis = True Then
                        ChkMinusem.Checked = True
                    Else
                        ChkMinusem.Checked = False
                    End If
                End If
                ' Each price and discount is likewise made positive, so ChkMinusem alone holds the
                ' sign.
                Me.nm_Cena_MJ.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Cena_MJ") & ""))
                Me.nm_Cena_MJ_Cizi.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Cena_MJ_Cizi") & ""))
                Me.nm_Cena_Celkem.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Cena_Celkem") & ""))
                Me.nm_Cena_Celkem_Cizi.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Cena_Celkem_Cizi") & ""))
                Me.nm_Sleva_Procenta.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Sleva_Procenta") & ""))
                Me.nm_Sleva_Castka.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Sleva_Castka") & ""))
                Me.nm_Sleva_Castka_Cizi.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Sleva_Castka_Cizi") & ""))
                Me.nm_Cena_MJ_PoSleve.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Cena_MJ_PoSleve") & ""))
                Me.nm_Cena_MJ_PoSleve_Cizi.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Cena_MJ_PoSleve_Cizi") & ""))
                Me.nm_Cena_PoSleve.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Cena_Celkem_PoSleve") & ""))
                Me.nm_Cena_PoSleve_Cizi.Value = Math.Abs(Database.cSysnum(Sqlreader.Item("Cena_Celkem_PoSleve_Cizi") & ""))
                If Val(Sqlreader.Item("PrijmutoNaSklad") & "") = 1 Then
                End If
                Me.TxtPoznamka.Text = Trim(Sqlreader.Item("Poznamka") & "")

            End If
            Sqlreader.Close()
            Prepocet_DPH()
            ' The rate is formatted with four decimals, so an iKurz of 25.5 gives "kurz : 25.5000"
            ' followed by the localized text.
            Me.LblKurz_1.Text = "kurz : " & Format(iKurz, "#0.0000") & " (" & Translator.LocalizedString(1227) & ") "
            Me.LblKurz_2.Text = LblKurz_1.Text
            Me.LblKurz_3.Text = LblKurz_1.Text
            Me.LblKurz_4.Text = LblKurz_1.Text
            Me.LblKurz_5.Text = LblKurz_1.Text
            Me.LblKurz_6.Text = LblKurz_1.Text
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on error; the reader is still Nothing if ExecuteReader threw.
            Database.Close(Sqlreader, SqlCom)
        End Try
    End Sub
End Class
