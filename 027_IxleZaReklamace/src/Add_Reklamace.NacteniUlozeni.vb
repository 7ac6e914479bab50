' Loads and saves one REKLAMACE row for this form. Nacist reads the row whose ID is iIDReklamace
' into the controls and into the fields iIDPolozka, iIDSkladovaKarta, iIDDoklad, iPrevedeno and
' iGUID, and Ulozit writes the controls back with parameterised UPDATE statements. Neither method
' inserts, so the row must already exist before either runs, even in AddNewMode. Each option group
' is stored as a numeric code, and the mapping in Nacist's Select Case blocks must stay in step
' with the If chains in Ulozit. Vybrano and Datum turn combo and calendar values into what the
' UPDATE stores.
Imports Ixleza.Controls
Partial Public Class Add_Reklamace
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Only the first row read is used. When no row matches, the controls keep their current
    ''' values, but notes, files, buttons and stock state still load. Errors go to the shared
    ''' handler rather than to the caller.
    ''' </summary>
    Private Sub Nacist()
        Dim t As New SqlClient.SqlCommand
        t.Connection = Core.NETCore.Database.Connection
        Dim rs As SqlClient.SqlDataReader = Nothing
        Try
            t.CommandText = "SELECT * from REKLAMACE where ID=" & iIDReklamace
            rs = t.ExecuteReader
            If rs.Read Then
                ' Appending "" turns a NULL column into an empty string, and Val of that is 0, so
                ' NULL IDs load as 0. The same pattern runs through the whole method.
                AX_Zakaznik1.IDKontakt = Val(rs("ID_Kontakt") & "")
                CtlProductGroup1.IDPodprodukt = Val(rs("ID_Produkt") & "")
                iIDPolozka = Val(rs("ID_Polozka_Doklad") & "")
                iIDSkladovaKarta = Val(rs("ID_SkladKarta") & "")
                ' When the stored document ID is below 1 but an item ID is set, the document is
                ' found from the item. For example, ID_Doklad NULL and ID_Polozka_Doklad 57 give
                ' iIDDoklad = IDDoklad(57). Otherwise the stored value is used, even when both are
                ' 0.
                If (Val(rs("ID_Doklad") & "") < 1 And Val(rs("ID_Polozka_Doklad") & "") > 0) Then
                    iIDDoklad = Core.NETCore.Doklady.Vydane.Polozka.IDDoklad(Val(rs("ID_Polozka_Doklad") & ""))
                Else
                    iIDDoklad = Val(rs("ID_Doklad") & "")
                End If

                ' Ulozit saves AX_Doklad1.IDDoklad as ID_Doklad, so a document ID derived from the
                ' item here is written into the row on the next save.
                AX_Doklad1.IDKontakt = AX_Zakaznik1.IDKontakt
                AX_Doklad1.IDDoklad = iIDDoklad
                ' Only the value 1 counts as set. NULL or any other number leaves iPrevedeno
                ' False.
                If Val(rs("Naskladneno") & "") = 1 Then
                    iPrevedeno = True
                Else
                    iPrevedeno = False
                End If
                ' In add-new mode the header comes from the session, not the row: a temporary
                ' series number, the current centre and user, the server date, and quantity 1.
                ' Ulozit later replaces the temporary number with the final one.
                If AddNewMode Then
                    LblCislo.Text = Core.NETCore.DocumentSeries.Series.GetTemporarySeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.Reklamace)
                    Me.Text = "Reklamace č." & LblCislo.Text
                    LblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True)
                    LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(Core.CurrentConnection.mdCurrent.User.ID, "")
                    DT_Prijeti.Text = Core.DateTime.ServerDateTime.ServerDate
                    nm_Mnozstvi.Value = 1
                Else
                    LblCislo.Text = Trim(rs("Cislo") & "")
                    Me.Text = "Reklamace č." & LblCislo.Text
                    LblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Val(rs("ID_Stredisko") & ""), True)
                    LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(rs("ID_Uzivatel") & ""), "")
                    DT_Prijeti.Text = Trim(rs("DT_Prijeti") & "")
                    nm_Mnozstvi.Value = Core.NETCore.Database.cSysnum(rs("Mnozstvi") & "")
                    ' A stored quantity that converts to 0 is shown as 1.
                    If nm_Mnozstvi.Value = 0 Then nm_Mnozstvi.Value = 1
                End If
                ' Each FillList call receives the stored ID as the item to select. Lists 24 and 10
                ' each fill more than one combo, each with its own stored ID. Ulozit reads every
                ' combo back through Vybrano.
                Core.NETCore.Ciselniky.Ciselnik.FillList(25, CboPopisZavady, 1, Val(rs("ID_PopisZavady") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.ASC)
                Core.NETCore.Ciselniky.Ciselnik.FillList(24, CboDuvodNeuznani, 1, Val(rs("ID_DuvodNeuznani") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.ASC)
                Core.NETCore.Ciselniky.Ciselnik.FillList(24, CboDuvodKulanc, 1, Val(rs("ID_DuvodKulance") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.ASC)
                TxtPopisZavady.Text = Trim(rs("PopisZavady") & "")
                TxtPoznamka.Text = Trim(rs("Poznamka") & "")
                ' The raw column value is assigned without conversion, so a NULL date arrives as
                ' DBNull. On save, Datum turns any value that is not a Date back into NULL.
                DT_Posouzeni.Value = rs("DT_Posouzeni")
                ChkPosouzeno.Checked = IIf(Val(rs("CH_Posouzeno") & "") = 1, True, False)
                ' There is no Case Else here. A code of 0 or an unknown code leaves whichever
                ' option is already checked, and Ulozit stores 0 when none of the four is checked.
                Select Case Val(rs("ID_Posouzeni") & "")
                    Case 1
                        Opt_Hod_Uznana.Checked = True
                    Case 2
                        Opt_Hod_Neuznana.Checked = True
                    Case 3
                        Opt_Hod_Uznananakulanc.Checked = True
                    Case 4
                        Opt_Hod_PockatNaDodavatele.Checked = True
                End Select

                nm_Spoluucast.Value = Core.NETCore.Database.cSysnum(rs("Kulance_Spoluucast") & "")
                Txt_CisloOem.Text = Trim(rs("CISLO_Oem") & "")
                Tyt_CisloVyrobni.Text = Trim(rs("CISLO_Vyrobni") & "")
                Txt_CisloPrepravni.Text = Trim(rs("CISLO_Prepravni") & "")

                ' Unlike the assessment group, the Case Else branch selects Opt_Res_Neni for 0,
                ' NULL or unknown codes. Ulozit's chain does not test Opt_Res_Neni, so that option
                ' saves as 0.
                Select Case Val(rs("ID_Reseni") & "")
                    Case 1
                        Opt_Res_Dobropis.Checked = True
                    Case 2
                        Opt_Res_Oprava.Checked = True
                    Case 3
                        Opt_Res_Vymena.Checked = True
                    Case 4
                        Opt_Res_Zaslzpet.Checked = True
                    Case 5
                        Opt_Res_Storno.Checked = True
                    Case Else
                        Opt_Res_Neni.Checked = True
                End Select
                ctlDobropisZakaznik.IDDoklad = Val(rs("RS_Dobropis_ID") & "")

                dtVyresenoZakaznik.Value = rs("ZAK_VyresenoDatum")
                chkVyresenoZakaznik.Checked = IIf(Val(rs("ZAK_Vyreseno") & "") = 1, True, False)

                dtDOD_OdeslaniSoupisu.Value = rs("DOD_OdeslaniSoupisuDatum")
                chkDOD_OdeslaniSoupisu.Checked = IIf(Val(rs("DOD_OdeslaniSoupisu") & "") = 1, True, False)

                dtDOD_OdeslaniZbozi.Value = rs("DOD_OdeslaniZboziDatum")
                chkDOD_OdeslaniZbozi.Checked = IIf(Val(rs("DOD_OdeslaniZbozi") & "") = 1, True, False)

                dtDOD_Posouzeni.Value = rs("DOD_PosouzeniDatum")
                chkDOD_Posouzeni.Checked = IIf(Val(rs("DOD_Posouzeni") & "") = 1, True, False)

                dtDOD_VraceniZbozi.Value = rs("DOD_PrijetiZboziDatum")
                chkDOD_VraceniZbozi.Checked = IIf(Val(rs("DOD_PrijetiZbozi") & "") = 1, True, False)

                ' As with the assessment group, there is no fallback, so codes other than 1 and 2
                ' leave both supplier options unchanged.
                Select Case Val(rs("DOD_IDPosouzeni") & "")
                    Case 1
                        optDOD_Uznano.Checked = True
                    Case 2
                        optDOD_Neuznano.Checked = True
                End Select

                Core.NETCore.Ciselniky.Ciselnik.FillList(24, cboDOD_IDDuvodNeuznani, 1, Val(rs("DOD_IDDuvodNeuznani") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.ASC)
                Core.NETCore.Ciselniky.Ciselnik.FillList(10, cboDOD_IDOdeslaniSoupis, 1, Val(rs("DOD_OdeslaniSoupisuIDZpusob") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.ASC)
                Core.NETCore.Ciselniky.Ciselnik.FillList(10, cboDOD_IDOdeslaniZbozi, 1, Val(rs("DOD_OdeslaniZboziIDDoprava") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.ASC)

                AX_Doklad3.IDDoklad = Val(rs("DOD_IDDobropis") & "")

                chkDOD_Likvidace.Checked = IIf(Val(rs("DOD_Likvidace") & "") = 1, True, False)
                dtDOD_Likvidace.Value = rs("DOD_LikvidaceDatum")


                dtVyresenoDodavatel.Value = rs("DOD_VyresenoDatum")
                chkVyresenoDodavatel.Checked = IIf(Val(rs("DOD_Vyreseno") & "") = 1, True, False)

                ' The inner Try means that if reading GUID or assigning it to iGUID throws, iGUID
                ' is left as Nothing and the rest of the load still completes.
                Try
                    iGUID = rs("GUID")
                Catch
                    iGUID = Nothing
                End Try
            End If
            ' Notes and attachments load for iIDReklamace outside the row check, so they load even
            ' when no REKLAMACE row was found.
            Notes1.Nacist(iIDReklamace, Core.IO.Files.Enums.AttachDocType.Reklamace)
            FilesView1.Nacist(iIDReklamace, Core.IO.Files.Enums.AttachDocType.Reklamace)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' This block runs after an error as well. Set_Tlacitka and LoadStockState therefore
            ' see whatever state the load reached.
            Core.NETCore.Database.Close(rs, t)
            Set_Tlacitka()
            LoadStockState()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the form into the REKLAMACE row iIDReklamace, the same columns Nacist reads. A new
    ''' complaint first gets its final number, centre, user and receipt date; after a successful
    ''' save it is no longer new, so cancelling no longer deletes it.
    ''' </summary>
    Private Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' The header is written by its own UPDATE before the main one. DT_Prijeti is set to
            ' the server's getdate() here and appears in no other statement, so the receipt date
            ' shown on the form is never saved.
            If AddNewMode Then
                ' AddNewMode is cleared only after the main UPDATE succeeds. If anything throws
                ' first, it stays True and the next save fetches a final number and rewrites the
                ' header again.
                LblCislo.Text = Core.NETCore.DocumentSeries.Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.Reklamace).Number
                Me.Text = "Reklamace č." & LblCislo.Text
                cmd.CommandText = "UPDATE REKLAMACE SET Cislo=@Cislo, ID_Stredisko=@ID_Stredisko, ID_Uzivatel=@ID_Uzivatel, DT_Prijeti=getdate() WHERE ID=@ID"
                cmd.Parameters.AddWithValue("@Cislo", LblCislo.Text)
                cmd.Parameters.AddWithValue("@ID_Stredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
                cmd.Parameters.AddWithValue("@ID_Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
                cmd.Parameters.AddWithValue("@ID", iIDReklamace)
                cmd.ExecuteNonQuery()
                ' The same command is reused, so the header parameters are removed before the main
                ' statement adds its own set, including @ID again.
                cmd.Parameters.Clear()
            End If
            ' Codes as Nacist reads them: assessment 1 to 4, resolution 1 to 5 (0 none), supplier
            ' assessment 1 accepted, 2 rejected (0 none).
            Dim Posouzeni As Integer = If(Opt_Hod_Uznana.Checked, 1, If(Opt_Hod_Neuznana.Checked, 2, If(Opt_Hod_Uznananakulanc.Checked, 3, If(Opt_Hod_PockatNaDodavatele.Checked, 4, 0))))
            Dim Reseni As Integer = If(Opt_Res_Dobropis.Checked, 1, If(Opt_Res_Oprava.Checked, 2, If(Opt_Res_Vymena.Checked, 3, If(Opt_Res_Zaslzpet.Checked, 4, If(Opt_Res_Storno.Checked, 5, 0)))))
            Dim DODPosouzeni As Integer = If(optDOD_Uznano.Checked, 1, If(optDOD_Neuznano.Checked, 2, 0))
            ' Every column Nacist reads is written here except Cislo, ID_Stredisko, ID_Uzivatel,
            ' DT_Prijeti, Naskladneno and GUID. That means iPrevedeno and iGUID are never saved by
            ' this method.
            cmd.CommandText = "UPDATE REKLAMACE SET ID_Kontakt=@ID_Kontakt, ID_Produkt=@ID_Produkt, ID_Polozka_Doklad=@ID_Polozka_Doklad, ID_SkladKarta=@ID_SkladKarta, ID_Doklad=@ID_Doklad, " &
                              "Mnozstvi=@Mnozstvi, ID_PopisZavady=@ID_PopisZavady, ID_DuvodNeuznani=@ID_DuvodNeuznani, ID_DuvodKulance=@ID_DuvodKulance, PopisZavady=@PopisZavady, Poznamka=@Poznamka, " &
                              "DT_Posouzeni=@DT_Posouzeni, CH_Posouzeno=@CH_Posouzeno, ID_Posouzeni=@ID_Posouzeni, Kulance_Spoluucast=@Kulance_Spoluucast, CISLO_Oem=@CISLO_Oem, " &
                              "CISLO_Vyrobni=@CISLO_Vyrobni, CISLO_Prepravni=@CISLO_Prepravni, ID_Reseni=@ID_Reseni, RS_Dobropis_ID=@RS_Dobropis_ID, ZAK_Vyreseno=@ZAK_Vyreseno, " &
                              "ZAK_VyresenoDatum=@ZAK_VyresenoDatum, DOD_OdeslaniSoupisu=@DOD_OdeslaniSoupisu, DOD_OdeslaniSoupisuDatum=@DOD_OdeslaniSoupisuDatum, " &
                              "DOD_OdeslaniZbozi=@DOD_OdeslaniZbozi, DOD_OdeslaniZboziDatum=@DOD_OdeslaniZboziDatum, DOD_Posouzeni=@DOD_Posouzeni, DOD_PosouzeniDatum=@DOD_PosouzeniDatum, " &
                              "DOD_PrijetiZbozi=@DOD_PrijetiZbozi, DOD_PrijetiZboziDatum=@DOD_PrijetiZboziDatum, DOD_IDPosouzeni=@DOD_IDPosouzeni, DOD_IDDuvodNeuznani=@DOD_IDDuvodNeuznani, " &
                              "DOD_OdeslaniSoupisuIDZpusob=@DOD_OdeslaniSoupisuIDZpusob, DOD_OdeslaniZboziIDDoprava=@DOD_OdeslaniZboziIDDoprava, DOD_IDDobropis=@DOD_IDDobropis, " &
                              "DOD_Likvidace=@DOD_Likvidace, DOD_LikvidaceDatum=@DOD_LikvidaceDatum, DOD_Vyreseno=@DOD_Vyreseno, DOD_VyresenoDatum=@DOD_VyresenoDatum WHERE ID=@ID"
            With cmd.Parameters
                .AddWithValue("@ID_Kontakt", AX_Zakaznik1.IDKontakt)
                .AddWithValue("@ID_Produkt", CtlProductGroup1.IDPodprodukt)
                .AddWithValue("@ID_Polozka_Doklad", iIDPolozka)
                .AddWithValue("@ID_SkladKarta", iIDSkladovaKarta)
                ' The value comes from the control rather than from iIDDoklad, so the document
                ' currently shown in AX_Doklad1 is what gets stored.
                .AddWithValue("@ID_Doklad", AX_Doklad1.IDDoklad)
                .AddWithValue("@Mnozstvi", Core.NETCore.Database.cSysnum(nm_Mnozstvi.Value & ""))
                ' With no selection this stores -1, not NULL. Reloading a -1 passes -1 to FillList
                ' as the ID to select.
                .AddWithValue("@ID_PopisZavady", Vybrano(CboPopisZavady))
                .AddWithValue("@ID_DuvodNeuznani", Vybrano(CboDuvodNeuznani))
                .AddWithValue("@ID_DuvodKulance", Vybrano(CboDuvodKulanc))
                .AddWithValue("@PopisZavady", TxtPopisZavady.Text)
                .AddWithValue("@Poznamka", TxtPoznamka.Text)
                ' An empty calendar becomes NULL here, matching how Nacist assigns the raw column
                ' value back to the control.
                .AddWithValue("@DT_Posouzeni", Datum(DT_Posouzeni.Value))
                .AddWithValue("@CH_Posouzeno", If(ChkPosouzeno.Checked, 1, 0))
                .AddWithValue("@ID_Posouzeni", Posouzeni)
                .AddWithValue("@Kulance_Spoluucast", Core.NETCore.Database.cSysnum(nm_Spoluucast.Value & ""))
                .AddWithValue("@CISLO_Oem", Txt_CisloOem.Text)
                .AddWithValue("@CISLO_Vyrobni", Tyt_CisloVyrobni.Text)
                .AddWithValue("@CISLO_Prepravni", Txt_CisloPrepravni.Text)
                .AddWithValue("@ID_Reseni", Reseni)
                .AddWithValue("@RS_Dobropis_ID", ctlDobropisZakaznik.IDDoklad)
                .AddWithValue("@ZAK_Vyreseno", If(chkVyresenoZakaznik.Checked, 1, 0))
                .AddWithValue("@ZAK_VyresenoDatum", Datum(dtVyresenoZakaznik.Value))
                .AddWithValue("@DOD_OdeslaniSoupisu", If(chkDOD_OdeslaniSoupisu.Checked, 1, 0))
                .AddWithValue("@DOD_OdeslaniSoupisuDatum", Datum(dtDOD_OdeslaniSoupisu.Value))
                .AddWithValue("@DOD_OdeslaniZbozi", If(chkDOD_OdeslaniZbozi.Checked, 1, 0))
                .AddWithValue("@DOD_OdeslaniZboziDatum", Datum(dtDOD_OdeslaniZbozi.Value))
                .AddWithValue("@DOD_Posouzeni", If(chkDOD_Posouzeni.Checked, 1, 0))
                .AddWithValue("@DOD_PosouzeniDatum", Datum(dtDOD_Posouzeni.Value))
                .AddWithValue("@DOD_PrijetiZbozi", If(chkDOD_VraceniZbozi.Checked, 1, 0))
                .AddWithValue("@DOD_PrijetiZboziDatum", Datum(dtDOD_VraceniZbozi.Value))
                .AddWithValue("@DOD_IDPosouzeni", DODPosouzeni)
                .AddWithValue("@DOD_IDDuvodNeuznani", Vybrano(cboDOD_IDDuvodNeuznani))
                .AddWithValue("@DOD_OdeslaniSoupisuIDZpusob", Vybrano(cboDOD_IDOdeslaniSoupis))
                .AddWithValue("@DOD_OdeslaniZboziIDDoprava", Vybrano(cboDOD_IDOdeslaniZbozi))
                .AddWithValue("@DOD_IDDobropis", AX_Doklad3.IDDoklad)
                .AddWithValue("@DOD_Likvidace", If(chkDOD_Likvidace.Checked, 1, 0))
                .AddWithValue("@DOD_LikvidaceDatum", Datum(dtDOD_Likvidace.Value))
                .AddWithValue("@DOD_Vyreseno", If(chkVyresenoDodavatel.Checked, 1, 0))
                .AddWithValue("@DOD_VyresenoDatum", Datum(dtVyresenoDodavatel.Value))
                ' If no row has this ID, the UPDATE changes nothing without raising an error.
                ' AddNewMode is still cleared because the row count is not checked.
                .AddWithValue("@ID", iIDReklamace)
            End With
            cmd.ExecuteNonQuery()
            AddNewMode = False
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The command is closed whether or not the save succeeded. The shared connection comes
            ' from Core.NETCore.Database.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>The chosen code-list item's ID, -1 when none is chosen.</summary>
    Private Shared Function Vybrano(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor) As Object
        ' Both a missing item and an item whose DataValue is Nothing give -1. Otherwise the
        ' DataValue is returned unconverted, whatever its type.
        If Cbo.SelectedItem Is Nothing OrElse Cbo.SelectedItem.DataValue Is Nothing Then Return -1
        Return Cbo.SelectedItem.DataValue
    End Function

    ''' <summary>A calendar value as a date, or NULL when the calendar holds none.</summary>
    Private Shared Function Datum(ByVal Value As Object) As Object
        ' Only the runtime type is checked. Nothing, DBNull and a string holding a date all become
        ' DBNull, while a boxed Date passes through unchanged.
        If TypeOf Value Is Date Then Return Value
        Return DBNull.Value
    End Function
End Class
