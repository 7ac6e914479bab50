' Builds a single UPDATE statement from the form's controls and runs it on the shared database
' connection, saving an edited received-goods line to DOKLADY_Polozky. Document link, product,
' group, movement and stock-type columns are written only while the line has not been received
' into stock. Unit, foreign names, prices, VAT, currency and note are written on every save. The
' plus/minus option buttons choose the sign of the quantity and money columns, and after the
' update an unreceived line also has its item reservation saved.
Imports System.Data.SqlClient

Imports Ixleza.Controls
Imports Core
Imports Core.NETCore.Doklady.Prijate


Partial Public Class Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Reset at the start of each Ulozit and set only in its catch block, so it describes just the
    ''' latest save attempt.
    ''' </summary>
    Private iUlozeniSelhalo As Boolean

#Region " Methods "

#Region " Load "

#Region " Save"

    ''' <summary>
    ''' Writes the edited line back to the row iID with one UPDATE. Any exception is passed to the
    ''' error handler and not rethrown; a failed save sets iUlozeniSelhalo, and Closing keeps the
    ''' dialog open.
    ''' </summary>
    Private Sub Ulozit()
        ' Cleared first so a failure from an earlier attempt does not carry over to this one.
        iUlozeniSelhalo = False

        Try

            Dim SQL As String
            Dim Cmd As SqlCommand

            SQL = "UPDATE DOKLADY_Polozky SET "

            ' Once the line is received into stock its identity columns stay as stored, and only
            ' the descriptive and price columns below change.
            If iPrijatoNaSklad = False Then

                ' The display type picks which foreign key receives the parent ID. For any other
                ' value neither column is written and the existing link is kept.
                Select Case iTypZobrazeni

                    Case NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Knihy

                        SQL = SQL & " ID_Doklad=" & iIDDoklad & ", "

                    Case NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciListy

                        SQL = SQL & " ID_DodaciList=" & iIDDoklad & ", "

                End Select

                ' The product ID is resolved from the selected group and iIDKontakt through
                ' Produkt.GetID, not read from a control.
                SQL = SQL & " ID_Produkt=" & NETCore.Produkty.Produkt.GetID(Me.CtlProductGroup1.IDSkupina, iIDKontakt, True) & ", "
                SQL = SQL & " ID_Skupina=" & Me.CtlProductGroup1.IDSkupina & ", "
                SQL = SQL & " ID_DruhPohybu=" & enumDruhPohybu.Nakup & ", "
                SQL = SQL & " ID_Typ=" & enumTypSkladu.Sklad & ", "
                SQL = SQL & " PrijmoutNaSklad=" & 1 & ", "

            End If

            ' If no unit is selected, SelectedItem.DataValue throws before any SQL runs, and the
            ' row stays unchanged.
            SQL = SQL & " ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", "

            ' Text values are passed through CorrectSQLString with a length argument and wrapped
            ' in quotes here. Numeric values go through cSQLnum instead.
            SQL = SQL & " Cizi_Nazev='" & NETCore.Database.CorrectSQLString(CtlMinicrossItem1.Nazev, 80) & "', "
            SQL = SQL & " Cizi_Kod='" & NETCore.Database.CorrectSQLString(CtlMinicrossItem1.Kod, 50) & "', "
            SQL = SQL & " Cizi_Znacka='" & NETCore.Database.CorrectSQLString(CtlMinicrossItem1.Znacka, 50) & "', "

            ' Plus stores absolute values and minus stores the same magnitudes negated, so an
            ' entered quantity of -3 saves as 3 or -3. If neither option is checked, the whole
            ' quantity and price block is skipped and the statement stays well formed.
            If Me.optPlusem.Checked Then

                SQL = SQL & "Mnozstvi_Prijem=" & NETCore.Database.cSQLnum(Math.Abs(nmeMnozstvi.Value)) & ", "
                SQL = SQL & "Cena_MJ_Pult=" & NETCore.Database.cSQLnum(0) & ", "
                SQL = SQL & "Cena_MJ=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value), RoundDigits) & ", "
                SQL = SQL & "Cena_MJ_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value)) & ", "
                SQL = SQL & "Cena_Celkem=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value), RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value)) & ", "

                ' The discount percentage is stored as entered in both branches, with no Abs and
                ' no sign flip.
                SQL = SQL & "Sleva_Procenta=" & NETCore.Database.cSQLnum(nm_Sleva_Procenta.Value) & ", "
                SQL = SQL & "Sleva_Castka=" & NETCore.Database.cSQLnum(Math.Abs(nm_Sleva_Castka.Value), RoundDigits) & ", "
                SQL = SQL & "Sleva_Castka_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Sleva_Castka_Cizi.Value)) & ", "

                SQL = SQL & "Cena_MJ_PoSleve=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve.Value), RoundDigits) & ", "
                SQL = SQL & "Cena_MJ_PoSleve_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve_Cizi.Value)) & ", "
                SQL = SQL & "Cena_Celkem_PoSleve=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve.Value), RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_PoSleve_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve_Cizi.Value)) & ", "
                ' Division binds before addition, so this is unit price after discount plus
                ' surcharge per unit. For example, 100 + 50 / 5 = 110.
                SQL = SQL & "Cena_MJ_Nakupni=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve.Value) + Math.Abs(nmPriplatky.Value) / Math.Abs(nmeMnozstvi.Value), RoundDigits) & ", "
                ' This is VAT per unit: gross minus net after discount, divided by quantity, so
                ' (363 - 300) / 3 = 21. In this branch the sign follows the entered values rather
                ' than being forced positive.
                SQL = SQL & "Cena_MJ_DPH=" & NETCore.Database.cSQLnum((nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value) / nmeMnozstvi.Value, RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_DPH=" & NETCore.Database.cSQLnum(nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value, RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_DPH_Cizi=" & NETCore.Database.cSQLnum(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_PoSleve_Cizi.Value) & ", "
                SQL = SQL & "Cena_Naklady=" & NETCore.Database.cSQLnum(Math.Abs(nmPriplatky.Value), RoundDigits) & ", "
                SQL = SQL & "Cena_Naklady_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nmPriplatkyCizi.Value), RoundDigits) & ", "

            ElseIf Me.optMinusem.Checked Then

                SQL = SQL & "Mnozstvi_Prijem=" & NETCore.Database.cSQLnum(Math.Abs(nmeMnozstvi.Value) * (-1)) & ", "
                SQL = SQL & "Cena_MJ_Pult=" & NETCore.Database.cSQLnum(0) & ", "
                SQL = SQL & "Cena_MJ=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ.Value) * (-1), RoundDigits) & ", "
                SQL = SQL & "Cena_MJ_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_Cizi.Value) * (-1)) & ", "
                SQL = SQL & "Cena_Celkem=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem.Value) * (-1), RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_Celkem_Cizi.Value) * (-1)) & ", "

                SQL = SQL & "Sleva_Procenta=" & NETCore.Database.cSQLnum(nm_Sleva_Procenta.Value) & ", "
                SQL = SQL & "Sleva_Castka=" & NETCore.Database.cSQLnum(Math.Abs(nm_Sleva_Castka.Value) * (-1), RoundDigits) & ", "
                SQL = SQL & "Sleva_Castka_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Sleva_Castka_Cizi.Value) * (-1)) & ", "

                SQL = SQL & "Cena_MJ_PoSleve=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve.Value) * (-1), RoundDigits) & ", "
                SQL = SQL & "Cena_MJ_PoSleve_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_MJ_PoSleve_Cizi.Value) * (-1)) & ", "
                SQL = SQL & "Cena_Celkem_PoSleve=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve.Value) * (-1), RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_PoSleve_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve_Cizi.Value) * (-1)) & ", "
                ' The parentheses negate the whole purchase price, so 100 + 50 / 5 becomes -110.
                SQL = SQL & "Cena_MJ_Nakupni=" & NETCore.Database.cSQLnum((Math.Abs(nm_Cena_MJ_PoSleve.Value) + Math.Abs(nmPriplatky.Value) / Math.Abs(nmeMnozstvi.Value)) * (-1), RoundDigits) & ", "
                ' Abs is applied to the quotient and then negated, so VAT per unit is always
                ' stored as zero or negative here.
                SQL = SQL & "Cena_MJ_DPH=" & NETCore.Database.cSQLnum(Math.Abs((nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value) / nmeMnozstvi.Value) * (-1), RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_DPH=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value) * (-1), RoundDigits) & ", "
                SQL = SQL & "Cena_Celkem_DPH_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_PoSleve_Cizi.Value) * (-1)) & ", "
                SQL = SQL & "Cena_Naklady=" & NETCore.Database.cSQLnum(Math.Abs(nmPriplatky.Value) * (-1), RoundDigits) & ", "
                SQL = SQL & "Cena_Naklady_Cizi=" & NETCore.Database.cSQLnum(Math.Abs(nmPriplatkyCizi.Value) * (-1), RoundDigits) & ", "

            End If

            ' These columns are written in every mode. The warranty fields are reset to zero on
            ' each save.
            SQL = SQL & "ID_Mena=" & iIDMenaCizi & ", "
            SQL = SQL & "ID_DPH=" & cboSazbaDPH.SelectedItem.DataValue & ", "
            SQL = SQL & "DPHSazba=" & NETCore.Database.cSQLnum(nmDPHProcenta.Value) & ", "
            SQL = SQL & "Kurz=" & NETCore.Database.cSQLnum(iKurz) & ", "
            SQL = SQL & "Poznamka='" & NETCore.Database.CorrectSQLString(TxtPoznamka.Text, 100) & "', "
            SQL = SQL & "Zaruka_Dny=0, "
            SQL = SQL & "Zaruka_Mesice=0, "
            SQL = SQL & "Zaruka_Roky=0 "
            ' The last SET fragment has no trailing comma, and the WHERE clause limits the update
            ' to the row iID.
            SQL = SQL & "WHERE ID=" & iID


            Cmd = New SqlCommand(SQL, NETCore.Database.Connection)
            Cmd.ExecuteNonQuery()
            NETCore.Database.Close(Cmd)


            ' This point is reached only when the UPDATE did not throw. The reservation is keyed
            ' by document ID, line ID and the selected group.
            If Not iPrijatoNaSklad Then

                Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.ItemReservationInfoSave(iIDDoklad, iID, CtlProductGroup1.IDSkupina)

            End If


        Catch ex As Exception

            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' The flag is the only signal of failure left to callers, because the exception is not
            ' rethrown.
            iUlozeniSelhalo = True

        End Try

    End Sub

#End Region

#End Region

#Region " Move "


#End Region

#Region " Enable "


#End Region

#Region " Delete "


#End Region

#End Region


End Class
