' Saves a service-type item row of a received document or delivery note, and handles the item
' form's unit, warranty and unit-list buttons. Ulozit turns the form's controls into one UPDATE on
' DOKLADY_Polozky for row iID, signing every amount by the ChkMinusem box, and records any failure
' in iUlozeniSelhalo. The warranty dialog edits the warranty columns of the same row. Ulozit
' writes those columns back as themselves, so they survive a save, and Set_Zaruka reads them after
' the dialog closes to show the end date. Changing the unit swaps the quantity editor's format and
' mask.
Imports Ixleza.Controls
Imports Core.Ciselniky
Imports Core.FirmaUserInfo
Imports Core.Doklady
Imports Core.DateTime
Imports Core.eshop
Imports Core

Partial Public Class Polozka_Sluzba
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set to False at the start of each Ulozit call and to True only when its update throws, so it
    ''' reports the most recent save alone.
    ''' </summary>
    Private iUlozeniSelhalo As Boolean

#Region "Funkce"

    '   Ulozi polozku
    Private Sub Ulozit()
        iUlozeniSelhalo = False
        Dim iQuery As New SqlClient.SqlCommand
        iQuery.Connection = NETCore.Database.Connection
        Try
            Dim iSqlCommand As String = "UPDATE DOKLADY_Polozky SET "
            ' Only Zavazky and Prijem link the row to iIDDoklad, and each uses a different column.
            ' Any other display type leaves both link columns as they are.
            Select Case iTypZobrazeni
                Case NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Zavazky
                    ' EDo
                    iSqlCommand += " ID_Doklad=" & iIDDoklad & ", "
                Case NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijem
                    ' DL
                    iSqlCommand += " ID_DodaciList=" & iIDDoklad & ", "
            End Select
            iSqlCommand += "ID_Produkt=" & "-1" & ", "
            iSqlCommand += "ID_DruhPohybu=" & 1 & ", "
            iSqlCommand += "ID_Typ=" & 2 & ", "
            iSqlCommand += "PrijmoutNaSklad=" & "0" & ", "

            ' The service name comes from the combo's text, so a name typed by hand is stored as
            ' well as one picked from the list.
            iSqlCommand += "Cizi_Nazev='" & NETCore.Database.CorrectSQLString(CboSluzba.Text) & "', "
            iSqlCommand += "Cizi_Kod=" & "'" & "'" + ", "


            ' Unchecked stores absolute values and checked stores them negated, so the sign typed
            ' into the editors never matters. A quantity of 3 or -3 is saved as 3 when unchecked
            ' and as -3 when checked.
            If ChkMinusem.Checked = False Then
                iSqlCommand += "Mnozstvi_Prijem=" & NETCore.Database.cSQLnum(Math.Abs(nmeMnozstvi.Value)) & ", "
                iSqlCommand += "ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", "
                iSqlCommand += "Cena_MJ_Pult=" & "0" & ", "
                iSqlCommand += "Cena_MJ=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                iSqlCommand += "Cena_MJ_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
                iSqlCommand += "Cena_Celkem=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                iSqlCommand += "Cena_Celkem_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "

                ' Discounts are fixed at zero, so the after-discount columns below repeat the
                ' plain unit and total prices, and the purchase unit price repeats Cena_MJ.
                iSqlCommand += "Sleva_Procenta=" & "0" & ", "
                iSqlCommand += "Sleva_Castka=" & "0" & ", "
                iSqlCommand += "Sleva_Castka_Cizi=" & "0" & ", "

                iSqlCommand += "Cena_MJ_PoSleve=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                iSqlCommand += "Cena_MJ_PoSleve_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
                iSqlCommand += "Cena_Celkem_PoSleve=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                iSqlCommand += "Cena_Celkem_PoSleve_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "

                iSqlCommand += "Cena_MJ_Nakupni=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value), NETCore.Doklady.Prijate.UI.RoundDigits) & ", "

                ' VAT is the with-VAT total minus the net total, for example 121 - 100 = 21.
                ' Unlike the other amounts, this difference is not made absolute here, so its sign
                ' follows the editors.
                iSqlCommand += "Cena_Celkem_DPH=" & NETCore.Database.cSQLnum(nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value, NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                iSqlCommand += "Cena_Celkem_DPH_Cizi=" & NETCore.Database.cSQLnum(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_Celkem_Cizi.Value) & ", "
            Else
                iSqlCommand += "Mnozstvi_Prijem=" & NETCore.Database.cSQLnum(Math.Abs(nmeMnozstvi.Value) * -1) & ", "
                iSqlCommand += "ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", "
                iSqlCommand += "Cena_MJ_Pult=" & "0" & ", "
                iSqlCommand += "Cena_MJ=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value) * -1, NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                iSqlCommand += "Cena_MJ_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value) * -1) & ", "

                iSqlCommand += "Cena_Celkem=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value) * -1, NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                iSqlCommand += "Cena_Celkem_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * -1) & ", "

                iSqlCommand += "Sleva_Procenta=" & "0" & ", "
                iSqlCommand += "Sleva_Castka=" & "0" & ", "
                iSqlCommand += "Sleva_Castka_Cizi=" & "0" & ", "

                iSqlCommand += "Cena_MJ_PoSleve=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value) * -1, NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                iSqlCommand += "Cena_MJ_PoSleve_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value) * -1) & ", "

                iSqlCommand += "Cena_Celkem_PoSleve=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value) * -1, NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                iSqlCommand += "Cena_Celkem_PoSleve_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * -1) & ", "

                iSqlCommand += "Cena_MJ_Nakupni=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value) * -1, NETCore.Doklady.Prijate.UI.RoundDigits) & ", "

                ' Here the difference is made absolute before it is negated, so 121 - 100 is saved
                ' as -21 whatever the editors' signs.
                iSqlCommand += "Cena_Celkem_DPH=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value) * -1, NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                iSqlCommand += "Cena_Celkem_DPH_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_Celkem_Cizi.Value) * -1) & ", "

            End If
            iSqlCommand += "ID_Mena=" & iIDMenaCizi & ", "
            iSqlCommand += "ID_DPH=" & cboSazbaDPH.SelectedItem.DataValue & ", "
            iSqlCommand += "DPHSazba=" & NETCore.Database.cSQLnum(nmDPHProcenta.Value) & ", "
            iSqlCommand += "Kurz=" & NETCore.Database.cSQLnum(iKurz) & ", "
            iSqlCommand += "Poznamka='" & NETCore.Database.CorrectSQLString(TxtPoznamka.Text, 100) & "', "
            iSqlCommand += "AST_Zaloha_Dodano=" & "0" & ", "
            ' Assigning each warranty column to itself keeps the values the warranty dialog stored
            ' for this row instead of overwriting them.
            iSqlCommand += "Zaruka_Dny=" & "Zaruka_Dny" & ", "
            iSqlCommand += "Zaruka_Mesice=" & "Zaruka_Mesice" & ", "
            iSqlCommand += "Zaruka_Roky=" & "Zaruka_Roky" & ", "
            iSqlCommand += "ID_Pripad=" & AX_ObchodniPripad1.IDPripad & " "
            ' Every earlier clause ends with a comma and the last one with a space, so WHERE joins
            ' the statement cleanly.
            iSqlCommand += "WHERE ID=" & iID
            iQuery.CommandText = iSqlCommand
            iQuery.ExecuteNonQuery()
        Catch ex As System.Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            iUlozeniSelhalo = True
        Finally
            ' The command is closed whether the update succeeded or failed.
            NETCore.Database.Close(iQuery)
        End Try
    End Sub

    '   Nastavi datum konce zaruky
    Private Sub Set_Zaruka()
        Dim iQuery As New SqlClient.SqlCommand
        Dim iReader As SqlClient.SqlDataReader = Nothing
        Try
            iQuery.Connection = NETCore.Database.Connection
            iQuery.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE ID=" & iID
            iReader = iQuery.ExecuteReader()
            If iReader.Read() Then
                Dim iDatum As Date = Core.DateTime.ServerDateTime.ServerDate
                ' Each warranty part is appended to an empty string before Val, so a NULL column
                ' counts as 0. DateSerial carries overflow forward: a server date of 15.11. plus 3
                ' months gives month 14, which rolls over to 15.02. of the next year. If no row is
                ' found, the text stays unchanged.
                txeZakukaDo.Text = Format(DateSerial(CInt(iDatum.Year + Val(iReader("Zaruka_Roky") & "")), CInt(iDatum.Month + Val(iReader("Zaruka_Mesice") & "")), CInt(iDatum.Day + Val(iReader("Zaruka_Dny") & ""))), "dd.MM.yyyy")
            End If
        Catch ex As System.Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            NETCore.Database.Close(iReader, iQuery)
        End Try
    End Sub

