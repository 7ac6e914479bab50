' Handles the events of the document detail form and the helpers they use. It fills the currency
' labels and writes the delivered flag straight to the DOKLADY row as soon as the checkbox
' changes. It checks for duplicates and validates the header before the form's own save runs on an
' OK close. It offers re-posting of accounting and VAT when the period or VAT date changes, and
' gates each lock level by access rights. It also opens related dialogs and loads tab contents
' when a tab is entered. The field iID, the current document's id, keys every database call and
' dialog here, and Loaded keeps the change handlers from prompting while the form is still being
' filled.
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core.Config.Global
Imports Ixleza.Partneri
Imports Core.NETCore
Imports Core.NETCore.Doklady
Imports System.Reflection

Partial Public Class Doklad
    Inherits Ixleza.Controls.IForm

#Region "POLE"

#End Region

#Region " Kreslene komponenty "

#End Region

#Region " Metody mimo automaticky kreslene komponenty "

    ''' <summary>
    ''' Each currency code is looked up only once, into LblMena_Cizi_1 and LblMena_Nase_2, and the
    ''' other labels copy those texts. Any exception is swallowed, so a failed lookup leaves the
    ''' labels as they were and the form still opens.
    ''' </summary>
    Sub Set_Meny()
        Try
            Me.LblMena_Cizi_1.Text = Ciselniky.Ciselnik.GetItem(iID_Mena_Cizi, 2)

            Me.LblMena_Cizi_2.Text = Me.LblMena_Cizi_1.Text
            Me.LblMena_Cizi_4.Text = Me.LblMena_Cizi_1.Text
            Me.LblMena_Cizi_6.Text = Me.LblMena_Cizi_1.Text
            Me.LblMena_Cizi_7.Text = Me.LblMena_Cizi_1.Text

            Me.LblMena_Nase_2.Text = Ciselniky.Ciselnik.GetItem(iID_Mena, 2)
            Me.LblMena_Nase_3.Text = Me.LblMena_Nase_2.Text
            Me.LblMena_Nase_5.Text = Me.LblMena_Nase_2.Text
            Me.LblMena_Nase_6.Text = Me.LblMena_Nase_2.Text
            Me.LblMena_Nase_1.Text = Me.LblMena_Nase_2.Text
        Catch
        End Try
    End Sub

#End Region

#Region "Menu Actions"

    ''' <summary>
    ''' Writes the delivered flag to the DOKLADY row at once, outside the form's save. A change made
    ''' here stays in the database even if the form is later closed with Storno.
    ''' </summary>
    Sub SetJeDodanoDatum(state As Boolean)

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            If state = True Then
                ' iID is concatenated into the SQL as a number, and only the row with that id is
                ' updated.
                cmd.CommandText = "update DOKLADY set Je_Dodano = 1 where id = " & iID
            Else
                cmd.CommandText = "update DOKLADY set Je_Dodano = 0 where id = " & iID
            End If

            ' No transaction is used, so the update takes effect immediately. An error is reported
            ' in a message box with the method name and is not rethrown.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox("Chyba v : " & MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            ' Runs on both the success and the error path, so the command's connection is always
            ' handed back to Database.Close.
            Database.Close(cmd)

        End Try
    End Sub

    Private Sub BtnDoprava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Opens the transport dialog modally for the current document id.
        Dim frm As New Prijem.Doklad_Preprava(Me.iID)
        frm.ShowDialog()

    End Sub
#End Region

#Region "ChangeEvents"

    Private Sub Prepocet()

    End Sub

    Private Sub nm_BezDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Prepocet()

    End Sub

    ''' <summary>
    ''' These handlers only re-run Set_Tlacitka, so the button state follows the current control
    ''' values.
    ''' </summary>
    Private Sub ChkCiziMena_CheckedChanged(sender As Object, e As EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub ChkDoruceno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDoruceno.CheckedChanged
        Set_Tlacitka()

        ' No Loaded check is made here, unlike the period handlers, so every change of Checked,
        ' programmatic ones included, writes the flag to the database.
        SetJeDodanoDatum(Me.ChkDoruceno.Checked)

    End Sub

    Private Sub ChkJednotnaZaruka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub


    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub


    Private Sub nm_ZarukaDny_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub nm_ZarukaMesice_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub nm_ZarukaRoky_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

#End Region

#Region "Validace"

    ''' <summary>
    ''' Returns True when another document already has the same trimmed number. That document must
    ''' have ID_TypDokladu 1, ID_DruhDokladu other than 15, the same supplier contact and a
    ''' different id. The number goes in as a parameter, while the contact and id are concatenated
    ''' as numbers.
    ''' </summary>
    Private Function TestDruhyDoklad() As Boolean
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Dim rs As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * " & _
            "from DOKLADY " & _
            " WITH (NOLOCK) WHERE " & _
            "     ID_TypDokladu=1 AND " & _
            "           ID_DruhDokladu<>" & 15 & " AND " & _
            "           Cislo_Dokladu=@Cislo_Dokladu AND " & _
            "           ID_Kontakt=" & ctlDodava.IDKontakt & " AND " & _
            "           ID<>" & Me.iID
            ' Trim makes " 123 " and "123" count as the same number for the duplicate check.
            cmd.Parameters.AddWithValue("@Cislo_Dokladu", Trim(Me.TxtCisloDokladu.Text))

            rs = cmd.ExecuteReader

            ' Only existence matters, so one read is enough and no columns are examined.
            If rs.Read = True Then
                Return True
            Else
                Return False
            End If

        Catch
            ' Any query error is treated as "no duplicate", so validation passes on this point.
            Return False

        Finally
            ' Finally runs after the Return statements too, so the reader and command are closed
            ' on every path.
            Database.Close(rs, cmd)
        End Try

    End Function

    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure: duplicate number, empty
    ''' number, issue date, due date, then the variable symbol. Because the duplicate query runs
    ''' first, an empty number is compared against other documents with an empty number before the
    ''' empty-number message can appear.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If TestDruhyDoklad = True Then
            MsgboxTranslated(Translator.LocalizedString(1328), MsgBoxStyle.Information)
            Return False
        End If

        If Trim(Me.TxtCisloDokladu.Text) = "" Then
            MsgboxTranslated(Translator.LocalizedString(1329), MsgBoxStyle.Information)
            Me.TxtCisloDokladu.Focus()
            Return False
        End If

        If Me.DT_Vystaveni.Value Is Nothing Then
            MsgboxTranslated(Translator.LocalizedString(1330), MsgBoxStyle.Information)

            Return False
        End If

        If Me.DT_Splatnost.Value Is Nothing Then
            MsgboxTranslated(Translator.LocalizedString(1331), MsgBoxStyle.Information)

            Return False
        End If

        ' The symbol is rejected as missing only when the option requiring it is on.
        If Documents.Input.O.VariableSymbolRequire And Me.TxtVarSymbol.Text.Length = 0 Then
            MsgboxTranslated("Variabilní symbol je povinná informace.", MsgBoxStyle.Information)
            Return False
        End If
        ' The length limit is applied only when the symbol is required and present. For example,
        ' with a limit of 10, a 12-character symbol is rejected and 10 characters pass.
        If Documents.Input.O.VariableSymbolRequire And Me.TxtVarSymbol.Text.Length > 0 Then
            If Documents.Input.O.VariableSymbolLimited And Me.TxtVarSymbol.Text.Length > Documents.Input.O.VariableSymbolLenghtLimit Then
                MsgboxTranslated("Variabilní symbol je limitován na délku " & Documents.Input.O.VariableSymbolLenghtLimit & " znaků.", MsgBoxStyle.Information)
                Return False
            End If
        End If


        Return True
    End Function

