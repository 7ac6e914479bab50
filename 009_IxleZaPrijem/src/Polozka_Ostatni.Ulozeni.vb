' Saves one edited row of DOKLADY_Polozky and handles the small UI events of the same form. Ulozit
' turns the control values and class fields into a single UPDATE for row iID and records any
' failure in iUlozeniSelhalo. The unit combo drives the quantity editor's format and mask, and the
' catalog button can refill that combo. The Zaruka dialog is followed by a re-read of the stored
' warranty parts to show an end date, while two handlers keep tab captions in step with the serial
' count and the note text.
Imports Core.NETCore.Doklady.Prijate.Enums

Partial Public Class Polozka_Ostatni
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set to True only in the Catch of Ulozit, so after each call it tells whether the UPDATE
    ''' failed.
    ''' </summary>
    Private iUlozeniSelhalo As Boolean

    ''' <summary>
    ''' Builds the whole SET list as text and runs it once against the shared connection; only
    ''' Cizi_Nazev and Poznamka are sent as parameters, all other values are concatenated.
    ''' </summary>
    Private Sub Ulozit()
        ' Cleared first so a failure from an earlier call does not carry over.
        iUlozeniSelhalo = False
        Dim cmd As New Data.SqlClient.SqlCommand
        Dim sSQL As String
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            sSQL = "UPDATE DOKLADY_Polozky SET "
            ' The document link column depends on the display type; for any other type neither
            ' column is written and the existing link stays.
            If iTypZobrazeni = TypZobrazeniPolozek.Vydane_faktury Then
                sSQL = sSQL & "ID_Doklad=" & iIDDoklad & ", "
            ElseIf iTypZobrazeni = TypZobrazeniPolozek.Vydane_sklad Then
                sSQL = sSQL & "ID_DodaciList=" & iIDDoklad & ", "
            End If
            sSQL = sSQL & "ID_Produkt=-1, "
            sSQL = sSQL & "ID_DruhPohybu=" & 1 & ", "
            sSQL = sSQL & "ID_Typ=" & 7 & ", "
            sSQL = sSQL & "PrijmoutNaSklad=0, " 'toto musi byt diz vzdy
            ' cSQLnum renders each number as SQL literal text before it is concatenated.
            sSQL = sSQL & "Mnozstvi_Prijem=" & Core.NETCore.Database.cSQLnum(nmeMnozstvi.Value) & ", "
            sSQL = sSQL & "ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", "
            sSQL = sSQL & "Cizi_Nazev=@Cizi_Nazev, "
            ' If(..., "") stores an empty string instead of Nothing when the combo has no text.
            cmd.Parameters.AddWithValue("@Cizi_Nazev", If(CboSluzba.Text, ""))
            sSQL = sSQL & "Cizi_Kod='', "
            ' Unchecked stores every amount as its absolute value, checked stores the same
            ' magnitude negated: nm_Cena_MJ of -120 gives 120 here and -120 in the Else branch.
            If ChkMinusem.Checked = False Then
                sSQL = sSQL & "Cena_MJ_Pult=0, "
                
                sSQL = sSQL & "Cena_MJ=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value)) & ", "
                sSQL = sSQL & "Cena_MJ_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
                sSQL = sSQL & "Cena_Celkem=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value)) & ", "
                sSQL = sSQL & "Cena_Celkem_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "

                sSQL = sSQL & "Sleva_Procenta=0, "
                sSQL = sSQL & "Sleva_Castka=0, "
                sSQL = sSQL & "Sleva_Castka_Cizi=0, "

                ' Discounts are forced to zero above, so the after-discount columns repeat the
                ' base prices.
                sSQL = sSQL & "Cena_MJ_PoSleve=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value)) & ", "
                sSQL = sSQL & "Cena_MJ_PoSleve_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
                sSQL = sSQL & "Cena_Celkem_PoSleve=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value)) & ", "
                sSQL = sSQL & "Cena_Celkem_PoSleve_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "

                sSQL = sSQL & "Cena_MJ_Nakupni=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value)) & ", "
                ' Tax amount is total with tax minus total without, e.g. 121 - 100 = 21; it has no
                ' Abs here, so its sign follows that difference.
                sSQL = sSQL & "Cena_Celkem_DPH=" & Core.NETCore.Database.cSQLnum(nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value) & ", "
                sSQL = sSQL & "Cena_Celkem_DPH_Cizi=" & Core.NETCore.Database.cSQLnum(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_Celkem_Cizi.Value) & ", "
            Else
                sSQL = sSQL & "Cena_MJ_Pult=0, "

                sSQL = sSQL & "Cena_MJ=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value) * (-1)) & ", "
                sSQL = sSQL & "Cena_MJ_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value) * (-1)) & ", "
                sSQL = sSQL & "Cena_Celkem=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value) * (-1)) & ", "
                sSQL = sSQL & "Cena_Celkem_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * (-1)) & ", "

                sSQL = sSQL & "Sleva_Procenta=0, "
                sSQL = sSQL & "Sleva_Castka=0, "
                sSQL = sSQL & "Sleva_Castka_Cizi=0, "

                sSQL = sSQL & "Cena_MJ_PoSleve=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value) * (-1)) & ", "
                sSQL = sSQL & "Cena_MJ_PoSleve_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value) * (-1)) & ", "
                sSQL = sSQL & "Cena_Celkem_PoSleve=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value) * (-1)) & ", "
                sSQL = sSQL & "Cena_Celkem_PoSleve_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * (-1)) & ", "

                sSQL = sSQL & "Cena_MJ_Nakupni=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value) * (-1)) & ", "
                ' Abs then negation always yields a non-positive tax, e.g. 121 - 100 gives -21.
                sSQL = sSQL & "Cena_Celkem_DPH=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value) * (-1)) & ", "
                sSQL = sSQL & "Cena_Celkem_DPH_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_Celkem_Cizi.Value) * (-1)) & ", "
            End If

            sSQL = sSQL & "ID_Mena=" & iIDMenaCizi & ", "
            sSQL = sSQL & "ID_DPH=" & cboSazbaDPH.SelectedItem.DataValue & ", "
            ' The rate value is looked up from the selected rate ID together with iIDKontakt, not
            ' read from the combo text.
            sSQL = sSQL & "DPHSazba=" & Core.NETCore.Database.cSQLnum(Core.NETCore.Accounting.VAT.UI.GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDKontakt)) & ", "

            sSQL = sSQL & "Kurz=" & Core.NETCore.Database.cSQLnum(iKurz) & ", "
            sSQL = sSQL & "Poznamka=@Poznamka, "
            cmd.Parameters.AddWithValue("@Poznamka", If(TxtPoznamka.Text, ""))

            sSQL = sSQL & "AST_Zaloha_Dodano=0, "
            sSQL = sSQL & "Zaruka_Dny=0, "
            sSQL = sSQL & "Zaruka_Mesice=0, "
            sSQL = sSQL & "Zaruka_Roky=0, "

            ' The last SET item carries no trailing comma, so the WHERE clause can follow
            ' directly.
            sSQL = sSQL & "ID_Pripad=" & Me.AX_ObchodniPripad1.IDPripad & " WHERE ID = " & iID

            cmd.CommandText = sSQL
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            iUlozeniSelhalo = True
        Finally
            ' Runs on success and on failure, so the command is closed either way.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Opens catalog 20 with the current unit preselected and, if an item comes back, refills the
    ''' unit combo with that item selected.
    ''' </summary>
    Private Sub btnCiselnikMJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCiselnikMJ.Click
        Dim cc As New Core.Ciselniky.Ciselnik
        Dim c_req As Core.CoreOld.structure_CntrResponse

        c_req = Core.Ciselniky.Ciselnik.GetCiselnik(20, Val(cboMJednotky.SelectedItem.DataValue), Me, "")

        ' cn_ID of -1 means nothing was returned, so the combo is left as it was.
        If c_req.cn_ID <> -1 Then

            Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, c_req.cn_ID, False, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
        End If
    End Sub

    ''' <summary>
    ''' Fields 4 and 5 of the selected catalog item become the quantity editor's format string and
    ''' input mask. Any exception, such as one from an empty selection, goes to the error handler
    ''' instead of the user.
    ''' </summary>
    Private Sub CboMJednotky_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMJednotky.SelectionChanged
        Try
            Dim sSubTyp As String = Core.NETCore.Ciselniky.Ciselnik.GetItem(cboMJednotky.SelectedItem.DataValue, 4)
            Dim sPovoleniFormatHod As String = Core.NETCore.Ciselniky.Ciselnik.GetItem(cboMJednotky.SelectedItem.DataValue, 5)

            nmeMnozstvi.FormatString = sSubTyp
            nmeMnozstvi.MaskInput = sPovoleniFormatHod
            nmeMnozstvi.Refresh()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' The item ID travels to the dialog in Tag; only an OK result refreshes the displayed end
    ''' date.
    ''' </summary>
    Private Sub btnZaruka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZaruka.Click
        Dim oZaruka As New Zaruka

        oZaruka.Tag = iID

        oZaruka.Nacist()

        If oZaruka.ShowDialog = Windows.Forms.DialogResult.OK Then
            Set_Zaruka()
        End If
    End Sub

    ''' <summary>
    ''' Reads the saved warranty parts of row iID and shows server date plus those years, months and
    ''' days.
    ''' </summary>
    Private Sub Set_Zaruka()
        Dim cmd As New Data.SqlClient.SqlCommand
        Dim rs As Data.SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            cmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE ID=" & iID
            rs = cmd.ExecuteReader


            If rs.Read Then
                With Core.DateTime.ServerDateTime.ServerDate
                    ' & "" turns DBNull into an empty string and Val then gives 0. DateSerial
                    ' rolls overflow forward, so month 11 plus 3 months becomes month 2 of the
                    ' following year.
                    txeZakukaDo.Text = Format(DateSerial(.Year + Val(rs("Zaruka_Roky") & ""), .Month + Val(rs("Zaruka_Mesice") & ""), .Day + Val(rs("Zaruka_Dny") & "")), "dd.MM.yyyy")
                End With
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Closes both reader and command, even when the read threw.
            Core.NETCore.Database.Close(rs, cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the item count in the VC tab caption, e.g. "(3)"; the empty Catch drops any error, such
    ''' as a missing tab.
    ''' </summary>
    Private Sub AX_SerialNum1_event_ItemsCountChange(ByVal Items As Integer)
        Try
            TbMain.Tabs("VC").Text = Translator.LocalizedString(1228) & " (" & CStr(Items) & ")"
        Catch : End Try
    End Sub

   
    Private Sub TxtPoznamka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        ' Trim makes a whitespace-only note count as empty.
        If Trim(TxtPoznamka.Text) = "" Then
            TbPoznamka.Tabs("POZ").Text = Translator.LocalizedString(1230)

            TbPoznamka.Tabs("POZ").Appearance.ForeColor = System.Drawing.Color.Black
        Else
            ' A non-empty note switches the tab to a different caption in crimson so it stands out
            ' from the black empty state.
            TbPoznamka.Tabs("POZ").Text = Translator.LocalizedString(1229)
            TbPoznamka.Tabs("POZ").Appearance.ForeColor = System.Drawing.Color.Crimson
        End If
    End Sub
End Class
