' Loads and saves one supplier contact's settings on this form. Nacist reads the SYSTEM_Kontakty
' row for ID and per-contact values exposed as indexed properties, then fills the controls. Ulozit
' writes the same controls back, first as one UPDATE of that row and then through those
' properties. SetTlacitka derives which editors are enabled from two checkboxes, and several
' handlers only call it. Switching tabs saves first (unless the new tab is "DF") and then loads
' that tab's control, so the tab reads what was just stored; OK saves and closes, Storno closes
' without calling Ulozit.
Imports InterfaceDefinition.DeliveryTerms.Enums
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Partneri
Imports Core.NETCore.Partneri.Dodavatel.Dodavatel

Partial Public Class FrmNastaveniDodavatele
    Inherits Ixleza.Controls.IForm

#Region "Procedury"

    ''' <summary>
    ''' Sets the wait cursor on this form and the main form, and calls DoEvents on both sides of the
    ''' change so the cursor repaints before the blocking queries. Any exception goes to
    ''' ErrorHandler and skips the remaining loads, but the cursor reset after the Try still runs.
    ''' </summary>
    Private Sub Nacist()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            ' The reader is closed in the inner Finally before the later loaders run, so no reader
            ' stays open on the shared Connection while they query.
            Dim CMD As New SqlClient.SqlCommand("SELECT * FROM SYSTEM_Kontakty with (nolock) where ID=" & ID, Connection)
            Dim mySq As SqlClient.SqlDataReader = CMD.ExecuteReader
            Try
                ' If no row matches ID, the controls filled from the reader keep their current
                ' values, while everything after the inner Try still loads.
                If mySq.Read Then
                    ' Each field is read as field & "" and passed to Val, so a DBNull becomes ""
                    ' and then 0. Only a stored 1 checks a box; 0, NULL or 2 all leave it
                    ' unchecked.
                    If Val(mySq("PrintKodDod") & "") = 1 Then chkTiskCiziCislo.Checked = True Else chkTiskCiziCislo.Checked = False
                    If Val(mySq("CrossFromBarCode") & "") = 1 Then chkCrossFromBarCode.Checked = True Else chkCrossFromBarCode.Checked = False
                    ChkExportvCeniku.Checked = IIf(Val(mySq("ExportovatCenik") & "") = 1, True, False)

                    ' A positive stored currency ID preselects that currency; zero or NULL falls
                    ' back to the main business currency from settings.
                    If Val(mySq("ID_MenaCenik") & "") > 0 Then
                        Ciselnik.FillList(19, cboMenaCeniku, 2, CInt(Val(mySq("ID_MenaCenik") & "")))
                    Else
                        Ciselnik.FillList(19, cboMenaCeniku, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
                    End If

                    txtZkratka_Eshop.Text = Trim(mySq("JeDodavatel_ZkratkaEshop") & "")
                    chkSkrytKdyzNeni.Checked = IIf(Val(mySq("JeDodavatel_SkrytKdyzNeni_Eshop") & "") = 1, True, False)
                    nmIDOtherIS.Value = Val(mySq("IDOtherIS") & "")

                    chkPouzivatVyrobce.Checked = IIf(Val(mySq("Dodavatel_PouzivatVyrobce") & "") = 1, True, False)
                    chkPouzivatPrefix.Checked = IIf(Val(mySq("Dodavatel_PouzivatPrefix") & "") = 1, True, False)
                    nmCenikProcenta.Value = cSysnum(mySq("Dodavatel_Procenta") & "")
                    nmSnizeniCeny.Value = cSysnum(mySq("Dodavatel_Bonus") & "")
                    chkPreferovany.Checked = IIf(Val(mySq("JeDodavatel_Preferovany") & "") = 1, True, False)
                    ' A NULL intermediary becomes 0 through Val and CInt.
                    CtlProstrednik.IDKontakt = CInt(Val(mySq("ID_Prostrednik") & ""))
                End If
            Finally
                Database.Close(mySq, CMD)
            End Try
            CtlDeliveryTimes1.Nacist(ID, DeliveryTimeTypes._NA)

            nmBarCodeStart.Value = BarCodes.NeplatneZnaky_Pocatek(ID)
            nmBarCodeEnd.Value = BarCodes.NeplatneZnaky_Konec(ID)

            chkIndivBodovaHodnota.Checked = BonusovySystem_IndividualniHodnota(ID)
            nmBodovaHodnotaFaktura.Value = BonusovySystem_BodovaHodnotaFaktura(ID)
            nmBodovaHodnotaDobropis.Value = BonusovySystem_BodovaHodnotaDobropis(ID)

            ' The checkbox is checked whenever the stored import type is anything other than
            ' Undefined; FillImportType then reads the same stored value to pick the combo item.
            If EDIDefaultImportType(ID) <> ImportType.Undefined Then
                chkUseDefaultImportType.Checked = True
            Else
                chkUseDefaultImportType.Checked = False
            End If
            FillImportType(cboDefaultImpotType)

            ' The list gets an extra null entry for not merging, and the stored merge target for
            ' this contact is preselected.
            Warehouse.UI.SeznamSkladu(cboSkladEshop, New Warehouse.UI.WarehouseListOptions() With {.SelectID = MergeWarehouseTo(ID), .NullValue = True, .NullText = "<neslučovat s žádným skladem>"})

            nmLhutaNaVraceni.Value = ReturnDays(ID)
            chkBackOrder.Checked = StandardDeliveryTakeBO(ID)

            nmDodaniDny.Value = DeliveryTermDays(ID)
            nmDodaniHodiny.Value = DeliveryTermHours(ID)

            chkHideWhsOnEshop.Checked = HideWhsOnEshop(ID)

            ' Fills the report combo from report group 750 and preselects the stored default
            ' report for orders to this supplier, or the global-setting entry.
            GetList_AvailableDocs(750, cboTiskopisZLDodavatele, Partner.DefaultPrintReportForGroup(ID, Partner.DefaultReportGroup.OrdersToSupplier))

            ' Called after all checkboxes are set so the enabled states match the loaded values;
            ' chkUseDefaultImportType has no handler here that would do it. The price-trend
            ' statistics are loaded here with False, and the StatsPrices tab loads them again only
            ' if they are not initialized.
            SetTlacitka()
            ' nacteni statistik
            CtlSupplierStatsPriceTrend1.Nacist(ID, False)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Has no Try, so any failure propagates to the caller. Because the UPDATE runs first, a
    ''' failing UPDATE means none of the property-backed values are written either.
    ''' </summary>
    Public Sub Ulozit()
        Dim TiskCiz As Integer
        Dim CrossFromBarCode As Integer

        If chkTiskCiziCislo.Checked Then
            TiskCiz = 1
        Else
            TiskCiz = 0
        End If

        If chkCrossFromBarCode.Checked Then
            CrossFromBarCode = 1
        Else
            CrossFromBarCode = 0
        End If

        ' Requires an item to be selected in cboMenaCeniku, since SelectedItem.DataValue is read
        ' directly. Checkboxes are stored as 1 or 0, which matches how Nacist turns only 1 back
        ' into Checked.
        Dim myCmd As New SqlClient.SqlCommand("UPDATE  SYSTEM_Kontakty " _
                                            & " SET ID_MenaCenik=" & cboMenaCeniku.SelectedItem.DataValue & ", " _
                                            & "JeDodavatel_ZkratkaEshop='" & CorrectSQLString(txtZkratka_Eshop.Text, 20) & "', " _
                                            & "JeDodavatel_SkrytKdyzNeni_Eshop=" & IIf(chkSkrytKdyzNeni.Checked = True, 1, 0) & ", " _
                                            & "ExportovatCenik=" & IIf(ChkExportvCeniku.Checked = True, 1, 0) & ", " _
                                            & "PrintKodDod=" & TiskCiz & ", " _
                                            & "IDOtherIS=" & Val(nmIDOtherIS.Value & "") & ", " _
                                            & "Dodavatel_PouzivatVyrobce=" & IIf(chkPouzivatVyrobce.Checked = True, 1, 0) & ", " _
                                            & "Dodavatel_PouzivatPrefix=" & IIf(chkPouzivatPrefix.Checked = True, 1, 0) & ", " _
                                            & "Dodavatel_Procenta=" & cSQLnum(nmCenikProcenta.Value) & ", " _
                                            & "Dodavatel_Bonus=" & cSQLnum(nmSnizeniCeny.Value) & ", " _
                                            & "JeDodavatel_Preferovany=" & IIf(chkPreferovany.Checked = True, 1, 0) & ", " _
                                            & "CrossFromBarCode=" & CrossFromBarCode & ", " _
                                            & "ID_Prostrednik=" & CtlProstrednik.IDKontakt & " " _
                                            & "where ID = " & ID, Connection)
        ' The affected row count is not checked, so if no row has this ID the UPDATE changes
        ' nothing and the method continues.
        myCmd.ExecuteNonQuery()
        Database.Close(myCmd)

        BarCodes.NeplatneZnaky_Pocatek(ID) = nmBarCodeStart.Value
        BarCodes.NeplatneZnaky_Konec(ID) = nmBarCodeEnd.Value
        BonusovySystem_IndividualniHodnota(ID) = chkIndivBodovaHodnota.Checked
        BonusovySystem_BodovaHodnotaFaktura(ID) = nmBodovaHodnotaFaktura.Value
        BonusovySystem_BodovaHodnotaDobropis(ID) = nmBodovaHodnotaDobropis.Value

        HideWhsOnEshop(ID) = chkHideWhsOnEshop.Checked

        ' When the checkbox is off, Undefined is stored whatever the combo shows, and Nacist will
        ' then load the checkbox as unchecked.
        If (chkUseDefaultImportType.Checked) Then
            EDIDefaultImportType(ID) = cboDefaultImpotType.SelectedItem.DataValue
        Else
            EDIDefaultImportType(ID) = ImportType.Undefined
        End If

        ' Choosing the null entry added by SeznamSkladu stores that entry's data value as the
        ' merge target.
        MergeWarehouseTo(ID) = cboSkladEshop.SelectedItem.DataValue
        ReturnDays(ID) = nmLhutaNaVraceni.Value

        StandardDeliveryTakeBO(ID) = chkBackOrder.Checked
        DeliveryTermDays(ID) = nmDodaniDny.Value
        DeliveryTermHours(ID) = nmDodaniHodiny.Value

        ' Choosing the first entry stores -1, which GetList_AvailableDocs maps back to that same
        ' first entry on the next load.
        Partner.DefaultPrintReportForGroup(ID, Partner.DefaultReportGroup.OrdersToSupplier) = cboTiskopisZLDodavatele.SelectedItem.DataValue
    End Sub

    ''' <summary>
    ''' Only reads the two checkboxes and sets Enabled, so it can run any number of times in any
    ''' order.
    ''' </summary>
    Public Sub SetTlacitka()
        If chkIndivBodovaHodnota.Checked Then
            nmBodovaHodnotaFaktura.Enabled = True
            nmBodovaHodnotaDobropis.Enabled = True
        Else
            nmBodovaHodnotaFaktura.Enabled = False
            nmBodovaHodnotaDobropis.Enabled = False
        End If

        If chkUseDefaultImportType.Checked Then
            cboDefaultImpotType.Enabled = True
        Else
            cboDefaultImpotType.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the combo with a -1 placeholder and three import types with data values 2, 1 and 4.
    ''' It selects the first item whose data value equals the stored type passed through Val. If
    ''' none matches, this loop selects nothing. Any exception is caught and ignored, leaving the
    ''' combo as far as it got.
    ''' </summary>
    Public Sub FillImportType(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Try
            Dim defaultType As ImportType = EDIDefaultImportType(ID)

            cbo.Items.Clear()
            cbo.Items.Add(-1, "Vyberte typ importu")
            cbo.Items.Add(2, "Bosch TecLocal XML - nový formát")
            cbo.Items.Add(1, "Bosch XML - starý formát")
            cbo.Items.Add(4, "Auto Partner CSV")

            Dim i As Integer = 0
            For i = 0 To cbo.Items.Count - 1
                If cbo.Items(i).DataValue = Val(defaultType) Then
                    cbo.SelectedIndex = i
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the combo with a -1 "&lt;Globální nastavení&gt;" entry, then the trimmed ID and name
    ''' of each report in the group in SortIndex order. It selects the entry matching Selected, or
    ''' index 0 if there is none. Example: Selected = 12 and reports with IDs 5 and 12 give items
    ''' -1, 5, 12, and index 2 is selected; Selected = 7 falls back to index 0.
    ''' </summary>
    Private Sub GetList_AvailableDocs(ByVal ID_Skupina As Integer, ByVal cBoxInfrag As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        Dim MyDoc As SqlClient.SqlDataReader = Nothing
        Dim CMD As New SqlClient.SqlCommand
        Dim i As Integer

        Try
            cBoxInfrag.Items.Clear()
            cBoxInfrag.Items.Add(-1, "<Globální nastavení>")
            CMD.CommandText = "SELECT ID,Nazev from PRINT_Report with (nolock) Where ID_Skupina=" & ID_Skupina & " order by SortIndex"
            CMD.Connection = Connection
            MyDoc = CMD.ExecuteReader
            Do While MyDoc.Read
                cBoxInfrag.Items.Add(Trim(MyDoc("ID") & ""), Trim(MyDoc("Nazev") & ""))
            Loop

            ' Exit Sub inside the Try still runs the Finally, so the reader and command are
            ' closed; only the trailing Refresh is skipped on those paths.
            If Selected = -1 Then
                cBoxInfrag.SelectedIndex = 0
                Exit Sub
            Else
                If Selected <> -1 Then
                    For i = 0 To cBoxInfrag.Items.Count - 1
                        If cBoxInfrag.Items(i).DataValue = Selected Then
                            cBoxInfrag.SelectedIndex = i
                            cBoxInfrag.Refresh()
                            Exit Sub
                        End If
                    Next
                    cBoxInfrag.SelectedIndex = 0
                Else
                    cBoxInfrag.SelectedIndex = 0
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Database.Close(MyDoc, CMD)
        End Try
        cBoxInfrag.Refresh()
    End Sub

#End Region

#Region "Udalosti"

    ''' <summary>
    ''' This handler and the other CheckedChanged handlers below that only call SetTlacitka just
    ''' recompute the enabled states.
    ''' </summary>
    Private Sub ChkRidiciDodavatel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub OptCenyPodleRidiciho_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub OptCenyIndividualni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub OptVypocetPodleNakupniCeny_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub OptVypocetPodlePultCeny_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub OptVypocetPodlePevnychCen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' If Ulozit throws, the exception leaves this handler before DialogResult is set, so the form
    ''' stays open.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key
            Case "Nástroje"
            Case "mn_CopySeting"

        End Select
    End Sub

    Private Sub ChkPrejimatCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' The import form for this supplier opens only after the password dialog is confirmed.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Users.UI.ConfirmPasswordDialog() = False Then Exit Sub
        Dim ImportForm As New FrmImportCen(ID)
        UserInterface.FormManager.Show(ImportForm, Me)
    End Sub

    ''' <summary>
    ''' On OK the form reloads from the database so it shows the copied settings. Unsaved edits on
    ''' this form are not saved first and are replaced by the reload.
    ''' </summary>
    Private Sub BtnKopirovat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKopirovat.Click
        Dim Form As New FrmKopirovatDodavatele(ID)
        If Form.ShowDialog = DialogResult.OK Then Nacist()
    End Sub

    Private Sub UltraButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton5.Click
        If Users.UI.ConfirmPasswordDialog() = False Then Exit Sub
    End Sub

    Private Sub BtnHladiny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHladiny.Click
        Ceny.UI.ShowEditGlobalCenHladiny()
    End Sub

    Private Sub btnRegCEniky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegCEniky.Click
        Ceny.UI.ShowEditGlobalCenOblasti()
    End Sub

    ''' <summary>
    ''' The priority form is added to the main form rather than shown as a modal dialog.
    ''' </summary>
    Private Sub btnPrioritaDodavatele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrioritaDodavatele.Click
        Dim Form As New FrmNastaveniPriorityDodavatele
        Core.NETCore.UserInterface.MainForm.GetNew.AddForm(Form)
    End Sub

    Private Sub chkIndivBodovaHodnota_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkIndivBodovaHodnota.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Saving before loading matters because tab controls read from the database. Statistics and
    ''' stock tabs load once, guarded by their initialized flags, while PriceList, PriceListOE,
    ''' PriceListEP and MC reload on every visit.
    ''' </summary>
    Private Sub tbDefault_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbDefault.SelectedTabChanged
        If e.Tab.Key <> "DF" Then
            Ulozit()
        End If

        Select Case e.Tab.Key
            Case "PriceList"
                ' Stores the currency from cboMenaCeniku for this contact before the price list
                ' control loads.
                Partner.IDCurrencyPriceList(ID) = cboMenaCeniku.SelectedItem.DataValue
                ' ceník
                Synaptic_Kontakty_Ceniky_Polozky1.Nacist(ID)
            Case "PriceListOE"
                ' Ceník OE 
                Me.CtlCenikOE1.Nacist(ID)
            Case "PriceListEP"
                ' Ceník expedičních cen 
                Me.CtlPriceListEP1.Nacist(ID)

            Case "SS"
                ' Na skladě u tohoto dodavatele
                If IxlezaDodaveteleStavSkladu1.Initialized = False Then
                    IxlezaDodaveteleStavSkladu1.Nacist(ID, False)
                End If
            Case "MC"
                ' Minicross
                AX_Minicross1.Nacist(ID)
            Case "StatsPrices"
                If Me.CtlSupplierStatsPriceTrend1.IsInitialized = False Then
                    Me.CtlSupplierStatsPriceTrend1.Nacist(ID, True)
                End If
            Case "StatsReclamation"
                If Me.CtlSuppplierStatsReclamation1.IsInitialized = False Then
                    Me.CtlSuppplierStatsReclamation1.Nacist(ID)
                End If
            Case "StatsOrders"
                If CtlSupplierStatsOrderFill1.IsInitialized = False Then
                    CtlSupplierStatsOrderFill1.Nacist(ID)
                End If
        End Select
    End Sub

    Private Sub chkUseSameLogin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub btnArchivace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivace.Click
        ' Archiving runs only when the user answers Yes.
        If Ixleza.Controls.UI.MsgboxTranslated("Archivovat všechny karty tohoto dodavatele?", vbYesNo) = vbYes Then
            Archivace()
        End If
    End Sub

#End Region

End Class
