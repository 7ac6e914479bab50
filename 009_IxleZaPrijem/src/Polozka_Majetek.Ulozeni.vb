' Ulozit writes the form's current values back over one existing DOKLADY_Polozky row, chosen by
' iID, through a single UPDATE statement built by concatenation. Two text fields go in as
' parameters, and several columns get fixed values on every save. ChkMinusem sets the sign of the
' stored quantities and amounts. After the update, card generation runs if ChkVytvoritKarty is
' checked. Errors are handled in place, and iUlozeniSelhalo records the outcome.
Imports System.Data.SqlClient
Imports Core.NETCore.Database

Partial Public Class Polozka_Majetek
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Holds the result of the most recent Ulozit call only. It is cleared at the start of each
    ''' call and set only in the Catch block.
    ''' </summary>
    Private iUlozeniSelhalo As Boolean

#Region "PROMENNE"

    Private Sub Ulozit()
        ' Cleared first so that a failure from an earlier save cannot carry over into this one.
        iUlozeniSelhalo = False
        Dim cmd As New System.Data.SqlClient.SqlCommand
        ' Uses the shared connection from Core.NETCore.Database, which is released through
        ' Database.Close(cmd) in Finally.
        cmd.Connection = Core.NETCore.Database.Connection
        Try

            Dim qry As String

            qry = "UPDATE DOKLADY_Polozky SET "

            ' iTypZobrazeni picks which key column receives iIDDoklad. For any other value,
            ' neither column is written and the SET list starts at ID_Produkt.
            If Me.iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Doklady Then
                qry = qry & "ID_Doklad=" & iIDDoklad & ", "
            ElseIf Me.iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciListy Then
                qry = qry & "ID_DodaciList=" & iIDDoklad & ", "
            End If

            ' These four columns always get the same constants, whatever is entered on the form.
            qry = qry & "ID_Produkt=" & -1 & ", "
            qry = qry & "ID_DruhPohybu=" & 1 & ", "
            qry = qry & "ID_Typ=" & 3 & ", "
            qry = qry & "PrijmoutNaSklad=" & 0 & ", "

            qry = qry & "Cizi_Nazev=@CiziNazev, "
            qry = qry & "Cizi_Kod='', "

            ' Unchecked branch: amounts are stored as magnitudes, so an entry of -5 is saved as 5.
            ' The two VAT totals below are plain differences without Math.Abs, so they can still
            ' come out negative.
            If ChkMinusem.Checked = False Then
                ' The quantity goes through cSysnum as a string before Math.Abs, and cSQLnum
                ' formats each number for the SQL text.
                qry = qry & "Mnozstvi_Prijem=" & cSQLnum(Math.Abs(cSysnum(Me.nmeMnozstvi.Value & ""))) & ", "

                qry = qry & "Cena_MJ_Pult=" & 0 & ", "
                qry = qry & "Cena_MJ=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ.Value)) & ", "
                qry = qry & "Cena_MJ_Cizi=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ_Cizi.Value)) & ", "
                qry = qry & "Cena_Celkem=" & cSQLnum(Math.Abs(Me.nm_Cena_Celkem.Value)) & ", "
                qry = qry & "Cena_Celkem_Cizi=" & cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "
                qry = qry & "Sleva_Procenta=" & cSQLnum(Math.Abs(nm_Sleva_Procenta.Value)) & ", "
                qry = qry & "Sleva_Castka=" & cSQLnum(Math.Abs(nm_Sleva_Castka.Value)) & ", "
                qry = qry & "Sleva_Castka_Cizi=" & cSQLnum(Math.Abs(nm_Sleva_Castka_Cizi.Value)) & ", "
                qry = qry & "Cena_MJ_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve.Value)) & ", "
                qry = qry & "Cena_MJ_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve_Cizi.Value)) & ", "
                qry = qry & "Cena_Celkem_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_PoSleve.Value)) & ", "
                qry = qry & "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_PoSleve_Cizi.Value)) & ", "
                ' The purchase unit price copies the per-unit price after discount, not Cena_MJ.
                qry = qry & "Cena_MJ_Nakupni=" & cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve.Value)) & ", "
                ' Per-unit VAT is the line's VAT divided by quantity, e.g. (121 - 100) / 2 = 10.5.
                ' A zero quantity stores zero per-unit VAT.
                qry = qry & "Cena_MJ_DPH=" & cSQLnum(If(nmeMnozstvi.Value = 0, 0, (nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value) / nmeMnozstvi.Value)) & ", "
                qry = qry & "Cena_Celkem_DPH=" & cSQLnum(nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value) & ", "
                qry = qry & "Cena_Celkem_DPH_Cizi=" & cSQLnum(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_PoSleve_Cizi.Value) & ", "
            ElseIf ChkMinusem.Checked = True Then
                qry = qry & "Mnozstvi_Prijem=" & cSQLnum(Math.Abs(cSysnum(Me.nmeMnozstvi.Value & "")) * (-1)) & ", "

                qry = qry & "Cena_MJ_Pult=" & 0 & ", "
                qry = qry & "Cena_MJ=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ.Value) * (-1)) & ", "
                qry = qry & "Cena_MJ_Cizi=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ_Cizi.Value) * (-1)) & ", "
                qry = qry & "Cena_Celkem=" & cSQLnum(Math.Abs(Me.nm_Cena_Celkem.Value) * (-1)) & ", "
                qry = qry & "Cena_Celkem_Cizi=" & cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * (-1)) & ", "
                qry = qry & "Sleva_Procenta=" & cSQLnum(Math.Abs(nm_Sleva_Procenta.Value) * (-1)) & ", "
                qry = qry & "Sleva_Castka=" & cSQLnum(Math.Abs(nm_Sleva_Castka.Value) * (-1)) & ", "
                qry = qry & "Sleva_Castka_Cizi=" & cSQLnum(Math.Abs(nm_Sleva_Castka_Cizi.Value) * (-1)) & ", "
                qry = qry & "Cena_MJ_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve.Value) * (-1)) & ", "
                qry = qry & "Cena_MJ_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve_Cizi.Value) * (-1)) & ", "
                qry = qry & "Cena_Celkem_PoSleve=" & cSQLnum(Math.Abs(nm_Cena_PoSleve.Value) * (-1)) & ", "
                qry = qry & "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(Math.Abs(nm_Cena_PoSleve_Cizi.Value) * (-1)) & ", "
                qry = qry & "Cena_MJ_Nakupni=" & cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve.Value) * (-1)) & ", "
                ' Worked example: (121 - 100) / 2 = 10.5 is stored as -10.5. A zero quantity
                ' stores 0, as in the other branch.
                qry = qry & "Cena_MJ_DPH=" & cSQLnum(If(nmeMnozstvi.Value = 0, 0, Math.Abs((nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value) / nmeMnozstvi.Value) * (-1))) & ", "
                qry = qry & "Cena_Celkem_DPH=" & cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value) * (-1)) & ", "
                qry = qry & "Cena_Celkem_DPH_Cizi=" & cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_PoSleve_Cizi.Value) * (-1)) & ", "
            End If
            qry = qry & "ID_Mena=" & iIDMenaCizi & ", "
            ' If no VAT rate is selected, SelectedItem is Nothing and this line throws. The Catch
            ' block then marks the save as failed.
            qry = qry & "ID_DPH=" & Me.cboSazbaDPH.SelectedItem.DataValue & ", "

            qry = qry & "DPHSazba=" & cSQLnum(Me.nmDPHProcenta.Value) & ", "
            qry = qry & "Kurz=" & cSQLnum(iKurz) & ", "
            qry = qry & "Poznamka=@Poznamka, "
            qry = qry & "AST_Zaloha_Dodano=" & 0 & ", "
            qry = qry & "Zaruka_Dny=" & 0 & ", "
            qry = qry & "Zaruka_Mesice=" & 0 & ", "
            ' The last assignment ends with a space instead of a comma because the WHERE clause
            ' follows.
            qry = qry & "Zaruka_Roky=" & 0 & " "
            ' If no row has this ID, ExecuteNonQuery updates nothing but raises no error, so the
            ' save is not marked as failed.
            qry = qry & "WHERE ID = " & iID

            cmd.CommandText = qry
            cmd.Parameters.AddWithValue("@CiziNazev", Me.CboMajetek.Text)
            cmd.Parameters.AddWithValue("@Poznamka", Me.TxtPoznamka.Text)
            cmd.ExecuteNonQuery()

            ' Runs only after the UPDATE has executed. If GenerateKarty throws, the save is
            ' flagged as failed, but the row update has already been applied and is not undone
            ' here.
            If ChkVytvoritKarty.Checked Then
                GenerateKarty()
            End If

        Catch ex As Exception
            ' Errors are reported here and not rethrown; iUlozeniSelhalo tells Closing that the save
            ' failed.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            iUlozeniSelhalo = True
        Finally
            ' Runs on both success and failure, so the command is released either way.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub
#End Region

End Class
