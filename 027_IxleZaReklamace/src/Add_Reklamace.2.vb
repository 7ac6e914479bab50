Imports Ixleza.Controls
Partial Public Class Add_Reklamace
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Loads the complaint with ID iIDReklamace into the form, then its notes and files. If no row
    ''' matches, the record fields keep their current values, but notes and files are still loaded.
    ''' </summary>
    Private Sub Nacist()
        Dim t As New SqlClient.SqlCommand
        t.Connection = Core.NETCore.Database.Connection
        Dim rs As SqlClient.SqlDataReader = Nothing
        Try
            t.CommandText = "SELECT * from REKLAMACE where ID=" & iIDReklamace
            rs = t.ExecuteReader
            If rs.Read Then
                ' Appending "" turns a NULL field into an empty string, which Val reads as 0, so
                ' missing IDs become 0 instead of raising an error.
                AX_Zakaznik1.IDKontakt = Val(rs("ID_Kontakt") & "")
                CtlProductGroup1.IDPodprodukt = Val(rs("ID_Produkt") & "")
                iIDPolozka = Val(rs("ID_Polozka_Doklad") & "")
                iIDSkladovaKarta = Val(rs("ID_SkladKarta") & "")
                ' Older rows may have only the item link. When ID_Doklad is below 1 and
                ' ID_Polozka_Doklad is positive, the document is looked up from that item;
                ' otherwise the stored ID_Doklad is used, even if it is 0.
                If (Val(rs("ID_Doklad") & "") < 1 And Val(rs("ID_Polozka_Doklad") & "") > 0) Then
                    iIDDoklad = Core.NETCore.Doklady.Vydane.Polozka.IDDoklad(Val(rs("ID_Polozka_Doklad") & ""))
                Else
                    iIDDoklad = Val(rs("ID_Doklad") & "")
                End If

                ' The document control gets the same contact as the customer control.
                AX_Doklad1.IDKontakt = AX_Zakaznik1.IDKontakt
                AX_Doklad1.IDDoklad = iIDDoklad
                ' Only a stored value of exactly 1 counts as stock-transferred; NULL, 0 or any
                ' other number gives False.
                If Val(rs("Naskladneno") & "") = 1 Then
                    iPrevedeno = True
                Else
                    iPrevedeno = False
                End If
                ' In add mode the number, centre, user and receipt date come from the current
                ' session and the server date, not from the row, and the quantity starts at 1.
                If AddNewMode Then
                    ' The number is a temporary series value, so the caption shows that temporary
                    ' number.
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
                    ' A stored quantity of 0 is shown as 1, so the editor never opens at zero.
                    If nm_Mnozstvi.Value = 0 Then nm_Mnozstvi.Value = 1
                End If
                ' List 24 fills all three rejection or goodwill reason combos, and list 10 fills
                ' both dispatch combos below; the stored ID becomes the selected entry.
                Core.NETCore.Ciselniky.Ciselnik.FillList(25, CboPopisZavady, 1, Val(rs("ID_PopisZavady") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.ASC)
                Core.NETCore.Ciselniky.Ciselnik.FillList(24, CboDuvodNeuznani, 1, Val(rs("ID_DuvodNeuznani") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.ASC)
                Core.NETCore.Ciselniky.Ciselnik.FillList(24, CboDuvodKulanc, 1, Val(rs("ID_DuvodKulance") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.ASC)
                TxtPopisZavady.Text = Trim(rs("PopisZavady") & "")
                TxtPoznamka.Text = Trim(rs("Poznamka") & "")
                ' The raw field is assigned, so a NULL date reaches the calendar as DBNull rather
                ' than as a converted default.
                DT_Posouzeni.Value = rs("DT_Posouzeni")
                ChkPosouzeno.Checked = IIf(Val(rs("CH_Posouzeno") & "") = 1, True, False)
                ' Only codes 1 to 4 select an option. Any other code leaves all four assessment
                ' options as they were.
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

                ' Unlike the assessment above, any code outside 1 to 5, including NULL, selects
                ' Opt_Res_Neni, so one resolution option is always set.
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

                ' Only codes 1 and 2 are mapped. Any other code leaves both supplier options
                ' unchanged.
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

                ' GUID is read in its own Try so that any failure reading it, such as the column
                ' being absent, leaves iGUID as Nothing instead of aborting the rest of the load.
                Try
                    iGUID = rs("GUID")
                Catch
                    iGUID = Nothing
                End Try
            End If
            ' These run only if the record part did not throw; an exception above skips them.
            Notes1.Nacist(iIDReklamace, Core.IO.Files.Enums.AttachDocType.Reklamace)
            FilesView1.Nacist(iIDReklamace, Core.IO.Files.Enums.AttachDocType.Reklamace)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs after success, after a missing row and after a handled error, so buttons and
            ' stock state are always refreshed from whatever the controls now hold.
            Core.NETCore.Database.Close(rs, t)
            Set_Tlacitka()
            LoadStockState()
        End Try
    End Sub

End Class
