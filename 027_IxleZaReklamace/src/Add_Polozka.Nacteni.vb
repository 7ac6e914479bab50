' Loads one returned-goods item record, selected by iID, into the Add_Polozka form. Nacist shows a
' wait cursor on both the form and the main window. It then reads the row through a data reader on
' the shared database connection and copies each column into its control, turning numeric codes
' into checked option buttons and code-list combo selections. After the row, it loads attachments
' for the same iID into Notes1, and in add-new mode it resets the quantity to 1. The Finally block
' closes the reader and command and calls Set_Tlacitka and LoadStockState, so those run whether or
' not loading succeeded.
Imports System.Windows.Forms
Imports CDT = Core.CoreOld.Clipboard
Imports TVarTyp = Core.CoreOld.TVarType
Imports Core.CoreOld.ListFuncs
Imports Infragistics.Win.UltraWinToolbars
Imports Core.Ciselniky
Imports Core.NETCore
Imports Ixleza.Controls
Imports Core
Imports Microsoft.VisualBasic.CallType

Partial Public Class Add_Polozka
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Expects iID to hold the record key before it is called; when no row matches, the controls
    ''' keep their current values, but the attachments, button and stock steps still run.
    ''' </summary>
    Private Sub Nacist()

        ' DoEvents lets pending messages and the wait cursor be processed before the blocking
        ' query starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim cmd As New SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader = Nothing
        Try

            cmd.CommandText = "SELECT * from VRACENKY_Polozky where ID=" & iID

            cmd.Connection = NETCore.Database.Connection
            rd = cmd.ExecuteReader
            If rd.Read Then
                ' Appending an empty string before Val turns a DBNull column into an empty string,
                ' so it yields 0 instead of throwing; the same pattern is used for every numeric
                ' column below.
                Me.CtlProductGroup1.IDSkupina = Val(rd("ID_Skupina") & "")
                ' The subproduct is only assigned when positive, so a missing value never
                ' overwrites it with 0.
                If Val(rd("ID_Produkt") & "") > 0 Then Me.CtlProductGroup1.IDPodprodukt = Val(rd("ID_Produkt") & "")
                Me.AX_Doklad1.IDDoklad = Val(rd("ID_Doklad") & "")
                Me.ctlDoklad2.IDDoklad = Val(rd("RS_Dobropis_ID") & "")

                ' Instead of clamping, an out-of-range stored quantity widens the control's limits
                ' so the value is shown unchanged; for example, a stored -2 with MinValue 0 sets
                ' MinValue to -2 and then Value to -2.
                If NETCore.Database.cSysnum(rd("Mnozstvi") & "") >= Me.nm_Mnozstvi.MinValue And NETCore.Database.cSysnum(rd("Mnozstvi") & "") <= Me.nm_Mnozstvi.MaxValue Then
                    Me.nm_Mnozstvi.Value = NETCore.Database.cSysnum(rd("Mnozstvi") & "")
                ElseIf NETCore.Database.cSysnum(rd("Mnozstvi") & "") < Me.nm_Mnozstvi.MinValue Then
                    Me.nm_Mnozstvi.MinValue = NETCore.Database.cSysnum(rd("Mnozstvi") & "")
                    Me.nm_Mnozstvi.Value = NETCore.Database.cSysnum(rd("Mnozstvi") & "")
                ElseIf NETCore.Database.cSysnum(rd("Mnozstvi") & "") > Me.nm_Mnozstvi.MaxValue Then
                    Me.nm_Mnozstvi.MaxValue = NETCore.Database.cSysnum(rd("Mnozstvi") & "")
                    Me.nm_Mnozstvi.Value = NETCore.Database.cSysnum(rd("Mnozstvi") & "")
                End If

                ' FillList fills the combo from a code list and preselects the ID read from the
                ' row.
                NETCore.Ciselniky.Ciselnik.FillList(510, Me.CboDuvodVraceni, 1, CType(Val(rd("ID_DuvodVraceni") & ""), Integer), True, " ", Core.CoreOld.enums_CntrSortType.cstNone, Core.CoreOld.enums_CntrSortOrder.csoAscending)

                Me.iIDPolozkaDoklad = Val(rd("ID_Doklad_Polozka") & "")
                ' When the row lacks a product or document, they are taken from the linked
                ' issued-document item, but only if that item ID is positive.
                If Me.CtlProductGroup1.IDPodprodukt < 1 And iIDPolozkaDoklad > 0 Then Me.CtlProductGroup1.IDPodprodukt = Doklady.Vydane.Polozka.IDProdukt(iIDPolozkaDoklad)
                If Me.AX_Doklad1.IDDoklad < 1 And iIDPolozkaDoklad > 0 Then Me.AX_Doklad1.IDDoklad = Doklady.Vydane.Polozka.IDDoklad(iIDPolozkaDoklad)

                DTDoruceno.Value = rd("DT_PrijetiZbozi")
                Me.LblInfo.Text = ZpetneListy.ZpetnyList.InfoVraceni(ZpetneListy.Polozka.IDProdukt(iID))

                ' The original issue date can be DBNull, which is checked before parsing so the
                ' label falls back to a translated placeholder.
                Dim datumvydeje As Object = ZpetneListy.Polozka.DatumPuvodniVydejky(iID)
                If Not IsDBNull(datumvydeje) Then
                    Me.LblDatumVydeje.Text = Microsoft.VisualBasic.Strings.Format(Date.Parse(datumvydeje), "dd.MM.yyyy HH:mm")
                Else
                    Me.LblDatumVydeje.Text = TSaver.TranslateObject("(není informace)")
                End If

                DT_Posouzeni.Value = rd("DT_Posouzeni")

                If Val((rd("CH_Posouzeno") & "")) = 1 Then
                    ChkPosouzeno.Checked = True
                Else
                    ChkPosouzeno.Checked = False
                End If

                ' Both reason combos are filled from the same code list 38 but preselect different
                ' columns.
                NETCore.Ciselniky.Ciselnik.FillList(38, CboDuvodNeuznani, 1, CType(Val(rd("ID_DuvodNeuznani") & ""), Integer), True, " ", Core.CoreOld.enums_CntrSortType.cstNone, Core.CoreOld.enums_CntrSortOrder.csoAscending)

                NETCore.Ciselniky.Ciselnik.FillList(38, CboDuvodKulanc, 1, CType(Val(rd("ID_DuvodKulance") & ""), Integer), True, " ", Core.CoreOld.enums_CntrSortType.cstNone, Core.CoreOld.enums_CntrSortOrder.csoAscending)

                ' Codes 1, 2 and 3 select Opt_Hod_Uznana, Opt_Hod_Neuznana and
                ' Opt_Hod_Uznananakulanc; any other value, including 0 from an empty column,
                ' selects Opt_Hod_Nerozhodnuto.
                Select Case CInt(Val(rd("ID_Posouzeni") & ""))
                    Case 1
                        Me.Opt_Hod_Uznana.Checked = True
                    Case 2
                        Me.Opt_Hod_Neuznana.Checked = True
                    Case 3
                        Me.Opt_Hod_Uznananakulanc.Checked = True
                    Case Else
                        Me.Opt_Hod_Nerozhodnuto.Checked = True
                End Select

                ' The share is clamped to 0..100, so a stored 120 shows as 100 and -5 shows as 0.
                If NETCore.Database.cSysnum(rd("Kulance_Spoluucast") & "") < 0 Then
                    Me.nm_Spoluucast.Value = 0
                ElseIf NETCore.Database.cSysnum(rd("Kulance_Spoluucast") & "") > 100 Then
                    Me.nm_Spoluucast.Value = 100
                Else
                    Me.nm_Spoluucast.Value = NETCore.Database.cSysnum(rd("Kulance_Spoluucast") & "")
                End If

                ' Code 0 or any unknown code falls back to OptVina_Nase, the same as code 1.
                Select Case CInt(Val(rd("Typ_Vinen") & ""))
                    Case 1
                        Me.OptVina_Nase.Checked = True
                    Case 2
                        Me.OptVina_Zakaznik.Checked = True
                    Case Else
                        Me.OptVina_Nase.Checked = True
                End Select

                ' Only codes 6, 4, 5 and 1 pick a specific option; 2, 3 and any other value select
                ' opt_RES_Neni.
                Select Case CInt(Val(rd("ID_Reseni") & ""))
                    Case 6
                        Me.opt_RES_Odkup.Checked = True
                    Case 4
                        Me.Opt_RES_Zaslzpet.Checked = True
                    Case 5
                        Me.Opt_RES_Storno.Checked = True
                    Case 1
                        Me.opt_RES_Dobropis.Checked = True
                    Case Else
                        Me.opt_RES_Neni.Checked = True
                End Select

                ' Abs shows a negative stored price as positive, so -250 appears as 250.
                Me.nmCenaOdkup.Value = Math.Abs(NETCore.Database.cSysnum(rd("Cena_Odkup") & ""))

                Me.chkVratitDodavateli.Checked = IIf(Val(rd("VratitDodavateli") & "") = 1, True, False)
                Me.TxtPoznamka.Text = Trim(rd("Poznamka") & "")



                Me.dtDOD_OdeslaniSoupisu.Value = rd("DOD_OdeslaniSoupisuDatum")
                Me.chkDOD_OdeslaniSoupisu.Checked = IIf(Val(rd("DOD_OdeslaniSoupisu") & "") = 1, True, False)
                Me.dtDOD_OdeslaniZbozi.Value = rd("DOD_OdeslaniZboziDatum")
                Me.chkDOD_OdeslaniZbozi.Checked = IIf(Val(rd("DOD_OdeslaniZbozi") & "") = 1, True, False)
                Me.dtDOD_Posouzeni.Value = rd("DOD_PosouzeniDatum")
                Me.chkDOD_Posouzeni.Checked = IIf(Val(rd("DOD_Posouzeni") & "") = 1, True, False)
                Me.dtDOD_VraceniZbozi.Value = rd("DOD_PrijetiZboziDatum")
                Me.chkDOD_VraceniZbozi.Checked = IIf(Val(rd("DOD_PrijetiZbozi") & "") = 1, True, False)
                ' This Select has no Case Else, so for any value other than 1 or 2 neither option
                ' is set and both keep their previous state.
                Select Case Val(rd("DOD_IDPosouzeni") & "")
                    Case 1
                        Me.optDOD_Uznano.Checked = True
                    Case 2
                        Me.optDOD_Neuznano.Checked = True
                End Select


                NETCore.Ciselniky.Ciselnik.FillList(24, Me.cboDOD_IDDuvodNeuznani, 1, CType(Val(rd("DOD_IDDuvodNeuznani") & ""), Integer), True, " ", Core.CoreOld.enums_CntrSortType.cstNone, Core.CoreOld.enums_CntrSortOrder.csoAscending)

                NETCore.Ciselniky.Ciselnik.FillList(10, Me.cboDOD_IDOdeslaniSoupis, 1, CType(Val(rd("DOD_OdeslaniSoupisuIDZpusob") & ""), Integer), True, " ", Core.CoreOld.enums_CntrSortType.cstNone, Core.CoreOld.enums_CntrSortOrder.csoAscending)

                NETCore.Ciselniky.Ciselnik.FillList(10, Me.cboDOD_IDOdeslaniZbozi, 1, CType(Val(rd("DOD_OdeslaniZboziIDDoprava") & ""), Integer), True, " ", Core.CoreOld.enums_CntrSortType.cstNone, Core.CoreOld.enums_CntrSortOrder.csoAscending)

                Me.AX_Doklad3.IDDoklad = Val(rd("DOD_IDDobropis") & "")
                Me.chkDOD_Likvidace.Checked = IIf(Val(rd("DOD_Likvidace") & "") = 1, True, False)
                Me.dtDOD_Likvidace.Value = rd("DOD_LikvidaceDatum")
                Me.dtVyresenoDodavatel.Value = rd("DOD_VyresenoDatum")
                Me.chkVyresenoDodavatel.Checked = IIf(Val(rd("DOD_Vyreseno") & "") = 1, True, False)

            End If
            ' Closing the reader here frees the shared connection before Notes1.Nacist runs,
            ' because an open reader on a SqlConnection blocks other commands unless multiple
            ' active result sets are enabled.
            rd.Close()

            Me.Notes1.Nacist(Me.iID, Core.IO.Files.Enums.AttachDocType.adt_Vraceny_polozka)

            ' In add-new mode, the loaded quantity is overridden with 1.
            If Me.AddNewMode Then
                Me.nm_Mnozstvi.Value = 1.0
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Set_Tlacitka and LoadStockState run after the cleanup, so they see the form state
            ' even when loading failed partway.
            NETCore.Database.Close(rd, cmd)
            Set_Tlacitka()
            LoadStockState()
        End Try


        ' The cursors are restored only after the Try statement finishes, and DoEvents again lets
        ' the change take effect immediately.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

End Class
