' Saves one consumption-of-service line of a received document or delivery note into
' DOKLADY_Polozky, and removes that row again when a new line is cancelled. The buttons only set
' DialogResult and close, and the Closing handler does the work. For OK or Retry it validates,
' calls Ulozit, and keeps the dialog open unless bUlozeno came back True. Ulozit only issues an
' UPDATE on row iID, so that row must already exist before the dialog saves.
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.Doklady.Prijate.Enums

Partial Public Class Polozka_Spotreba
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set True only after the UPDATE runs without an exception, and the Closing handler reads it
    ''' to decide whether the form may close.
    ''' </summary>
    Private bUlozeno As Boolean

    Private Sub Ulozit()
        ' Reset on each call so that an earlier successful save cannot let a later failed one
        ' close the dialog.
        bUlozeno = False
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            Dim sql As String

            sql = "UPDATE DOKLADY_Polozky SET "

            ' The display type picks which link column gets iIDDoklad. For any other type neither
            ' column is written and the existing link is kept.
            If Me.iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.DokladPrijate Then
                sql &= " ID_Doklad=" & iIDDoklad & ", "
            ElseIf Me.iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciListPrijate Then
                sql &= " ID_DodaciList=" & iIDDoklad & ", "
            End If

            ' Fixed values mark the line as stock consumption of a service component with no
            ' product, and it is not received into stock.
            sql &= "ID_Produkt=-1, "
            sql &= "ID_DruhPohybu=" & eDruhPohybuZbozi.SkladovaSpotreba & ", "
            sql &= "ID_Typ=" & ePolozkaPrijatePohybu.Slozka_Sluzby & ", "
            sql &= "PrijmoutNaSklad=0, "
            sql &= "Cizi_Nazev=@CiziNazev, "
            ' Text goes in as a parameter, cut to 80 characters, and appending "" turns Nothing
            ' into an empty string.
            cmd.Parameters.AddWithValue("@CiziNazev", Strings.Left(CboSluzba.Text & "", 80))
            sql &= "Cizi_Kod='', "

            ' The checkbox sets the sign. Unchecked, prices are written as absolute values and
            ' quantity as entered. Checked, every amount is forced negative, so a price of 120 or
            ' -120 is stored as -120.
            If ChkMinusem.Checked = False Then
                sql &= "Mnozstvi_Prijem=" & Core.NETCore.Database.cSQLnum(nmeMnozstvi.Value) & ", "

                sql &= "ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", "

                sql &= "Cena_MJ_Pult=0, "
                sql &= "Cena_MJ=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value), UI.RoundDigits) & ", "
                sql &= "Cena_MJ_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
                sql &= "Cena_Celkem=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value), UI.RoundDigits) & ", "
                sql &= "Cena_Celkem_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "
                sql &= "Sleva_Procenta=0, "
                sql &= "Sleva_Castka=0, "
                sql &= "Sleva_Castka_Cizi=0, "
                ' Discounts are written as zero, so the after-discount prices and the purchase
                ' price repeat the plain unit and total prices.
                sql &= "Cena_MJ_PoSleve=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value), UI.RoundDigits) & ", "
                sql &= "Cena_MJ_PoSleve_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
                sql &= "Cena_Celkem_PoSleve=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value), UI.RoundDigits) & ", "
                sql &= "Cena_Celkem_PoSleve_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "
                sql &= "Cena_MJ_Nakupni=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value), UI.RoundDigits) & ", "
                ' VAT amount is gross minus net, for example 121 - 100 = 21, and it is not made
                ' absolute here.
                sql &= "Cena_Celkem_DPH=" & Core.NETCore.Database.cSQLnum(nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value, UI.RoundDigits) & ", "
                sql &= "Cena_Celkem_DPH_Cizi=" & Core.NETCore.Database.cSQLnum(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_Celkem_Cizi.Value) & ", "

            Else
                sql &= "Mnozstvi_Prijem=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmeMnozstvi.Value) * -1) & ", "
                sql &= "ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", "
                sql &= "Cena_MJ_Pult=0, "
                sql &= "Cena_MJ=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value) * -1, UI.RoundDigits) & ", "
                sql &= "Cena_MJ_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value) * -1) & ", "
                sql &= "Cena_Celkem=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value) * -1, UI.RoundDigits) & ", "
                sql &= "Cena_Celkem_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * -1) & ", "
                sql &= "Sleva_Procenta=0, "
                sql &= "Sleva_Castka=0, "
                sql &= "Sleva_Castka_Cizi=0, "
                sql &= "Cena_MJ_PoSleve=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value) * -1, UI.RoundDigits) & ", "
                sql &= "Cena_MJ_PoSleve_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value) * -1) & ", "
                sql &= "Cena_Celkem_PoSleve=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value) * -1, UI.RoundDigits) & ", "
                sql &= "Cena_Celkem_PoSleve_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * -1) & ", "
                sql &= "Cena_MJ_Nakupni=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value) * -1, UI.RoundDigits) & ", "

                ' Negative branch: the same gross and net give -|121 - 100| = -21.
                sql &= "Cena_Celkem_DPH=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH.Value - nm_Cena_Celkem.Value) * -1, UI.RoundDigits) & ", "
                sql &= "Cena_Celkem_DPH_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_Celkem_Cizi.Value) * -1) & ", "


            End If

            sql &= "ID_Mena=" & iIDMenaCizi & ", "
            sql &= "ID_DPH=" & cboSazbaDPH.SelectedItem.DataValue & ", "
            sql &= "DPHSazba=" & Core.NETCore.Database.cSQLnum(nmDPHProcenta.Value) & ", "
            sql &= "Kurz=" & Core.NETCore.Database.cSQLnum(iKurz) & ", "
            sql &= "Poznamka=@Poznamka, "
            ' Note is parameterised and limited to 100 characters, like the name above.
            cmd.Parameters.AddWithValue("@Poznamka", Strings.Left(TxtPoznamka.Text & "", 100))
            sql &= "AST_Zaloha_Dodano=0, "
            sql &= "ID_Stredisko=" & cboStredisko.SelectedItem.DataValue & " , "
            sql &= "ValidFrom=" & Core.NETCore.Database.cSQLDat(DTFrom.Value) & " , "
            sql &= "ValidTo=" & Core.NETCore.Database.cSQLDat(DTTo.Value) & " , "
            sql &= "Zaruka_Dny=0, "
            sql &= "Zaruka_Mesice=0, "
            sql &= "Zaruka_Roky=0 "

            ' If no row has this ID, zero rows change, yet bUlozeno still becomes True.
            sql &= "WHERE ID=" & iID

            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
            bUlozeno = True


        Catch ex As Exception
            ' After an exception bUlozeno stays False, so the Closing handler cancels the close
            ' and the user can correct the input.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs on success and failure alike, so the command is closed on every path.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub


    Private Function ValidateForm() As Boolean

        ' A name that is empty, all spaces or Nothing is rejected, and focus returns to the combo.
        If Len(Trim(CboSluzba.Text & "")) = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1234), MsgBoxStyle.Information, Nothing, "")
            CboSluzba.Focus()
            Return False
        End If

        ' Only zero is rejected, and a negative quantity passes validation.
        If nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1232), MsgBoxStyle.Information, Nothing, "")
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
            Return False
        End If

        Return True
    End Function


    Private Sub DeleteOnCancelNew()

        ' Removes row iID, which exists before the dialog saves anything, so a cancelled new line
        ' leaves no empty item behind.
        Core.NETCore.Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
    End Sub

    ''' <summary>
    ''' Saving is not done here but in the Closing handler, which can still cancel the close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        DialogResult = Windows.Forms.DialogResult.Retry
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' OK and Retry go through the same validate-and-save path. The caller tells them apart by
    ''' DialogResult, for example to open the dialog again for another line.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If Not bUlozeno Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

        If DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then
                Ulozit()
                If Not bUlozeno Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

        ' Cancel in edit mode changes nothing, and only new-mode rows are deleted.
        If DialogResult = Windows.Forms.DialogResult.Cancel Then
            If AddNewMode Then
                DeleteOnCancelNew()
            End If
        End If

    End Sub

End Class
