' Fills one newly numbered document item row from the values on this form and then records
' reservation info for that item. Ulozit gets an ID from NewID and builds one UPDATE statement
' from the form's controls and fields (iIDDoklad, iIDSkupina, iIDKontakt, iIDMenaCizi, iKurz,
' iTypZobrazeni). It runs the statement, then calls ItemReservationInfoSave with the same
' document, item and group IDs. Those fields must be set before Ulozit is called, because the SQL
' text takes their values at the moment it is built.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports Core
Imports Core.Ciselniky
Imports Core.Multimedia
Imports Core.NETCore.Database
Imports Core.NETCore.Produkty
Imports Core.NETCore.Doklady.Prijate
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win

Partial Public Class Import_CarKod
   Inherits IForm

#Region "Ulozit(), PodminkyVol()"

   ''' <summary>
   ''' Saves one scanned line under a new item ID, then records its reservation info. Errors go to
   ''' the shared handler and give False, so the caller can tell that the save failed.
   ''' </summary>
   Private Function Ulozit() As Boolean

      Try

         Dim vCmd As SqlClient.SqlCommand
         Dim vRet, vWork As String

         Dim vIDPolozky As Integer
         ' The UPDATE below touches only the row whose ID is returned here, so this ID is both the
         ' WHERE key and the item ID passed to the reservation call.
         vIDPolozky = NETCore.Database.NewID("DOKLADY_Polozky")

         vWork = "UPDATE DOKLADY_Polozky SET "

         'ID_Doklad
         If iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Faktury Then
            ' Which link column is set depends on the display type. For any type other than
            ' invoices or delivery notes, neither column is written.
            vWork &= " ID_Doklad=" & iIDDoklad & ", "
         ElseIf iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciListy Then
            vWork &= " ID_DodaciList=" & iIDDoklad & ", "
         End If

         ' The product ID is looked up from the group and contact on every save, and the group's
         ' base unit is taken the same way.
         vWork &= " ID_Produkt=" & Core.NETCore.Produkty.Produkt.GetID(iIDSkupina, iIDKontakt, True) & ", "
         vWork &= " ID_Skupina=" & iIDSkupina & ", "
         vWork &= " ID_DruhPohybu=" & 1 & ", "
         vWork &= " ID_Typ=" & 1 & ", "
         vWork &= " PrijmoutNaSklad=" & 1 & ", "
         vWork &= " ID_MJednotka=" & Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDSkupina) & ", "
         vWork &= " Cizi_Nazev='" & NETCore.Database.CorrectSQLString(String.Empty, 80) & "', "
         vWork &= " Cizi_Kod='" & NETCore.Database.CorrectSQLString(TxtCiziKod.Text, 50) & "', "
         vWork &= " Cizi_Znacka='" & NETCore.Database.CorrectSQLString(String.Empty, 50) & "', "

         'mnozstvi prijem, cena
         If optPlusem.Checked Then

            ' The plus branch stores absolute values, so a sign typed on the form is dropped.
            ' Sleva_Procenta keeps its sign in both branches.
            vWork &= "Mnozstvi_Prijem=" & cSQLnum(Math.Abs(CType(nmMnozstvi.Value, Double))) & ", "

            vWork &= "Cena_MJ_Pult=" & cSQLnum(0, RoundDigits) & ", "
            vWork &= "Cena_MJ=" & cSQLnum(Math.Abs(CType(nm_Cena_MJ.Value, Double)), RoundDigits) & ", "
            vWork &= "Cena_MJ_Cizi=" & cSQLnum(Math.Abs(CType(nm_Cena_MJ_Cizi.Value, Double)), RoundDigits) & ", "

            vWork &= "Cena_Celkem=" & cSQLnum(Math.Abs(CType(nm_Cena_Celkem.Value, Double)), RoundDigits) & ", "
            vWork &= "Cena_Celkem_Cizi=" & cSQLnum(Math.Abs(CType(nm_Cena_Celkem_Cizi.Value, Double))) & ", "

            vWork &= "Sleva_Procenta=" & cSQLnum(CDbl(nm_Sleva_Procenta.Value)) & ", "
            vWork &= "Sleva_Castka=" & cSQLnum(Math.Abs(CType(nm_Sleva_Castka.Value, Double)), RoundDigits) & ", "
            vWork &= "Sleva_Castka_Cizi=" & cSQLnum(Math.Abs(CType(nm_Sleva_Castka_Cizi.Value, Double))) & ", "

            vWork &= "Cena_MJ_PoSleve=" & cSQLnum(Math.Abs(CType(nm_Cena_MJ_PoSleve.Value, Double)), RoundDigits) & ", "
            vWork &= "Cena_MJ_PoSleve_Cizi=" & cSQLnum(Math.Abs(CType(nm_Cena_MJ_PoSleve_Cizi.Value, Double))) & ", "
            vWork &= "Cena_Celkem_PoSleve=" & cSQLnum(Math.Abs(CType(nm_Cena_PoSleve.Value, Double)), RoundDigits) & ", "
            vWork &= "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(Math.Abs(CType(nm_Cena_PoSleve_Cizi.Value, Double))) & ", "

            ' The purchase unit price is the unit price after discount.
            vWork &= "Cena_MJ_Nakupni=" & cSQLnum(Math.Abs(CType(nm_Cena_MJ_PoSleve.Value, Double)), RoundDigits) & ", "
            ' Unit VAT is total VAT divided by quantity. For example, 121 with VAT minus 100
            ' without gives 21, and 21 / 3 gives 7. This line has no Math.Abs, so its sign follows
            ' the entered values.
            vWork &= "Cena_MJ_DPH=" & cSQLnum(CType((nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value) / nmMnozstvi.Value, Double), RoundDigits) & ", "
            vWork &= "Cena_Celkem_DPH=" & cSQLnum(CType(nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value, Double), RoundDigits) & ", "

            vWork &= "Cena_Celkem_DPH_Cizi=" & cSQLnum(CType(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_PoSleve_Cizi.Value, Double)) & ", "

            vWork &= "Cena_Naklady=" & cSQLnum(Math.Abs(CType(nmPriplatky.Value, Double)), RoundDigits) & ", "
            vWork &= "Cena_Naklady_Cizi=" & cSQLnum(Math.Abs(CType(nmPriplatkyCizi.Value, Double)), RoundDigits) & ", "

         ElseIf optMinusem.Checked Then

            ' The minus branch applies Math.Abs and then multiplies by -1, so every amount is
            ' negative whatever sign was typed. For example, 5 and -5 both give -5, and the VAT
            ' example becomes -7 and -21. If neither option is checked, all quantity and price
            ' columns are left out of the statement.
            vWork &= "Mnozstvi_Prijem=" & cSQLnum(Math.Abs(CType(nmMnozstvi.Value, Double)) * -1) & ", "

            vWork &= "Cena_MJ_Pult=" & cSQLnum(0, RoundDigits) & ", "
            vWork &= "Cena_MJ=" & cSQLnum(Math.Abs(CType(nm_Cena_MJ.Value, Double)) * -1, RoundDigits) & ", "
            vWork &= "Cena_MJ_Cizi=" & cSQLnum(Math.Abs(CType(nm_Cena_MJ_Cizi.Value, Double)) * -1, RoundDigits) & ", "

            vWork &= "Cena_Celkem=" & cSQLnum(Math.Abs(CType(nm_Cena_Celkem.Value, Double)) * -1, RoundDigits) & ", "
            vWork &= "Cena_Celkem_Cizi=" & cSQLnum(Math.Abs(CType(nm_Cena_Celkem_Cizi.Value, Double)) * -1) & ", "

            vWork &= "Sleva_Procenta=" & cSQLnum(CDbl(nm_Sleva_Procenta.Value)) & ", "
            vWork &= "Sleva_Castka=" & cSQLnum(Math.Abs(CType(nm_Sleva_Castka.Value, Double)) * -1, RoundDigits) & ", "
            vWork &= "Sleva_Castka_Cizi=" & cSQLnum(Math.Abs(CType(nm_Sleva_Castka_Cizi.Value, Double)) * -1) & ", "

            vWork &= "Cena_MJ_PoSleve=" & cSQLnum(Math.Abs(CType(nm_Cena_MJ_PoSleve.Value, Double)) * -1, RoundDigits) & ", "
            vWork &= "Cena_MJ_PoSleve_Cizi=" & cSQLnum(Math.Abs(CType(nm_Cena_MJ_PoSleve_Cizi.Value, Double)) * -1) & ", "
            vWork &= "Cena_Celkem_PoSleve=" & cSQLnum(Math.Abs(CType(nm_Cena_PoSleve.Value, Double)) * -1, RoundDigits) & ", "
            vWork &= "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(Math.Abs(CType(nm_Cena_PoSleve_Cizi.Value, Double)) * -1) & ", "

            vWork &= "Cena_MJ_Nakupni=" & cSQLnum(Math.Abs(CType(nm_Cena_MJ_PoSleve.Value, Double)) * -1, RoundDigits) & ", "
            vWork &= "Cena_MJ_DPH=" & cSQLnum(Math.Abs(CType((nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value) / nmMnozstvi.Value, Double)) * -1, RoundDigits) & ", "
            vWork &= "Cena_Celkem_DPH=" & cSQLnum(Math.Abs(CType(nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value, Double)) * -1, RoundDigits) & ", "

            vWork &= "Cena_Celkem_DPH_Cizi=" & cSQLnum(Math.Abs(CType(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_PoSleve_Cizi.Value, Double)) * -1) & ", "

            vWork &= "Cena_Naklady=" & cSQLnum(Math.Abs(CType(nmPriplatky.Value, Double)) * -1, RoundDigits) & ", "
            vWork &= "Cena_Naklady_Cizi=" & cSQLnum(Math.Abs(CType(nmPriplatkyCizi.Value, Double)) * -1, RoundDigits) & ", "
         End If

         ' From here on, each column is written for both branches.
         vWork &= "ID_Mena=" & iIDMenaCizi & ", "
         ' If no VAT rate is selected, SelectedItem is Nothing. Reading DataValue then throws, and
         ' the catch block returns False.
         vWork &= "ID_DPH=" & cboSazbaDPH.SelectedItem.DataValue & ", "

         vWork &= "DPHSazba=" & cSQLnum(CDbl(nmDPHProcenta.Value)) & ", "
         vWork &= "Kurz=" & cSQLnum(iKurz) & ", "
         vWork &= "Poznamka='" & NETCore.Database.CorrectSQLString(TxtPoznamka.Text, 100) & "', "

         vWork &= "Zaruka_Dny=0, "
         vWork &= "Zaruka_Mesice=0, "
         ' Every fragment before this one ends with a comma. Zaruka_Roky has none, so it must stay
         ' the last column before WHERE.
         vWork &= "Zaruka_Roky=0 "

         vWork &= "WHERE ID=" & vIDPolozky

         vCmd = New SqlClient.SqlCommand(vWork, NETCore.Database.Connection)
         ' The affected-row count is not checked, so an UPDATE that matches no row still continues
         ' to the reservation save.
         vRet = vCmd.ExecuteNonQuery()
         NETCore.Database.Close(vCmd)

         ' This runs only after the UPDATE succeeds. Any exception from either step skips the
         ' remaining work and is turned into False below.
         NETCore.Doklady.Prijate.Doklad.ItemReservationInfoSave(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, vIDPolozky, iIDSkupina)
         Return True

      Catch ex As Exception
         ' The error is reported through the shared handler together with this method's identity,
         ' and is not thrown on, so the caller sees only the Boolean result.
         NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
         Return False
      End Try


   End Function


#End Region

End Class