#End Region

#Region "Form funkce"

    ''' <summary>
    ''' Validation and saving happen only on an OK close. A failed validation cancels the close so
    ''' the user stays in the form, and any other DialogResult closes without saving.
    ''' </summary>
    Private Sub Frm_PrijatyDoklad_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
            Else
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        ' DialogResult must be set before Close, because the Closing handler reads it to decide
        ' whether to validate and save.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Closing with Cancel skips validation and saving. The delivered flag written by
        ' SetJeDodanoDatum is not rolled back.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
#End Region

    Private Sub Zalohy1_OnLoadItems(ByVal Items As Integer)
        Try
            If Items > 0 Then
            End If
        Catch
        End Try
    End Sub

    Private Sub nm_Zaokrouhleni_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Prepocet(New Object, New System.EventArgs)
    End Sub

    Private Sub Prepocet(sender As Object, e As EventArgs)
        Try

        Catch

        End Try

    End Sub

#Region "Page Navigate"

#End Region

    ''' <summary>
    ''' Vyvolani formulare Uhrady...
    ''' </summary>
    Private Sub BtnUhrady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUhrady.Click

        ' Opens the payments for the current document.
        Core.Uhrady.Uhrada.UHRADY_Show(Me.iID)

    End Sub
    Private Sub BtnDenikDokladu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDenikDokladu.Click
        ' Shows the accounting journal entries linked to this document as a Doklad-type link.
        Core.NETCore.Accounting.UI.ViewLikvidace(Me.iID, Core.NETCore.Accounting.Enums.TypVazbyDeniku.Doklad, True)
    End Sub

#Region "Mesic"

    Private Sub CboMesic_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMesic.ValueChanged


        ' The Loaded guard stops re-posting prompts while the form is filling CboMesic during
        ' loading.
        If Not Loaded Then
            Return
        End If

        Preuctovat(True)

    End Sub

    Private Sub nm_Rok_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Rok.ValueChanged

        If Not Loaded Then
            Return
        End If

        ' Same guard and flow as the month change: save first, then offer re-posting.
        Preuctovat(True)
    End Sub

    ''' <summary>
    ''' The flag picks the prompt text (940 or 941). On Yes it saves first when asked to, then
    ''' re-posts the accounting and then VAT for iID. On No nothing is saved or re-posted, and the
    ''' new value stays only in the form until the next save.
    ''' </summary>
    Private Sub Preuctovat(ByVal save As Boolean)

        Dim message As String
        If save Then
            message = Translator.LocalizedString(940)
        Else
            message = Translator.LocalizedString(941)
        End If

        If UI.MsgboxTranslated(message, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If save Then
                ' The re-posting calls receive only iID, so the just-changed period or date
                ' reaches them only through this save.
                Ulozit()
            End If
            Accounting.Uctovani.PreuctovatDoklad(Me.iID)
            Accounting.VAT.VATAccounting.PreuctovatDoklad(Me.iID)
        End If

    End Sub
#End Region

    Private Sub TxtVarSymbol_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtVarSymbol.EditorButtonClick
        ' The copy is skipped while the field is read-only, so a locked header cannot be changed
        ' through this button.
        If e.Button.Key = "Copy" And Me.TxtVarSymbol.ReadOnly = False Then
            Me.TxtVarSymbol.Text = Core.Utils.UtilsString.ExtractNumbers(Me.TxtCisloDokladu.Text, False)
        End If
    End Sub

    Private Sub TbcMain_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs)
        ' DoEvents around the cursor changes lets the wait cursor show on this form and the main
        ' form before the possibly slow error-list load, and the cursors are reset the same way
        ' afterwards.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Select Case e.Tab.Key
            Case "Errors"
                Prijem_Chyby1.iIDDoklad = Me.iID
                Prijem_Chyby1.Nacist()
            Case Else

        End Select
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

