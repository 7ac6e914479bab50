' Loads one DOKLADY record, selected by iID, into the form's controls and writes the edited header
' fields back with a single UPDATE. The partner controls, item grid, VAT breakdown and bonus-point
' flag are loaded and saved alongside it. Ulozit clears bUlozeno first and sets it only after
' every step succeeds, so the closing handler, the print button and the date handlers check
' bUlozeno before going on. Closing with OK saves and keeps the form open if the save fails, while
' closing any other way in AddNewMode deletes the concept record. Stock posting and reposting of
' accounting entries run only after a successful save and a Yes answer.
Imports Ixleza.Controls
Imports System.ComponentModel
Imports Core.NETCore.Doklady
Imports Core.NETCore

Partial Public Class Doklad_Dobropis
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set to False at the start of Ulozit and to True only when the whole save has run without an
    ''' exception; every caller reads it right after calling Ulozit to decide whether to continue.
    ''' </summary>
    Private bUlozeno As Boolean

    ''' <summary>
    ''' The partner controls are loaded before the header row because the item grid load below takes
    ''' its customer and recipient IDs from CtlOdberatel1 and CtlPrijemce1.
    ''' </summary>
    Private Sub Nacist()
        Dim Com As New SqlClient.SqlCommand
        Com.Connection = Core.NETCore.Database.Connection

        Dim Reader As SqlClient.SqlDataReader = Nothing

        Try
            CtlOdberatel1.Nacist(iID, IxleZa.Vydej.ctlOdberatel.TableEnum.DOKLADY)
            CtlPrijemce1.Nacist(iID, IxleZa.Vydej.ctlPrijemce.TableEnum.DOKLADY)
            Com.CommandText = "SELECT * from DOKLADY where ID=" & iID
            Reader = Com.ExecuteReader
            ' If no row matches iID, the header controls keep their values and the item grid is
            ' not loaded, but the VAT breakdown, notes and bonus flag below are still loaded.
            If Reader.Read Then
                ' Appending an empty string turns a DBNull column into an empty string before
                ' Trim; with Val, the same pattern turns a null ID into 0.
                Me.LblCislo.Text = Trim(Reader.Item("Cislo_Dokladu") & "")
                Me.IFormMainBar1.CustomMenus("DocNumber").Text = Trim(Reader.Item("Cislo_Dokladu") & "")
                Me.TextDescription = LblCislo.Text
                Me.lblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Val(Reader.Item("ID_Stredisko") & ""), True)
                Me.lblVystavil.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(Reader.Item("ID_Uzivatel") & ""), "")
                Me.DT_Vystaveni.Value = Reader.Item("Datum")
                Me.DT_Splatnost.Value = Reader.Item("Datum_Splatnost")
                Me.DT_ZdanPlneni.Value = Reader.Item("Datum_ZdanPlneni")
                Core.Periody.UI.SeznamMesicu(Me.CboMesic, Val(Reader.Item("UCT_Mesic") & ""), False, True)
                Me.nm_Rok.Value = Val(Reader.Item("UCT_Rok") & "")
                Core.NETCore.Partneri.UI.FillListOfPaymentOptions(Me.CboFormaUhrady, Val(Reader.Item("ID_FormaUhrady") & ""), Core.NETCore.Payments.Enums.PaymentTypes.ReceivedInvoice, -1, "")
                Me.txtPoznamka.Text = Trim(Reader.Item("Poznamka") & "")
                Me.txtPoznamkaTisk.Text = Reader.Item("Poznamka_pro_tisk") & ""
                Me.DT_OdeslaniDobropisu.Value = Reader.Item("Datum_Odeslani")
                Me.DT_PrijetiDobropisu.Value = Reader.Item("Datum_Prijeti")
                Core.NETCore.Ciselniky.Ciselnik.FillList(10, CboZpusobOdeslani, 1, Val(Reader.Item("ID_ZpusobOdeslani") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Core.NETCore.Dopravy.UI.FillListOfDopravy(Me.CboDoprava, Val(Reader.Item("ID_Doprava") & ""), True, "")

                ' The rate comes from Kurz2 through cSysnum, the currency from
                ' UniversalController.Castka(iID).IDMena and the foreign currency from
                ' ID_Mena_Cizi; Rozpis_DPH1_OnCurrencyChange later overwrites these three values
                ' on the grid.
                Me.Polozky.Nacist(iID, -1, CtlOdberatel1.IDOdberatel, CtlPrijemce1.IDPrijemce, Core.NETCore.Database.cSysnum(Reader.Item("Kurz2") & ""), Core.NETCore.Doklady.UniversalController.Castka(iID).IDMena, Val(Reader.Item("ID_Mena_Cizi") & ""), 0, 0, 0, False, True, False)
            End If
            Rozpis_DPH1.Nacist(iID)
            Doklady_Poznamky1.Nacist(iID, Core.IO.Files.Enums.AttachDocType.Doklad)
            ' The checkbox starts from the stored flag so that Ulozit can tell whether the user
            ' changed it.
            chkUseBonusSystem.Checked = Vydane.Doklad.BonusPointsEnabled(iID)
        Catch e As Exception
            ' Any exception skips the rest of the loading and is passed to HandleErr; the Finally
            ' still closes the reader and the command.
            Core.NETCore.UI.ErrorHandler.HandleErr(e, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Reader, Com)
            Set_Tlacitka()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the header fields first, then the customer and recipient controls, then the bonus
    ''' flag. An exception at any step leaves bUlozeno False, and this method does not undo steps
    ''' that already ran.
    ''' </summary>
    Public Sub Ulozit()
        Dim Com As New SqlClient.SqlCommand
        Com.Connection = Core.NETCore.Database.Connection

        bUlozeno = False
        Try
            ' Text values go through CorrectSQLString with a length limit (500 for Poznamka, 200
            ' for Poznamka_pro_tisk, 30 for each DokladDod field) and dates go through cSQLDat;
            ' the tabs are only whitespace in the SQL. If a combo has no selected item,
            ' SelectedItem is Nothing, the exception is handled below and bUlozeno stays False.
            Com.CommandText = "UPDATE" & vbTab & vbTab & "DOKLADY SET" & vbTab & vbTab & vbTab & vbTab & _
                              "Datum=" & Core.NETCore.Database.cSQLDat(Me.DT_Vystaveni.Value) & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & "Datum_Splatnost=" & Core.NETCore.Database.cSQLDat(DT_Splatnost.Value) & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & "Datum_ZdanPlneni=" & Core.NETCore.Database.cSQLDat(DT_ZdanPlneni.Value) & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & "UCT_Mesic=" & CboMesic.SelectedItem.DataValue & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & "UCT_Rok=" & nm_Rok.Value & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_FormaUhrady=" & CboFormaUhrady.Value & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Doprava=" & CboDoprava.SelectedItem.DataValue & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & "Datum_Odeslani=" & Core.NETCore.Database.cSQLDat(Me.DT_OdeslaniDobropisu.Value) & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & "Datum_Prijeti=" & Core.NETCore.Database.cSQLDat(Me.DT_PrijetiDobropisu.Value) & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_ZpusobOdeslani=" & Me.CboZpusobOdeslani.SelectedItem.DataValue & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & "Poznamka='" & Core.NETCore.Database.CorrectSQLString(Me.txtPoznamka.Text, 500) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & "Poznamka_pro_tisk='" & Core.NETCore.Database.CorrectSQLString(Me.txtPoznamkaTisk.Text, 200) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & "DokladDod_1_Typ='" & Core.NETCore.Database.CorrectSQLString(CboDokladDodavatele_1.Text, 30) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & "DokladDod_2_Typ='" & Core.NETCore.Database.CorrectSQLString(CboDokladDodavatele_2.Text, 30) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & "DokladDod_3_Typ='" & Core.NETCore.Database.CorrectSQLString(CboDokladDodavatele_3.Text, 30) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & "DokladDod_1='" & Core.NETCore.Database.CorrectSQLString(Me.TxtDokladDodavatele_1.Text, 30) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & "DokladDod_2='" & Core.NETCore.Database.CorrectSQLString(Me.TxtDokladDodavatele_2.Text, 30) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & "DokladDod_3='" & Core.NETCore.Database.CorrectSQLString(Me.TxtDokladDodavatele_3.Text, 30) & "' " & _
                                              "WHERE" & vbTab & vbTab & "ID=" & Me.iID
            Com.ExecuteNonQuery()
            CtlOdberatel1.UlozitOdberatele()
            CtlPrijemce1.UlozitPrijemce()
            ' RecountPoints runs only when the checkbox differs from the stored flag; for example,
            ' stored False with the box checked writes True and recounts, while equal values just
            ' rewrite the same flag.
            If Vydane.Doklad.BonusPointsEnabled(iID) <> Me.chkUseBonusSystem.Checked Then
                Vydane.Doklad.BonusPointsEnabled(iID) = Me.chkUseBonusSystem.Checked
                Core.NETCore.BonusSystem.BonusPoints.RecountPoints(iID)
            Else
                Vydane.Doklad.BonusPointsEnabled(iID) = Me.chkUseBonusSystem.Checked
            End If

            If Core.Periody.Overovani.Uzamceno(iID) Then
            End If
            bUlozeno = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Com)
            ' AddNewMode is cleared after any save attempt, failed or not, so a later cancel no
            ' longer deletes the concept record.
            AddNewMode = False
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the item grid is edited; before Loaded is set, the VAT list is not refreshed.
    ''' </summary>
    Private Sub PrepocetDokladu(ItemsCount As Integer) Handles Polozky.event_OnEdit
        If Loaded Then
            Rozpis_DPH1.RefreshDPHList()
        End If
    End Sub

    Private Function ValidateForm() As Boolean
        Return True
    End Function

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' If the document is not yet posted to stock and the user answers Yes, posting is tried
        ' with False as the third argument; a failed posting keeps the form open, otherwise the
        ' grid reloads. Answering No still closes with OK, which saves in the Closing handler.
        If Not Vydane.Doklad.ZapsanoNaSklad(iID) AndAlso Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1113), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            If Not Vydane.Doklad.ZapsatNaSklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, False) Then
                Exit Sub
            End If
            Polozky.Nacist()
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving happens here rather than in BtnOK_Click, so every close with DialogResult OK is
    ''' saved, and a failed save sets e.Cancel to keep the form open.
    ''' </summary>
    Private Sub Frm_VydanyDoklad_Dobropis_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If Not bUlozeno Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        ElseIf AddNewMode Then
            Vydane.Doklad.DeleteConcept(iID)
        End If
    End Sub

    Private Sub Set_Tlacitka()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' When StornoDocumentSimple(iID) returns True, saving and posting are skipped and the
        ' print form opens straight away. Otherwise a new document needs confirmation before it is
        ' saved, an existing one is saved without asking, and an unposted document must be posted
        ' (third argument True) before printing.
        If Not Vydane.Doklad.StornoDocumentSimple(iID) Then
            If AddNewMode Then
                If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(823), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
                Ulozit()
                AddNewMode = False
            Else
                Ulozit()
            End If
            If Not bUlozeno Then Exit Sub
            If Not Vydane.Doklad.ZapsanoNaSklad(iID) Then
                If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1113), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
                If Not Vydane.Doklad.ZapsatNaSklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, True) Then
                    Exit Sub
                End If
                Polozky.Nacist()
            End If
        End If
        ' The print form receives the document ID and the current customer ID and is shown
        ' modelessly with this form as its owner.
        Dim Tisk As New Tisk_Dobropis(iID, CtlOdberatel1.IDOdberatel)
        Tisk.Show(Me)
    End Sub

    Private Sub BtnUhrady_Click(sender As Object, e As EventArgs) Handles BtnUhrady.Click
        Core.Uhrady.Uhrada.UHRADY_Show(iID)
    End Sub

    Private Sub TxtPoznamka_ValueChanged(sender As Object, e As EventArgs) Handles txtPoznamka.ValueChanged
        Try
            ' The POZ tab caption switches between two localized strings depending on whether the
            ' note holds any non-blank text.
            If Trim(txtPoznamka.Text) <> "" Then
                tbDefault.Tabs("POZ").Text = Translator.LocalizedString(1097)
            Else
                tbDefault.Tabs("POZ").Text = Translator.LocalizedString(1098)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnDenikDokladu_Click(sender As Object, e As EventArgs) Handles BtnDenikDokladu.Click
        Core.NETCore.Accounting.UI.ViewLikvidace(iID, Core.NETCore.Accounting.Enums.TypVazbyDeniku.Doklad, True)
    End Sub

    Private Sub InfoLabel1_InfoClick(Key As String) Handles InfoLabel1.InfoClick
        Dim Storno As Doklad_Storno
        ' Only the Storno_Detail key opens a form; other keys do nothing.
        Select Case Key
            Case "Storno_Detail"
                Storno = New Doklad_Storno(iID, False)
                Core.NETCore.UserInterface.FormManager.Show(Storno, Me)
        End Select
    End Sub

    ''' <summary>
    ''' Sets Cancel when a new document is not confirmed or its save fails, so the caller can stop
    ''' its operation; for a document that is not new, Cancel is left as it was.
    ''' </summary>
    Private Sub Synaptic_Vydej_Dobropis_Polozky1_Naskladneni(ByRef Cancel As Boolean)
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(824), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Ulozit()
                If Not bUlozeno Then Cancel = True
                AddNewMode = False
            Else
                Cancel = True
            End If
        End If
    End Sub

    Private Sub DT_PrijetiDobropisu_ValueChanged(sender As Object, e As EventArgs) Handles DT_PrijetiDobropisu.ValueChanged
        Try
            ' Ignored while the form is loading, so filling DT_PrijetiDobropisu in Nacist does not
            ' prompt.
            If Not Loaded Then
                Exit Sub
            End If
            ' The repost question is shown only when the Ucetnictvi_Majetek licence flag is
            ' allowed. On Yes the document is saved first, and reposting runs only after a
            ' successful save, with general entries before VAT entries.
            If Core.CurrentConnection.mdCurrent.Licence.ClientSide.Ucetnictvi_Majetek.Allowed Then
                If Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.LoadObject(Me, "Msg1", "Datum dokladu bylo změněno. Přejete si doklad přeúčtovat?"), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    Ulozit()
                    If Not bUlozeno Then Exit Sub
                    Core.NETCore.Accounting.Uctovani.PreuctovatDoklad(iID)
                    Core.NETCore.Accounting.VAT.VATAccounting.PreuctovatDoklad(iID)
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub DT_Vystaveni_ValueChanged(sender As Object, e As EventArgs) Handles DT_Vystaveni.ValueChanged
        If Not Loaded Then
            Exit Sub
        End If
        Try
            ' Unlike the received-date handler, this prompt does not depend on any licence flag;
            ' the save and repost order is the same.
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(826), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Ulozit()
                If Not bUlozeno Then Exit Sub
                Core.NETCore.Accounting.Uctovani.PreuctovatDoklad(iID)
                Core.NETCore.Accounting.VAT.VATAccounting.PreuctovatDoklad(iID)
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub btnsPrilohy_Click(sender As Object, e As EventArgs) Handles btnsPrilohy.Click
        Core.NETCore.DMS.UI.ShowFiles(iID, Core.IO.Files.Enums.AttachDocType.Doklad)
    End Sub

    Private Sub btnsCRM_Click(sender As Object, e As EventArgs) Handles btnsCRM.Click
        Core.NETCore.Partneri.Partner.GetNew.ShowCRM(CtlOdberatel1.IDOdberatel, iID)
    End Sub

    Private Sub Rozpis_DPH1_OnCurrencyChange(IDMena As Integer, IDMenaCizi As Integer, Kurz As Double) Handles Rozpis_DPH1.OnCurrencyChange
        ' Keeps the item grid's currency, foreign currency and rate in step with the VAT breakdown
        ' whenever the breakdown changes them.
        Polozky.IDMena = IDMena
        Polozky.IDMenaCizi = IDMenaCizi
        Polozky.Kurz = Kurz
    End Sub

    Private Sub btnIntrastat_Click(sender As Object, e As EventArgs) Handles btnIntrastat.Click
        Core.NETCore.Intrastat.UI.UIShowInvoiceOptions(iID)
    End Sub

    Private Sub btnZmeny_Click(sender As Object, e As EventArgs) Handles btnZmeny.Click
        Core.NETCore.ChangeLog.UI.ShowChangeLog(Core.NETCore.ChangeLog.Enums.RecordTypes.Doklady, iID, Me)
    End Sub
End Class
