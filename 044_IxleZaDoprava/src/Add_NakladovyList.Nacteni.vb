' Fills the freight-list form from one row of DOPRAVA_NakladoveListy, selected by iID. Nacist
' reads the row through a data reader and copies the recipient, sender, shipment and payment
' columns into the matching controls. It also fills the currency and carrier combos, sets the
' linked-record controls and loads the attachments. The reader and command are closed in Finally
' whatever happens, and SetTlacitka runs last, after the data has been loaded or the load has
' failed.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Add_NakladovyList
    Inherits Ixleza.Controls.IForm

    Private Sub Nacist()

        Dim sqCm As New SqlClient.SqlCommand
        sqCm.Connection = Core.NETCore.Database.Connection

        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            ' Only the first row returned is read. If no row matches iID, every control keeps
            ' whatever value it already had.
            sqCm.CommandText = "SELECT * from DOPRAVA_NakladoveListy WITH (NOLOCK) WHERE ID=" & iID
            Rs = sqCm.ExecuteReader
            If Rs.Read Then

                ' In add-new mode the number and date shown are a fresh temporary series value and
                ' the server's date, not the stored ones. All other fields are still copied from
                ' the row.
                If AddNewMode Then
                    LblCislo.Text = Core.NETCore.DocumentSeries.Series.GetTemporarySeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.Code_NakladovyListPokladnySkladovy)
                    LblDatum.Text = Core.DateTime.ServerDateTime.ServerDate
                Else
                    ' Appending "" turns a DBNull column into an empty string before Trim, so a
                    ' null shows as blank instead of raising an error. The same idiom is used on
                    ' every column below.
                    LblCislo.Text = Trim(Rs("Ciselna_Rada") & "")
                    LblDatum.Text = Trim(Rs("Datum_Vystaveni") & "")
                End If

                ' Val gives 0 for an empty or non-numeric string, so a null ID_Doklad becomes 0.
                AX_Doklad1.IDDoklad = Val(Rs("ID_Doklad") & "")

                Prijemce_Nazev.Text = Trim(Rs("Prijemce_NazevFirmy") & "")
                Prijemce_Ulice.Text = Trim(Rs("Prijemce_Ulice") & "")
                Prijemce_PSC.Text = Trim(Rs("Prijemce_PSC") & "")
                Prijemce_Mesto.Text = Trim(Rs("Prijemce_Mesto") & "")
                Prijemce_Okres.Text = Trim(Rs("Prijemce_Okres") & "")
                Prijemce_Kraj.Text = Trim(Rs("Prijemce_Kraj") & "")
                Prijemce_Stat.Text = Trim(Rs("Prijemce_Stat") & "")
                Prijemce_IC.Text = Trim(Rs("Prijemce_ICO") & "")
                Prijemce_DIC.Text = Trim(Rs("Prijemce_DIC") & "")
                Prijemce_Telefon.Text = Trim(Rs("Prijemce_Telefon") & "")
                Prijemce_Fax.Text = Trim(Rs("Prijemce_Fax") & "")
                Prijemce_Mobil.Text = Trim(Rs("Prijemce_Mobil") & "")
                Prijemce_Email.Text = Trim(Rs("Prijemce_Email") & "")

'ODESILATEL -----------------------------------------------------------------------------------

                Odesilatel_NazevFirmy.Text = Trim(Rs("Odesilatel_NazevFirmy") & "")
                Odesilatel_Ulice.Text = Trim(Rs("Odesilatel_Ulice") & "")
                Odesilatel_PSC.Text = Trim(Rs("Odesilatel_PSC") & "")
                Odesilatel_Mesto.Text = Trim(Rs("Odesilatel_Mesto") & "")
                Odesilatel_Okres.Text = Trim(Rs("Odesilatel_Okres") & "")
                Odesilatel_Stat.Text = Trim(Rs("Odesilatel_Stat") & "")
                Odesilatel_IC.Text = Trim(Rs("Odesilatel_ICO") & "")
                Odesilatel_DIC.Text = Trim(Rs("Odesilatel_DIC") & "")
                Odesilatel_Telefon.Text = Trim(Rs("Odesilatel_Telefon") & "")
                Odesilatel_Fax.Text = Trim(Rs("Odesilatel_Fax") & "")
                Odesilatel_Mobil.Text = Trim(Rs("Odesilatel_Mobil") & "")
                Odesilatel_Email.Text = Trim(Rs("Odesilatel_Email") & "")