#Region "LevelLocks"

    ''' <summary>
    ''' Only the header level is handled here: its lock state switches the header date, number,
    ''' symbol, payment, period and handler fields between read-only and editable. Lock states of
    ''' other levels change nothing on this form.
    ''' </summary>
    Private Sub CtlLevelLock1_OnLoadLockStates(ByVal Level As Doklady.LevelLock.LevelLockLevels, ByVal Locked As Boolean) Handles CtlLevelLock21.OnLoadLockStates
        Select Case Level
            Case Doklady.LevelLock.LevelLockLevels.HlavickySoubory
                If Locked Then
                    Me.DT_Vystaveni.ReadOnly = True
                    Me.DT_ZdanitelnePlneni.ReadOnly = True
                    Me.DT_Splatnost.ReadOnly = True
                    Me.TxtCisloDokladu.ReadOnly = True
                    Me.TxtVarSymbol.ReadOnly = True
                    Me.CboFormaUhrady.ReadOnly = True
                    Me.CboMesic.ReadOnly = True
                    Me.nm_Rok.ReadOnly = True
                    Me.CboFormaUhrady.ReadOnly = True
                    Me.CboVyrizuje.ReadOnly = True


                Else
                    Me.DT_Vystaveni.ReadOnly = False
                    Me.DT_ZdanitelnePlneni.ReadOnly = False
                    Me.DT_Splatnost.ReadOnly = False
                    Me.TxtCisloDokladu.ReadOnly = False
                    Me.TxtVarSymbol.ReadOnly = False
                    Me.CboFormaUhrady.ReadOnly = False
                    Me.CboMesic.ReadOnly = False
                    Me.nm_Rok.ReadOnly = False
                    Me.CboFormaUhrady.ReadOnly = False
                    Me.CboVyrizuje.ReadOnly = False


                End If
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Setting Cancel refuses the lock. Each level checks its own access right, while Naklady and
    ''' Gratis lock with no check here.
    ''' </summary>
    Private Sub CtlLevelLock1_OnLock(ByVal Level As Doklady.LevelLock.LevelLockLevels, ByRef Cancel As Boolean) Handles CtlLevelLock21.OnLock
        Select Case Level
            Case Doklady.LevelLock.LevelLockLevels.HlavickySoubory
                If Not Users.AccessRightManager.OveritOpravneni(237) Then Cancel = True
            Case Doklady.LevelLock.LevelLockLevels.PoleZakaznika
                If Not Users.AccessRightManager.OveritOpravneni(238) Then Cancel = True
            Case Doklady.LevelLock.LevelLockLevels.PozenovaneSklady
                If Not Users.AccessRightManager.OveritOpravneni(240) Then Cancel = True
            Case Doklady.LevelLock.LevelLockLevels.OdmitnutoKomentar
                If Not Users.AccessRightManager.OveritOpravneni(241) Then Cancel = True
            Case Doklady.LevelLock.LevelLockLevels.PNT_Vyrizeno
                If Not Users.AccessRightManager.OveritOpravneni(242) Then Cancel = True
                ' AndAlso means the document is stocked only when the right check passed, and a
                ' failed stocking also refuses the lock.
                If Not Cancel AndAlso Not Doklady.Prijate.Doklad.NaskladnitDoklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.iID, Prijate.Enums.TypZobrazeniPolozek.Detail) Then Cancel = True

                If Not Cancel Then
                    ' The error transfer is offered only after stocking succeeded and only when
                    ' the site setting asks for it.
                    If Core.Setting.SettingForProvozovnyStrediskaSklady.NabizetPrevodChybvDodavce Then
                        Me.AX_Prijem_Polozky1.PrevodChybvDodavkach()
                    End If
                End If
            Case Doklady.LevelLock.LevelLockLevels.KategorieDokladu
                If Not Users.AccessRightManager.OveritOpravneni(244) Then Cancel = True
            Case Doklady.LevelLock.LevelLockLevels.Naklady

            Case Doklady.LevelLock.LevelLockLevels.Gratis

        End Select
    End Sub

    Private Sub CtlLevelLock1_OnUnlock(ByVal Level As Doklady.LevelLock.LevelLockLevels, ByRef Cancel As Boolean) Handles CtlLevelLock21.OnUnlock
        ' Unlocking any level needs the single right 206, whatever the level.
        If Not Users.AccessRightManager.OveritOpravneni(206) Then Cancel = True
    End Sub
#End Region

    Private Sub btnTiskPrijemky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiskPrijemky.Click
        ' Printing opens only when the document has at least one receipt, otherwise message 917 is
        ' shown.
        If Doklady.Prijate.Doklad.GetListPrijemky(Me.iID).Count > 0 Then
            Dim tisk As New Tisk_Prijemka(Tisk_Prijemka.TypID.Faktura, Me.iID)
            tisk.Nacist()
            tisk.ShowDialog()
        Else
            UI.MsgboxTranslated(Translator.LocalizedString(917), MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub tbcMain_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs)

    End Sub

    Private Sub btnPriceDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPriceDetail.Click

        Dim frmDetail As New frmPriceInfo(Me.iID, Prijate.Enums.TypZobrazeniPolozek.Detail)
        frmDetail.ShowDialog()
        frmDetail.Dispose()
        ' Amounts are reloaded after the price dialog closes so the form shows whatever the dialog
        ' stored.
        Me.NacistCastky()

    End Sub

    Private Sub btnDodaciListy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDodaciListy.Click
        Dim frmDodaciListy As New frmDodaciListy(Me.iID, Me.ctlDodava.IDKontakt, Me.iID_Mena_Cizi)
        ' Only on OK are amounts recalculated in the database, then the items grid and totals are
        ' reloaded in that order. The dialog is disposed either way.
        If frmDodaciListy.ShowDialog = Windows.Forms.DialogResult.OK Then
            'Prepocitat ceny
            Doklady.Prijate.Doklad.PrepocetCastek(Me.iID)
            'Nacist
            Me.AX_Prijem_Polozky1.Nacist(Me.iID, Me.iKurz, Me.iID_Mena, Me.iID_Mena_Cizi, Me.ctlDodava.IDKontakt, Me.iJeZahranicni, Me.iJeBezDPH, Me.iJeDobropis, Prijate.Enums.TypZobrazeniPolozek.Detail, False, False)
            Me.NacistCastky()
        End If
        frmDodaciListy.Dispose()
    End Sub

    Private Sub DT_DPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DT_DPH.ValueChanged
        ' Same Loaded guard and save-then-re-post flow as the period fields.
        If Not Loaded Then
            Return
        End If

        Preuctovat(True)
    End Sub

    Private Sub btnVydejka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVydejka.Click
        ' Copies to an outgoing document. The two copy buttons differ only in the third argument,
        ' False here and True for the invoice button.
        Doklady.Prijate.Doklad.CopyToOutcomming(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.iID, False, Doklady.Vydane.Enums.Druhy.Zadny, True, True, Prijate.Enums.TypZobrazeniPolozek.Detail)
    End Sub

    Private Sub btnFaktura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFaktura.Click
        Doklady.Prijate.Doklad.CopyToOutcomming(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.iID, True, Doklady.Vydane.Enums.Druhy.Zadny, True, True, Prijate.Enums.TypZobrazeniPolozek.Detail)
    End Sub

    Private Sub btnVyhodnoceni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVyhodnoceni.Click
        ' Opens the comparison for the supplier contact and this document, with -1 as the third
        ' argument.
        PCLDoklady.ShowComparator(Me.ctlDodava.IDKontakt, Me.iID, -1)
    End Sub

    Private Sub btnPrevodChyb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevodChyb.Click
        Me.AX_Prijem_Polozky1.PrevodChybvDodavkach()
    End Sub

    Private Sub tbMain_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbMain.SelectedTabChanged

    End Sub

    ''' <summary>
    ''' The content is loaded each time a tab is entered, during the Changing event, so switching
    ''' back refreshes it. "Vazby" and other keys load nothing here.
    ''' </summary>
    Private Sub tbMain_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tbMain.SelectedTabChanging

        Select Case e.Tab.Key
            Case "Items"
                Me.AX_Prijem_Polozky1.Nacist(Me.iID, Me.iKurz, Me.iID_Mena, Me.iID_Mena_Cizi, Me.ctlDodava.IDKontakt, Me.iJeZahranicni, Me.iJeBezDPH, Me.iJeDobropis, Prijate.Enums.TypZobrazeniPolozek.Detail, False, False)
            Case "ItemCheck"
                Me.Prijem_Prejimka1.Nacist(Me.iID, Prijate.Enums.TypZobrazeniPolozek.Detail, Me.ctlDodava.IDKontakt, False)
            Case "Errors"
                Me.Prijem_Chyby1.iIDDoklad = Me.iID
                Me.Prijem_Chyby1.Nacist()
            Case "Vazby"

        End Select
    End Sub

    Private Sub btnsPrilohy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsPrilohy.Click
        ' Opens the files attached to this document as a supplier-type attachment.
        DMS.UI.ShowFiles(Me.iID, Core.IO.Files.Enums.AttachDocType.Dodavatel)
    End Sub

    Private Sub btnsCRM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsCRM.Click
        ' Opens the CRM view for the supplier contact with this document id.
        Core.NETCore.Partneri.Partner.GetNew.ShowCRM(Me.ctlDodava.IDKontakt, Me.iID)
    End Sub

    Private Sub btnPozice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPozice.Click
        Dim frmPrirazeniPozici As New frmPrirazeniPozic(Me.iID, Prijate.Enums.TypZobrazeniPolozek.Detail)
        If frmPrirazeniPozici.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
        frmPrirazeniPozici.Dispose()
    End Sub

    Private Sub btnZmenitStredisko_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmenitStredisko.Click
        ' The cost centre is frozen once the PNT_Vyrizeno level is locked.
        If Doklady.LevelLock.LockState(Me.iID, Doklady.LevelLock.LevelLockLevels.PNT_Vyrizeno) Then
            UI.MsgboxTranslated("Doklad je přijmut na sklad. Středisko nelze změnit.", MsgBoxStyle.Information)
            Return
        End If
        Dim idStredisko As Integer = Doklady.Prijate.Doklad.IDStredisko(Me.iID)
        ' The picker starts from the current centre, and only a result above 0 is written back.
        ' Any other result leaves the centre unchanged.
        idStredisko = Strediska.UI.GetList(idStredisko)
        If idStredisko > 0 Then
            Doklady.Prijate.Doklad.IDStredisko(Me.iID) = idStredisko
            ' The centre is stored by the property setter, so the form is reloaded to show the new
            ' value.
            Me.Nacist()
        End If
    End Sub

    Private Sub TxtVarSymbol_ValueChanged(sender As Object, e As EventArgs) Handles TxtVarSymbol.ValueChanged

    End Sub
End Class
