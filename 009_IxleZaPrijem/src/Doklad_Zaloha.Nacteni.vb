' Loads the record whose ID is iID from the DOKLADY table into this form in two stages. The first
' stage reads the row's fields into labels, text boxes, combo boxes and numeric controls, and
' keeps the currencies, rate and flags in fields. The second stage passes those fields and the
' contact to the child controls. A progress indicator is raised at the start and cleared at the
' end, on every path.
Imports Core.NETCore.Ciselniky.Ciselnik
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.NETCore.UI.ErrorHandler
Imports Core.NETCore.Database
Imports Core.NETCore.Partneri.UI

Partial Public Class Doklad_Zaloha
    Inherits Ixleza.Controls.IForm

    Private Sub Nacist()
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(2, 1, Translator.LocalizedString(1419))

        ' Only supervisors change ViewHledani here; for other users the control keeps whatever
        ' value it already has.
        If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            AX_Zakaznik1.ViewHledani = True
        End If

        Dim Cmd As New SqlClient.SqlCommand
        Dim DR As SqlClient.SqlDataReader = Nothing 'datova sada
        Dim bNacteno As Boolean = False

        Try
            Cmd.Connection = Core.NETCore.Database.Connection
            ' NOLOCK reads the row without taking shared locks, so the query does not wait on
            ' writers holding that row.
            Cmd.CommandText = "SELECT * from DOKLADY WITH (NOLOCK) WHERE ID=" & iID

            DR = Cmd.ExecuteReader

            If DR.Read Then
                ' Appending an empty string turns a database null into text, and Val of empty text
                ' is 0. A null type therefore gives iJeDobropis False, and only a type of exactly
                ' 8 sets it True.
                If Val(DR.Item("ID_DruhDokladu") & "") = 8 Then
                    iJeDobropis = True
                Else
                    iJeDobropis = False
                End If

                LblInterniCislo.Text = Translator.LocalizedString(1420) & " " & Trim(DR.Item("Cislo_Interni") & "")
                LblDatumZavedeni.Text = Format(DR.Item("Datum_Vytvoreni"), "dd.MM.yyyy")
                LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(DR.Item("ID_Uzivatel") & "")), "")
                TxtCisloDokladu.Text = Trim(DR.Item("Cislo_Dokladu") & "")

                AX_Zakaznik1.IDKontakt = CInt(Val(DR.Item("ID_Kontakt") & ""))
                DT_Vystaveni.Value = DR.Item("Datum")
                DT_Splatnost.Value = DR.Item("Datum_Splatnost")
                TxtVarSymbol.Text = Trim(DR.Item("VariabilniSymbol") & "")
                TxtSpecSymbol.Text = Trim(DR.Item("SpecifickySymbol") & "")
                ' The list is filled before its text is set, so the stored symbol is assigned
                ' after the items exist.
                Core.NETCore.Ciselniky.Ciselnik.FillList(309, CboKonstSymbol, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                CboKonstSymbol.Text = Trim(DR.Item("KonstantniSymbol") & "")

                Core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, CInt(Val(DR.Item("ID_FormaUhrady") & "")), Core.NETCore.Payments.Enums.PaymentTypes.Recieved, -1, "")

                ' These fields outlive the reader and are the values the second stage hands to
                ' Dph1, Dph2 and the item control.
                iID_Mena = CInt(Val(DR.Item("ID_Mena") & ""))
                iID_Mena_Cizi = CInt(Val(DR.Item("ID_Mena_Cizi") & ""))
                iKurz = Core.NETCore.Database.cSysnum(DR.Item("Kurz") & "")

                CboVyrizuje.Text = Trim(DR.Item("Vyrizuje") & "")
                TxtPoznamka.Text = Trim(DR.Item("Poznamka") & "")

                ' Only magnitudes are shown, so a stored -1210.50 displays as 1210.50.
                Me.nm_BezDPH.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR.Item("Castka_Zaklad") & ""))
                Me.nm_DPH.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR.Item("Castka_DPH") & ""))
                Me.nm_sDPH.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR.Item("Castka_Celkem") & ""))
                Me.nm_Zaokrouhleni.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR.Item("Castka_Zaokrouhleni") & ""))
                Me.nm_Celkem.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR.Item("Castka") & ""))

                Me.nm_BezDPH_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR.Item("Castka_Zaklad_Cizi") & ""))
                Me.nm_DPH_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR.Item("Castka_DPH_Cizi") & ""))
                Me.nm_sDPH_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR.Item("Castka_Celkem_Cizi") & ""))
                Me.nm_Zaokrouhleni_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR.Item("Castka_Zaokrouhleni_Cizi") & ""))
                Me.nm_Celkem_Cizi.Value = Math.Abs(Core.NETCore.Database.cSysnum(DR.Item("Castka_Cizi") & ""))

                ' iJeBezDPH can be True only when the document is also foreign. Je_Zahranicni 1
                ' with Je_Zahranicni_BezDPH 0 gives foreign with VAT, and a null or 0
                ' Je_Zahranicni clears both flags.
                If Val(DR.Item("Je_Zahranicni") & "") = 1 Then
                    iJeZahranicni = True
                    If Val(DR.Item("Je_Zahranicni_BezDPH") & "") = 1 Then
                        LblPredpisInfo.Text = Translator.LocalizedString(1421)
                        iJeBezDPH = True
                    Else
                        LblPredpisInfo.Text = Translator.LocalizedString(1422)
                        iJeBezDPH = False
                    End If
                Else
                    LblPredpisInfo.Text = Translator.LocalizedString(1423)
                    iJeZahranicni = False
                    iJeBezDPH = False
                End If

                Core.Periody.UI.SeznamMesicu(Me.CboMesic, CInt(Val(DR.Item("UCT_Mesic") & "")), True, True)
                Me.nm_Rok.Value = Val(DR.Item("UCT_Rok") & "")

                Core.NETCore.Doklady.UI.LoadList_TypZalohy(Me.CboTypZalohy, CInt(Val(DR.Item("ID_TypZalohy") & "")))
                ' This loader runs inside the first stage and uses the contact assigned just
                ' above, so it needs IDKontakt to be set first.
                Me.Zaloha_DPHDoklady1.Nacist(iID, AX_Zakaznik1.IDKontakt)
                ' The flag is reached only when the row was found and every assignment above
                ' succeeded, and it is the sole gate for the second stage.
                bNacteno = True
            Else
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(924), MsgBoxStyle.Information, Nothing, "")
                Me.DialogResult = DialogResult.Cancel
                ' Closing does not end this method. Execution continues into the finally block;
                ' the loaders below are skipped.
                Me.Close()
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on every path (found, not found or exception), so the reader and command are
            ' released before the second stage starts.
            Core.NETCore.Database.Close(DR, Cmd)
        End Try

        ' This block is skipped when no row was found or the header read threw, so the loaders
        ' below never run with stale currencies, rate, flags or contact.
        Try
            If Not bNacteno Then Exit Try

            Dph1.Nacist(iID, iID_Mena, iID_Mena_Cizi, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Zaloha)
            Dph2.Nacist(iID, iID_Mena, iID_Mena_Cizi, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Zaloha)
            ' Receives the rate, both currencies and the three flags read in the first stage,
            ' which is why this stage must follow the header read.
            Me.AX_Prijem_Polozky1.Nacist(iID, iKurz, iID_Mena, iID_Mena_Cizi, Me.AX_Zakaznik1.IDKontakt, iJeZahranicni, iJeBezDPH, iJeDobropis, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Zaloha, True, False)
            Me.CtlLevelLock1.Init(Me.iID)
            ' Runs after the child controls are loaded and the currency fields are set.
            Set_Meny()
            Set_Tlacitka()
            Me.FilesView1.Nacist(iID, Core.IO.Files.Enums.AttachDocType.Doklad)
            Me.AX_CRM1.Nacist(Me.AX_Zakaznik1.IDKontakt, -1, -1, iID)
            ' Set only when every loader above finished; an exception in any of them leaves Loaded
            ' unchanged.
            Loaded = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' The parameterless call clears the progress raised at the start, even after Close or a
        ' handled error.
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub
End Class