'ZASILKA --------------------------------------------------------------------------------------


                Zasilka_EANStatic.Text = Trim(Rs("EAN_Static") & "")
                Zasilka_EANDynamic.Text = Trim(Rs("EAN_Dynamic") & "")
                Zasilka_StaniceUrceni.Text = Trim(Rs("Stanice_Urceni") & "")
                Zasilka_PodaciPosta.Text = Trim(Rs("Podaci_Posta") & "")
                Zasilka_PopisObsahu.Text = Trim(Rs("PopisObsahuZasilky") & "")

                Zasilka_Hmotnost.Text = Trim(Rs("Hmotnost_Zasilky") & "")
                Zasilka_PocetBaliku.Text = Trim(Rs("Balik_Pocet") & "")
                Zasilka_CisloBaliku.Text = Trim(Rs("Balik_Cislo") & "")
                Zasilka_RozmerX.Text = Trim(Rs("Rozmer_X") & "")

                Zasilka_RozmerY.Text = Trim(Rs("Rozmer_Y") & "")
                Zasilka_RozmerZ.Text = Trim(Rs("Rozmer_Z") & "")


'HODNOTA -----------------------------------------------------------------------------------

                Hodnota_VarSymbol.Text = Trim(Rs("Slozenka_Variabil") & "")
                Hodnota_SpecSymbol.Text = Trim(Rs("Slozenka_Specificky") & "")
                Hodnota_KonstSymbol.Text = Trim(Rs("Slozenka_Kontantni") & "")
                Hodnota_CisloUctu.Text = Trim(Rs("Slozenka_Ucet") & "")
                Hodnota_KodBanky.Text = Trim(Rs("Slozenka_KodBanky") & "")

                Hodnota_Castka.Text = Core.NETCore.Database.cSysnum(Rs("Slozenka_Castka") & "")

                ' The currency combo is refilled, and its preselected item is looked up by ID from
                ' the stored Dobirka_Castka_Mena value.
                Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 2, _
                           Core.NETCore.Ciselniky.Ciselnik.FindItem(19, Trim(Rs("Dobirka_Castka_Mena") & ""), Core.Enums.MetodaHledani.DleID, 2), False, " ", Core.CoreOld.enums_CntrSortType.NoSort, Core.CoreOld.enums_CntrSortOrder.Ascending)

                Core.NETCore.Dopravy.UI.FillListOfDopravy(CboDoprava, Val(Rs("ID_Doprava") & ""), True, "")

                AX_ObchodniPripad1.IDPripad = Val(Rs("ID_Pripad") & "")
                ' The contact is assigned only for a positive ID. A 0 or null ID_Prijemce leaves
                ' the contact control as it was.
                If Val(Rs("ID_Prijemce") & "") > 0 Then
                    AX_ObchodniPripad1.IDKontakt = Val(Rs("ID_Prijemce") & "")
                End If

                ' Only a stored value of exactly 1 checks the box. A 0, a null or any other
                ' number, such as 2, unchecks it.
                If Val(Rs("Dorucit_Sobota") & "") = 1 Then
                    chkSobotniDoprava.Checked = True
                Else
                    chkSobotniDoprava.Checked = False
                End If

                ' IIf returns an Object, which is converted back to Boolean for Checked. It
                ' follows the same rule: only 1 means checked.
                chkGEIS_D12.Checked = IIf(Val(Rs("GEIS_D12") & "") = 1, True, False)
                chkGEIS_SMSAvizo.Checked = IIf(Val(Rs("GEIS_SMSAvizo") & "") = 1, True, False)
                chkGEIS_TelAvizo.Checked = IIf(Val(Rs("GEIS_TelAvizo") & "") = 1, True, False)

            End If

            ' Attachments are loaded for iID even when no row was found. They are skipped only if
            ' an exception was thrown above.
            Files_Attached2.Nacist(iID, Core.IO.Files.Enums.AttachDocType.AttachDoc_Dokument_NakladovyList)

        Catch ex As Exception
            ' The exception is reported and then swallowed, so the caller never sees it and the
            ' form stays open with partly filled controls.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Rs may still be Nothing here if ExecuteReader threw.
            Core.NETCore.Database.Close(Rs, sqCm)

        End Try

        ' This runs after the Try block on success and on failure alike, so the buttons always
        ' reflect the state left by the load.
        SetTlacitka()


    End Sub

End Class
