' Loads, edits and saves one receipt document identified by iID, and links the form's buttons and
' toolbar to document-level operations. Nacist reads the header row together with its custom-info
' row and fills the header controls and lists. It then passes the partner IDs, currencies and rate
' to the items grid. Ulozit writes the editable fields back and sets bUlozeno, which each caller
' checks before it continues. Warehouse posting is offered before a save on OK and before
' printing, and the items grid is reloaded after a successful posting. The transport combo
' controls the branch combo, whose value is saved into the custom-info row.
Imports System.Data.SqlClient
Imports Ixleza.Controls

Partial Public Class Doklad_Paragon
    Inherits Ixleza.Controls.IForm

#Region "Nacteni,ulozeni a zavreni"

    ''' <summary>
    ''' The partner controls are loaded first, so that CtlOdberatel1.IDOdberatel and
    ''' CtlPrijemce1.IDPrijemce already hold values when they are passed to the items grid further
    ''' down.
    ''' </summary>
    Private Sub Nacist()
        Dim Cmd As New Core.IxlezaSQLCommand
        Dim [oR] As SqlDataReader = Nothing

        Try
            'Načtení hlavičky
            CtlOdberatel1.Nacist(iID, ctlOdberatel.TableEnum.DOKLADY)
            CtlPrijemce1.Nacist(iID, ctlPrijemce.TableEnum.DOKLADY)
            ' Because of the LEFT JOIN, the header still loads when a document has no custom-info
            ' row. In that case ID_Doprava_Poddoprava comes back as DBNull and ends up as 0
            ' through the & "" and Val conversion.
            Cmd.CommandText = " SELECT        DOKLADY.*," &
                                "                CI.SentByEmail," &
                                "                CI.ID_Doprava_Poddoprava," &
                                "                CI.PrintedAsInvoice " &
                                " FROM          DOKLADY " &
                                " LEFT JOIN     DOKLADY_CustomInfo CI ON CI.ID_Doklad = DOKLADY.ID " &
                                " WHERE         DOKLADY.ID=" & iID
            [oR] = Cmd.ExecuteReader()

            If [oR].Read Then

                ' Appending "" turns a DBNull column into an empty string before Trim or Val runs,
                ' so null columns give "" or 0 instead of throwing.
                LblCislo.Text = Trim([oR]("Cislo_Dokladu") & "")
                IFormMainBar1.CustomMenus("DocNumber").Text = Trim([oR]("Cislo_Dokladu") & "")
                TextDescription = LblCislo.Text

                lblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Val([oR]("ID_Stredisko") & ""), True)
                lblVystavil.Text = Core.NETCore.Users.User.JmenoUzivatele(Val([oR]("ID_Uzivatel") & ""), "")
                Core.Periody.UI.SeznamMesicu(CboMesic, Val([oR]("UCT_Mesic") & ""), False, True)

                nm_Rok.Value = Val([oR]("UCT_Rok") & "")

                lblDatumVystaveni.Text = [oR]("Datum") & ""
                LblZdanPlneni.Text = [oR]("Datum_ZdanPlneni") & ""

                Core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, Val([oR]("ID_FormaUhrady") & ""), Core.NETCore.Payments.Enums.PaymentTypes.Vydej, -1, "")

                ' This field is set before CboDoprava is filled, so that CboDoprava_ValueChanged
                ' has the stored branch ready to preselect.
                iIDDopravaPoddoprava = Val([oR]("ID_Doprava_Poddoprava") & "")


                Core.NETCore.Dopravy.UI.FillListOfDopravy(CboDoprava, Val([oR]("ID_Doprava") & ""), True, "")

                TxtPoznamka.Text = Trim([oR]("Poznamka") & "")

                ' The items are loaded only when the header row exists. The rate comes from Kurz2
                ' through cSysnum, the domestic currency from the document's amount record, and
                ' the foreign currency from the header row.
                CtlPolozkyDokladu1.Nacist(iID, -1, CtlOdberatel1.IDOdberatel,
                                          CtlPrijemce1.IDPrijemce, Core.NETCore.Database.cSysnum([oR]("Kurz2") & ""),
                                          Core.NETCore.Doklady.UniversalController.Castka(iID).IDMena,
                                          Val([oR]("ID_Mena_Cizi") & ""), 0, 0, 0, False, False, False)

            End If

            ' The VAT breakdown, notes and bonus flag load even when no header row was read.
            Rozpis_DPH1.Nacist(iID)
            Doklady_Poznamky1.Nacist(iID, Core.IO.Files.Enums.AttachDocType.Doklad)

            chkUseBonusSystem.Checked = Core.NETCore.Doklady.Vydane.Doklad.BonusPointsEnabled(iID)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally

            ' The reader and command are closed on both the success and the error path. oR starts
            ' as Nothing, so Close receives Nothing when the query fails before ExecuteReader
            ' returns.
            Core.NETCore.Database.Close([oR], Cmd)

        End Try

    End Sub

    ''' <summary>
    ''' Reports whether the last Ulozit finished. Ulozit clears it on entry and sets it only after
    ''' every step has succeeded. Ulozit reports errors through HandleErr instead of rethrowing
    ''' them, so callers must read this flag.
    ''' </summary>
    Private bUlozeno As Boolean

    Public Sub Ulozit()
        Dim Cmd As New SqlCommand

        bUlozeno = False
        Cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' All values are concatenated into the statement text. The note goes through
            ' CorrectSQLString with a limit of 200.
            Cmd.CommandText = "UPDATE         DOKLADY SET					" &
                                             "ID_FormaUhrady=" & CboFormaUhrady.Value & ", " &
                                             "						Poznamka='" & Core.NETCore.Database.CorrectSQLString(Trim(TxtPoznamka.Text), 200) & "', " &
                                             "						ID_Doprava=" & CboDoprava.SelectedItem.DataValue & ", " &
                                             "						UCT_Rok=" & nm_Rok.Value & ", " &
                                             "						UCT_Mesic=" & CboMesic.SelectedItem.DataValue & " " &
                                "WHERE          ID=" & iID
            Cmd.ExecuteNonQuery()

            ' The same command object is reused, and its parameters are added only for this
            ' statement. If the document has no custom-info row, this update changes no rows.
            Cmd.CommandText = "UPDATE DOKLADY_CustomInfo SET ID_Doprava_Poddoprava=@Poddoprava WHERE ID_Doklad=@ID"
            ' An empty or non-numeric combo value becomes 0 through Val. The "---" placeholder
            ' gives CInt(Val("-1")) = -1.
            Cmd.Parameters.AddWithValue("@Poddoprava", CInt(Val(cboDopravaPoddoprava.Value & "")))
            Cmd.Parameters.AddWithValue("@ID", iID)
            Cmd.ExecuteNonQuery()

            CtlPrijemce1.UlozitPrijemce()
            CtlOdberatel1.UlozitOdberatele()

            ' Points are recounted only when the checkbox differs from the stored flag. Otherwise
            ' the unchanged value is written back without a recount.
            If Core.NETCore.Doklady.Vydane.Doklad.BonusPointsEnabled(iID) <> chkUseBonusSystem.Checked Then
                Core.NETCore.Doklady.Vydane.Doklad.BonusPointsEnabled(iID) = chkUseBonusSystem.Checked
                Core.NETCore.BonusSystem.BonusPoints.RecountPoints(iID)

            Else
                Core.NETCore.Doklady.Vydane.Doklad.BonusPointsEnabled(iID) = chkUseBonusSystem.Checked

            End If

            bUlozeno = True


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Cmd)

        End Try

    End Sub

