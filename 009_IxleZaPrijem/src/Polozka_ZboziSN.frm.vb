' Saves the edited values of one document item by building a single UPDATE statement on
' DOKLADY_Polozky for the row iID. The statement's content depends on the form's state: an item
' not yet received into the warehouse also gets its document link, product, group and type
' rewritten. The optPlusem or optMinusem choice decides whether amounts are stored as positive or
' negated values. After the update, a not-yet-received item also has its reservation info saved.
' Any failure is reported through the error handler and recorded in iUlozeniSelhalo.
Imports System.Math
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.UI


Partial Public Class Polozka_ZboziSN
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Result flag of the last Ulozit call: reset to False when a save starts and set to True only
    ''' in its Catch block, so other code in the class can check it after calling Ulozit.
    ''' </summary>
    Private iUlozeniSelhalo As Boolean

    ''' <summary>
    ''' Shows the wait cursor on this form and the main form, runs the update and restores both
    ''' cursors; because the Catch does not rethrow, the cursor reset at the end runs whether or not
    ''' the save failed.
    ''' </summary>
    Private Sub Ulozit()
        iUlozeniSelhalo = False

        ' DoEvents is called around the cursor change so pending window messages are processed and
        ' the wait cursor is actually shown before the blocking database work starts.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        Try

            Dim SQL As String
            SQL = "UPDATE DOKLADY_Polozky SET "

            ' Only an item not yet received into the warehouse has its document link, product,
            ' group, movement type, goods type and receive state rewritten; for a received item
            ' these columns keep their stored values.
            If iPrijatoNaSklad = False Then
                ' The display type picks which column gets iIDDoklad: ID_Doklad for items listed
                ' by document, ID_DodaciList for items listed by delivery note; for any other type
                ' neither column is set.
                If iTypZobrazeni = Enums.TypZobrazeniPolozek.PrijatePoDokladech Then

                    SQL = SQL & " ID_Doklad=" & iIDDoklad & ", "

                ElseIf iTypZobrazeni = Enums.TypZobrazeniPolozek.PrijatePoDL Then

                    SQL = SQL & " ID_DodaciList=" & iIDDoklad & ", "

                End If

                ' Produkt.GetID is given the selected group, the contact and True, and its result
                ' is written as the product ID.
                SQL = SQL & " ID_Produkt=" & Core.NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, iIDKontakt, True) & ", "
                SQL = SQL & " ID_Skupina=" & CtlProductGroup1.IDSkupina & ", "
                SQL = SQL & " ID_DruhPohybu=" & Enums.DruhPohybuResource.Prijem & ", "              'nastavím jako příjem, ale ještě se změní do TreeView
                SQL = SQL & " ID_Typ=" & Enums.TypZbozi.Zbozi & ", "
                SQL = SQL & " PrijmoutNaSklad=" & Enums.PrijmoutNaSklad.Neprijato & ", "

            End If

            ' Every SET fragment ends with a comma and a space except the final Zaruka_Roky, so
            ' any new column must be inserted before that line with the same trailing separator.
            SQL = SQL & " ID_MJednotka=" & Me.cboMJednotky.SelectedItem.DataValue & ", "
            'Po přesunu na zakladní měnu ukládám zaokrouhlené hodnoty
            If optPlusem.Checked Then
                ' The positive branch stores absolute values, so the sign typed into the inputs is
                ' ignored; base-currency columns are rounded to RoundDigits while most
                ' foreign-currency ones are stored unrounded.
                SQL = SQL & "Mnozstvi_Prijem=" & cSQLnum(Math.Abs(Me.nmeMnozstvi.Value)) & ", "
                SQL = SQL & "Cena_MJ_Pult=" & cSQLnum(0) & ", "
                SQL = SQL & "Cena_MJ=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "                 'mas. cena v zakladní měně, přijatá celková
                SQL = SQL & "Cena_MJ_Cizi=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ_Cizi.Value)) & ", "                 'mas. cena v cizí měně, přijatá celková
                SQL = SQL & "Cena_Celkem=" & cSQLnum(Math.Abs(Me.nm_Cena_Celkem.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "               'cena celkem bez daně v zakladní měně
                SQL = SQL & "Cena_Celkem_Cizi=" & cSQLnum(Math.Abs(Me.nm_Cena_Celkem_Cizi.Value)) & ", "               'cena celkem bez daně v cizí měně

                ' The discount percentage is stored as entered, without Abs, in both branches.
                SQL = SQL & "Sleva_Procenta=" & cSQLnum(Me.nm_Sleva_Procenta.Value) & ", "

                SQL = SQL & "Sleva_Castka=" & cSQLnum(Math.Abs(Me.nm_Sleva_Castka.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "                     'sleva v zakladní měně
                SQL = SQL & "Sleva_Castka_Cizi=" & cSQLnum(Math.Abs(Me.nm_Sleva_Castka_Cizi.Value)) & ", "                     'sleva v cizí měně
                SQL = SQL & "Cena_MJ_PoSleve=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ_PoSleve.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "                      'cena MJ konečná po slevě
                SQL = SQL & "Cena_MJ_PoSleve_Cizi=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ_PoSleve_Cizi.Value)) & ", "                      'cena MJ konečná po slevě
                SQL = SQL & "Cena_Celkem_PoSleve=" & cSQLnum(Math.Abs(Me.nm_Cena_PoSleve.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "                    'cena konečná celkem po slevě
                SQL = SQL & "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(Math.Abs(Me.nm_Cena_PoSleve_Cizi.Value)) & ", "                    'cena konečná celkem po slevě

                ' Division binds before addition, so only the surcharges are spread over the
                ' quantity: unit price 100, surcharges 30, quantity 3 gives 100 + 30 / 3 = 110.
                SQL = SQL & "Cena_MJ_Nakupni=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ_PoSleve.Value) + Math.Abs(Me.nmPriplatky.Value) / Math.Abs(Me.nmeMnozstvi.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "     'pořizovací, včetně slevy a příplatků
                ' VAT per unit is the VAT-inclusive total minus the net total, divided by
                ' quantity: 1210 minus 1000 over 5 units gives 42; here the sign follows the
                ' inputs, since no Abs is applied.
                SQL = SQL & "Cena_MJ_DPH=" & cSQLnum((Me.nm_Cena_PoSleve_SDPH.Value - Me.nm_Cena_PoSleve.Value) / Me.nmeMnozstvi.Value, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_DPH=" & cSQLnum(Me.nm_Cena_PoSleve_SDPH.Value - Me.nm_Cena_PoSleve.Value, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_DPH_Cizi=" & cSQLnum(Me.nm_Cena_PoSleve_SDPH_Cizi.Value - Me.nm_Cena_PoSleve_Cizi.Value) & ", "
                SQL = SQL & "Cena_Naklady=" & cSQLnum(Math.Abs(Me.nmPriplatky.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                SQL = SQL & "Cena_Naklady_Cizi=" & cSQLnum(Math.Abs(Me.nmPriplatkyCizi.Value), Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
            ElseIf optMinusem.Checked Then

                ' The negative branch negates the absolute value of each amount, so a quantity
                ' entered as 3 or -3 is saved as -3 alike.
                SQL = SQL & "Mnozstvi_Prijem=" & cSQLnum(Math.Abs(Me.nmeMnozstvi.Value) * -1) & ", "                                                                'v případě vratky je mnozstvi ulozeno jako zaporne
                SQL = SQL & "Cena_MJ_Pult=" & cSQLnum(0) & ", "
                SQL = SQL & "Cena_MJ=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ.Value) * -1, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "                          'mas. cena v zakladní měně, přijatá celková
                SQL = SQL & "Cena_MJ_Cizi=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ_Cizi.Value) * -1) & ", "                          'mas. cena v cizí měně, přijatá celková
                SQL = SQL & "Cena_Celkem=" & cSQLnum(Math.Abs(Me.nm_Cena_Celkem.Value) * -1, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "                        'cena celkem bez daně v zakladní měně
                SQL = SQL & "Cena_Celkem_Cizi=" & cSQLnum(Math.Abs(Me.nm_Cena_Celkem_Cizi.Value) * -1) & ", "                 'cena celkem bez daně v cizí měně
                SQL = SQL & "Sleva_Procenta=" & cSQLnum(Me.nm_Sleva_Procenta.Value) & ", "

                SQL = SQL & "Sleva_Castka=" & cSQLnum(Math.Abs(Me.nm_Sleva_Castka.Value) * -1, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "                        'sleva v zakladní měně
                SQL = SQL & "Sleva_Castka_Cizi=" & cSQLnum(Math.Abs(Me.nm_Sleva_Castka_Cizi.Value) * -1) & ", "                 'sleva v cizí měně
                SQL = SQL & "Cena_MJ_PoSleve=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ_PoSleve.Value) * -1, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "                 'cena MJ konečná po slevě
                SQL = SQL & "Cena_MJ_PoSleve_Cizi=" & cSQLnum(Math.Abs(Me.nm_Cena_MJ_PoSleve_Cizi.Value) * -1) & ", "          'cena MJ konečná po slevě
                SQL = SQL & "Cena_Celkem_PoSleve=" & cSQLnum(Math.Abs(Me.nm_Cena_PoSleve.Value) * -1, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "               'cena konečná celkem po slevě
                SQL = SQL & "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(Math.Abs(Me.nm_Cena_PoSleve_Cizi.Value) * -1) & ", "        'cena konečná celkem po slevě

                ' Same purchase price as the positive branch, surcharges per unit added to the
                ' discounted unit price, then negated as a whole: 100 + 30 / 3 becomes -110.
                SQL = SQL & "Cena_MJ_Nakupni=" & cSQLnum((Math.Abs(Me.nm_Cena_MJ_PoSleve.Value) + Math.Abs(Me.nmPriplatky.Value) / Math.Abs(Me.nmeMnozstvi.Value)) * -1, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                ' Unlike the positive branch, the VAT values here are forced negative through Abs
                ' before negation, whatever the sign of the inputs.
                SQL = SQL & "Cena_MJ_DPH=" & cSQLnum(Math.Abs((Me.nm_Cena_PoSleve_SDPH.Value - Me.nm_Cena_PoSleve.Value) / Me.nmeMnozstvi.Value) * -1, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_DPH=" & cSQLnum(Math.Abs(Me.nm_Cena_PoSleve_SDPH.Value - Me.nm_Cena_PoSleve.Value) * -1, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_DPH_Cizi=" & cSQLnum(Math.Abs(Me.nm_Cena_PoSleve_SDPH_Cizi.Value - Me.nm_Cena_PoSleve_Cizi.Value) * -1) & ", "

                SQL = SQL & "Cena_Naklady=" & cSQLnum(Math.Abs(Me.nmPriplatky.Value) * -1, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
                SQL = SQL & "Cena_Naklady_Cizi=" & cSQLnum(Math.Abs(Me.nmPriplatkyCizi.Value) * -1, Core.NETCore.Doklady.Prijate.UI.RoundDigits) & ", "
            End If



            ' The remaining columns are written whether or not the item was received and whichever
            ' sign option is chosen.
            SQL = SQL & "ID_Mena=" & iIDMenaCizi & ", "
            SQL = SQL & "ID_DPH=" & Me.cboSazbaDPH.SelectedItem.DataValue & ", "
            SQL = SQL & "DPHSazba=" & cSQLnum(Me.nmDPHProcenta.Value) & ", "
            SQL = SQL & "Kurz=" & cSQLnum(iKurz) & ", "
            ' The note text goes through CorrectSQLString with 100 before it is placed between the
            ' single quotes.
            SQL = SQL & "Poznamka='" & CorrectSQLString(Me.TxtPoznamka.Text, 100) & "', "
            ' The three warranty fields are reset to zero on every save.
            SQL = SQL & "Zaruka_Dny=0, "
            SQL = SQL & "Zaruka_Mesice=0, "
            SQL = SQL & "Zaruka_Roky=0 "
            ' The WHERE clause limits the update to the item row identified by iID.
            SQL = SQL & "WHERE ID=" & iID


            ' The command runs on the shared Database connection and is then handed to
            ' Database.Close.
            Dim iCmd As New SqlClient.SqlCommand(SQL, Core.NETCore.Database.Connection)
            iCmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(iCmd)

            'jen pro nepřijaté položky. Pro přijaté to je zbytečné cotbytak uloženo při uzavření formuláře (nastavení vstupu do skladu)
            If iPrijatoNaSklad = False Then
                ' Passes the current session info, the document ID, the item ID and the selected
                ' product group; it runs only after the UPDATE has executed without an exception.
                NETCore.Doklady.Prijate.Doklad.ItemReservationInfoSave(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, iID, Me.CtlProductGroup1.IDSkupina)

            End If

        Catch ex As Exception
            ' The error is reported with the current method and the flag marks the save as failed;
            ' the remaining statements of the Try, including the reservation save, are skipped.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            iUlozeniSelhalo = True
        End Try

        ' The cursors are restored outside the Try, so this also runs after a failed save.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()

    End Sub

End Class