#End Region


#Region "Handles"

    Private Sub btnCiselnikMJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCiselnikMJ.Click
        Dim iCiselnik As New Core.Ciselniky.Ciselnik
        ' Code table 20 is opened with the current unit's ID passed in. A returned cn_ID of -1
        ' leaves the list untouched, and any other ID refills cboMJednotky with that ID passed as
        ' the one to show.
        Dim iCiselnikEsponse As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(20, CInt(Val(cboMJednotky.SelectedItem.DataValue)), Me, "")
        If iCiselnikEsponse.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(20, Me.cboMJednotky, 1, iCiselnikEsponse.cn_ID, False, " ", CType(-1, CoreOld.enums_CntrSortType), CType(1, CoreOld.enums_CntrSortOrder))
        End If
    End Sub

    Private Sub CboMJednotky_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMJednotky.SelectionChanged
        Try
            ' Ulozeni formatu do casti mnozstvi
            Dim sFormat As String
            Dim sMask As String
            ' Columns 4 and 5 of the chosen unit's code-table item hold the display format and
            ' input mask for the quantity editor. A failed lookup is reported and leaves the
            ' previous format in place.
            sFormat = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(cboMJednotky.SelectedItem.DataValue), 4)
            sMask = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(cboMJednotky.SelectedItem.DataValue), 5)
            nmeMnozstvi.FormatString = sFormat
            nmeMnozstvi.MaskInput = sMask
            nmeMnozstvi.Refresh()
        Catch ex As System.Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub btnZaruka_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZaruka.Click
        Dim iZaruka As New Zaruka
        ' The row ID must be in Tag before Nacist loads the dialog. Only an OK result re-reads the
        ' warranty to refresh the shown end date.
        iZaruka.Tag = iID
        iZaruka.Nacist()
        If iZaruka.ShowDialog() = DialogResult.OK Then
            Set_Zaruka()
        End If
    End Sub
#End Region


End Class