#End Region


    Private Sub Frm_VydanyDoklad_Faktura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If AddNewMode Then
            ' A new document shows a temporary series number of the Paragon type until it gets a
            ' real one.
            LblCislo.Text = Core.NETCore.DocumentSeries.Series.GetTemporarySeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.Paragon)
        End If
    End Sub

    Private Sub PrepocetDokladu(ByVal ItemsCount As Integer) Handles CtlPolozkyDokladu1.event_OnEdit
        ' Every edit in the items grid refreshes the VAT breakdown, so the totals follow the
        ' items.
        Rozpis_DPH1.RefreshDPHList()
    End Sub

    Private Function ValidateForm() As Boolean

        ' A document needs at least one item row. An empty grid shows a message and blocks OK.
        If CtlPolozkyDokladu1.Grd.Rows.Count < 1 Then
            MsgBox(Translator.LocalizedString(1096), MsgBoxStyle.Information)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' The order is validate, optionally post to the warehouse, save, then close. Declining the
    ''' posting still saves. A failed posting stops before saving, and a failed save keeps the form
    ''' open.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If Not ValidateForm() Then Exit Sub

        If Not Core.NETCore.Doklady.Vydane.Doklad.ZapsanoNaSklad(iID) Then
            If MsgBox(Translator.LocalizedString(1113), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If Not Core.NETCore.Doklady.Vydane.Doklad.ZapsatNaSklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, False) Then
                    Exit Sub
                End If
                CtlPolozkyDokladu1.Nacist()
            End If
        End If

        Ulozit()
        If Not bUlozeno Then Exit Sub

        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' In add-new mode, cancelling deletes the draft document, so no unsaved concept is left
        ' behind. In edit mode, it only closes without saving.
        If AddNewMode Then Core.NETCore.Doklady.Vydane.Doklad.DeleteConcept(iID)
        Me.Close()

    End Sub

    Private Sub BtnStornoInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New Doklad_Storno(iID, False)
        Core.NETCore.UserInterface.FormManager.Show(frm, Me)

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' When StornoDocumentSimple returns True, saving and posting are skipped and the print
        ' dialog opens directly.
        If Not Core.NETCore.Doklady.Vydane.Doklad.StornoDocumentSimple(iID) Then

            If AddNewMode Then
                If MsgBox(Translator.LocalizedString(830), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                    Exit Sub
                Else
                    Ulozit()
                    If Not bUlozeno Then Exit Sub
                    ' Leaving add-new mode after the save stops a later cancel from deleting the
                    ' document that was just saved.
                    AddNewMode = False
                End If

            Else
                Ulozit()
                If Not bUlozeno Then Exit Sub

            End If


            If Not Core.NETCore.Doklady.Vydane.Doklad.ZapsanoNaSklad(iID) Then
                ' Declining the warehouse posting here cancels the print as well, unlike on OK.
                If MsgBox(Translator.LocalizedString(832), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                    Exit Sub
                Else
                    If Not Core.NETCore.Doklady.Vydane.Doklad.ZapsatNaSklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, False) Then
                        Exit Sub

                    Else
                        ' The grid is reloaded only while the form still exists, so controls on a
                        ' disposed form are never touched.
                        If Not IsDisposed Then
                            CtlPolozkyDokladu1.Nacist()

                        End If
                    End If
                End If
            End If

        End If

        Dim frm As New Tisk_Paragon(iID)
        ' Unless printing is cancelled, the payment combo is refilled from the stored payment
        ' type, so it matches the document after the print dialog closes.
        If frm.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            Core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, Core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iID), Core.NETCore.Payments.Enums.PaymentTypes.Vydej, -1, "")
        End If

    End Sub

    Private Sub BtnUhrady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUhrady.Click

        Core.Uhrady.Uhrada.UHRADY_Show(iID)
    End Sub

    Private Sub TxtPoznamka_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged

        Try
            ' The caption and colour of the notes tab show whether a note exists. Any error while
            ' the tab is updated is ignored.
            If Trim(TxtPoznamka.Text) <> "" Then
                tbDefault.Tabs("POZ").Text = Translator.LocalizedString(1097)
                tbDefault.Tabs("POZ").Appearance.ForeColor = Color.Crimson
            Else
                tbDefault.Tabs("POZ").Text = Translator.LocalizedString(1098)
                tbDefault.Tabs("POZ").Appearance.ForeColor = Color.Black
            End If
        Catch
        End Try

    End Sub


    Private Sub BtnDenikDokladu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDenikDokladu.Click
        Core.NETCore.Accounting.UI.ViewLikvidace(iID, Core.NETCore.Accounting.Enums.TypVazbyDeniku.VydanyDoklad, True)
    End Sub

    Private Sub InfoLabel1_InfoClick(Key As String) Handles InfoLabel1.InfoClick
        Dim frm As Ixleza.Controls.IForm

        Select Case Key
            Case "Storno_Detail"
                frm = New Doklad_Storno(iID, False)
                Core.NETCore.UserInterface.FormManager.Show(frm, Me)
        End Select

    End Sub

    ''' <summary>
    ''' Runs before the items grid posts stock. A new document must be saved first. Cancel = True
    ''' stops the posting when the user declines or the save fails. Clearing AddNewMode keeps a
    ''' later cancel from deleting the saved document.
    ''' </summary>
    Private Sub Synaptic_Vydej_Polozky1_Naskladneni(ByRef Cancel As Boolean) _
        Handles CtlPolozkyDokladu1.Naskladneni

        If AddNewMode Then
            If MsgBox(Translator.LocalizedString(834), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Ulozit()
                If Not bUlozeno Then
                    Cancel = True
                    Exit Sub
                End If
                AddNewMode = False

            Else
                Cancel = True

            End If

        End If

    End Sub

    Private Sub btnsPrilohy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsPrilohy.Click
        Core.NETCore.DMS.UI.ShowFiles(iID, Core.IO.Files.Enums.AttachDocType.Doklad)

    End Sub

    Private Sub btnsCRM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsCRM.Click
        Core.NETCore.Partneri.Partner.GetNew.ShowCRM(CtlOdberatel1.IDOdberatel, iID)

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Close"
                ' Close goes through the cancel handler, so a draft in add-new mode is deleted
                ' here as well.
                BtnStorno_Click(sender, New EventArgs)
            Case "RefreshInfo"
                Core.NETCore.Doklady.Vydane.Doklad.ImportInfoDodavatel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, Core.NETCore.Doklady.UniversalController.Castka(iID).IDMenaCizi)
                MsgBox("Hotovo")

            Case "Stornovat"
                ' The form is reinitialised only when the storno succeeds.
                If Core.NETCore.Doklady.Vydane.Doklad.GetNew.Storno(iID) Then
                    InitForm()

                End If
            Case "Dobropis"
                ' Dobropis copies the document as the Dobropis kind. StornoDoklad and CopyDoklad
                ' keep the document's own kind and differ in the first two boolean arguments
                ' (True, True against False, False).
                If Core.NETCore.Doklady.Vydane.Doklad.Copy(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, Core.NETCore.Doklady.Vydane.Enums.Druhy.Dobropis, True, False, True, True, True) > 0 Then

                End If
            Case "StornoDoklad"
                If Core.NETCore.Doklady.Vydane.Doklad.Copy(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, Core.NETCore.Doklady.UniversalController.Druh(iID), True, True, True, True, True) > 0 Then

                End If

            Case "CopyDoklad"
                If Core.NETCore.Doklady.Vydane.Doklad.Copy(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, Core.NETCore.Doklady.UniversalController.Druh(iID), False, False, True, True, True) > 0 Then

                End If

        End Select

    End Sub


    ''' <summary>
    ''' The currency and rate chosen in the VAT breakdown are pushed into the items grid, so its
    ''' later calculations use them.
    ''' </summary>
    Private Sub Rozpis_DPH1_OnCurrencyChange(ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double) Handles Rozpis_DPH1.OnCurrencyChange
        CtlPolozkyDokladu1.IDMena = IDMena
        CtlPolozkyDokladu1.IDMenaCizi = IDMenaCizi
        CtlPolozkyDokladu1.Kurz = Kurz

    End Sub

    Private Sub btnIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntrastat.Click
        Core.NETCore.Intrastat.UI.UIShowInvoiceOptions(iID)

    End Sub

    Private Sub btnZmeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmeny.Click
        Core.NETCore.ChangeLog.UI.ShowChangeLog(Core.NETCore.ChangeLog.Enums.RecordTypes.Paragon, iID, Me)

    End Sub

    Private Sub CboDoprava_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDoprava.ValueChanged
        ' SelectedItem is checked first, so a cleared selection takes the Else branch. Only when
        ' the carrier check on the selected transport's service passes are branches listed,
        ' preselected with iIDDopravaPoddoprava.
        If CboDoprava.SelectedItem IsNot Nothing AndAlso Core.NETCore.Dopravy.Doprava.IsZasilkovna(Core.NETCore.Dopravy.Doprava.DopravniSluzbakDoprave(CboDoprava.SelectedItem.DataValue)) Then
            Core.NETCore.Dopravy.Doprava.ListOfZasilkovnaBranches(cboDopravaPoddoprava, iIDDopravaPoddoprava)
            cboDopravaPoddoprava.Enabled = True

        Else
            ' Resetting the field to -1 means that switching back to a branch-based transport does
            ' not preselect the old branch. The combo then holds only the disabled "---" entry
            ' with value -1, which Ulozit stores as -1.
            iIDDopravaPoddoprava = -1

            cboDopravaPoddoprava.Items.Clear()
            cboDopravaPoddoprava.Items.Add(-1, "---")
            cboDopravaPoddoprava.SelectedIndex = 0
            cboDopravaPoddoprava.Enabled = False

        End If

    End Sub

End Class
