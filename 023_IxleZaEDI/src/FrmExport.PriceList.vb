' Partial form code that keeps the export settings for accounting documents and price lists in
' step with the form's controls and reports how an export ended. Each value-changed handler works
' only once bLoaded is True: it copies the control's value into iExportGlobalConfig or
' iExportGlobalConfigPartners and saves it at once with SaveEDIConfiguration(True). It then
' refreshes the form through SetTlacitka and, on the price-list side, UpdateLink. The customer
' list is kept in two places, cmbCustomer and iCustomers, and iCustomers is given back to
' AllCustomers after every change. ShowMessage runs on InfoAfterProcess and reads ExportNew or
' ExportCenik depending on SelectedTab.
Imports Ixleza.Controls
Imports Ixleza.InterfaceComponent
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Accounting.Config
Imports Core.NETCore.Partneri.Config
Imports Core.NETCore.Common.Export.Config

Partial Public Class FrmExport
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Tracks which tab is active so ShowMessage knows which export object's result to report.
    ''' </summary>
    Private Enum FormTABS
        TAXDOC
        PRICEL
    End Enum

    Public Delegate Sub InfoAfterProcessEventHandler()

    ''' <summary>
    ''' Nothing is shown when cboExportType is empty, even on the price-list tab, because the tab
    ''' check sits inside that test.
    ''' </summary>
    Private Sub ShowMessage() Handles Me.InfoAfterProcess
        If cboExportType.Items.Count > 0 Then
            Select Case Me.SelectedTab
                Case FormTABS.TAXDOC
                    ' Only the export types listed next read ExportNew.ErrorCode; any other type
                    ' falls to Case Else and shows a fixed localized message ending with the path
                    ' in txtFile.
                    Select Case CInt(cboExportType.SelectedItem.DataValue)
                        Case IxleZa.EDI.Export.ExportType.HeliosOrange, IxleZa.EDI.Export.ExportType.MoneyS3, IxleZa.EDI.Export.ExportType.MoneyS4, IxleZa.EDI.Export.ExportType.Universal, IxleZa.EDI.Export.ExportType.Caesar, IxleZa.EDI.Export.ExportType.Pohoda, IxleZa.EDI.Export.ExportType.Symfonia
                            Select Case Me.ExportNew.ErrorCode
                                Case Core.NETCore.Accounting.Export.EXPORT_ERROR_CODE.NO_ERROR
                                    Me.IxlezaInfoPanel1.InitInfoPanel("", TSaver.TranslateObject("Export vybraných dat byl úspěšný!"), 1, False)
                                Case Core.NETCore.Accounting.Export.EXPORT_ERROR_CODE.MAPPING_LOAD_ERROR
                                    Me.IxlezaInfoPanel1.InitInfoPanel("", TSaver.TranslateObject("Exportu dat nebyl úspěšný!") & vbNewLine & TSaver.TranslateObject("Chyba při zpracování dat. Kontaktujte technickou podporu IXLEZA."), 4, False)
                                Case Else
                                    ' Any error code other than the two handled above shows the
                                    ' export object's own ErrorText under the common heading.
                                    Me.IxlezaInfoPanel1.InitInfoPanel("", TSaver.TranslateObject("Exportu dat nebyl úspěšný!") & vbNewLine & ExportNew.ErrorText, 4, False)
                            End Select
                        Case Else
                            Me.IxlezaInfoPanel1.InitInfoPanel("", Translator.LocalizedString(28) & vbNewLine & Translator.LocalizedString(30) & Me.txtFile.Text, 4, False)
                    End Select
                Case FormTABS.PRICEL
                    ' Price-list exports report through ExportCenik, whose codes come from the
                    ' Partneri export enum, not the Accounting one.
                    Select Case Me.ExportCenik.ErrorCode
                        Case Core.NETCore.Partneri.Export.EXPORT_ERROR_CODE.NO_ERROR
                            Me.IxlezaInfoPanel1.InitInfoPanel("", TSaver.TranslateObject("Export vybraných dat byl úspěšný!"), 1, False)
                        Case Core.NETCore.Partneri.Export.EXPORT_ERROR_CODE.MAPPING_LOAD_ERROR
                            Me.IxlezaInfoPanel1.InitInfoPanel("", TSaver.TranslateObject("Exportu dat nebyl úspěšný!") & vbNewLine & TSaver.TranslateObject("Chyba při zpracování dat. Kontaktujte technickou podporu IXLEZA."), 4, False)
                        Case Else
                            Me.IxlezaInfoPanel1.InitInfoPanel("", TSaver.TranslateObject("Exportu dat nebyl úspěšný!") & vbNewLine & ExportCenik.ErrorText, 4, False)
                    End Select
            End Select
        End If
    End Sub

#Region "Doc type"
    ''' <summary>
    ''' VB And does not short-circuit, so both tests run, but the config is written only when the
    ''' combo has items and the form is loaded.
    ''' </summary>
    Private Sub cmbTypDoc1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTypDoc1.ValueChanged
        If Me.cmbTypDoc1.Items.Count > 0 And Me.bLoaded Then
            Me.iExportGlobalConfig.DocType = CInt(Me.cmbTypDoc1.Value)
            Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(True)
            ' SetTlacitka runs only after the new value is stored, so it sees the updated
            ' configuration.
            Call SetTlacitka()
        End If
    End Sub

#Region "Zahranici dodavky"
    Private Sub cmbZahranicni_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbZahranicni.ValueChanged
        If Me.cmbZahranicni.Items.Count > 0 And Me.bLoaded Then
            Me.iExportGlobalConfig.ForeignType = CInt(Me.cmbZahranicni.Value)
            Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(True)
            Call SetTlacitka()
        End If
    End Sub
#End Region

#Region "Strediska"
    Private Sub cboStrediska_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStrediska.ValueChanged
        If Me.cboStrediska.Items.Count > 0 And Me.bLoaded Then
            Me.iExportGlobalConfig.SelectedCentre = CInt(Me.cboStrediska.Value)
            Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(True)
            Call SetTlacitka()
        End If
    End Sub
#End Region
    ' Change selected tab
    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbcExportType.SelectedTabChanged
        ' Tab keys other than AccTab and PriceTab leave SelectedTab as it was, but SetTlacitka
        ' still runs.
        Select Case e.Tab.Key
            Case "AccTab"
                Me.SelectedTab = FormTABS.TAXDOC
            Case "PriceTab"
                Me.SelectedTab = FormTABS.PRICEL
        End Select
        Call SetTlacitka()
    End Sub

#End Region
#Region "Export location of pricelist"
#Region "Doc type"
    Private Sub cmbDocType_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDocType.ValueChanged
        Try
            If Me.bLoaded Then
                ' SetTlacitka below runs even when cmbDocType is empty, as long as the form is
                ' loaded.
                If Me.cmbDocType.Items.Count > 0 Then
                    Me.iExportGlobalConfigPartners.SelectedDocType = CInt(Me.cmbDocType.Value)
                    Call Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(True)
                    ' The link is rebuilt after the save because it depends on the selected
                    ' document type.
                    Call Me.UpdateLink()
                End If
                Call SetTlacitka()
            End If
        Catch ex As Exception
            ' Errors go to the shared handler together with this method's identity.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub
#End Region
#Region "Customer"
    ''' <summary>
    ''' Builds txtLink from the selected customer's ID and the selected document type. It runs only
    ''' when both combos have items and the form is loaded. Any exception, for example when no item
    ''' is selected, is swallowed and txtLink keeps its previous text.
    ''' </summary>
    Private Sub UpdateLink()
        Try
            If Me.cmbCustomer.Items.Count > 0 And Me.cmbDocType.Items.Count > 0 And Me.bLoaded Then
                Me.txtLink.Text = Core.NETCore.Partneri.Config.FormUtilities.GenerateLink(CInt(Me.cmbCustomer.SelectedItem.DataValue), Me.cmbDocType.SelectedItem.DataValue)
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub cmbCustomer_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCustomer.ValueChanged
        If Me.bLoaded Then
            If Me.cmbCustomer.Items.Count > 0 Then
                ' This handler also runs when other code sets cmbCustomer.Value or SelectedIndex,
                ' so adding or deleting a customer saves SelectedPartnerID here too.
                Me.iExportGlobalConfigPartners.SelectedPartnerID = CInt(Me.cmbCustomer.Value)
                Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(True)
                Call Me.UpdateLink()
            End If
            Call SetTlacitka()
        End If
    End Sub

    Private Sub btnAddCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddCustomer.Click
        Dim f As Core.NETCore.Partneri.FrmSeznamPartneru
        Dim result As DialogResult
        Dim selectedRows() As Integer
        Dim iShodaSelect As Integer
        Dim bRadekNalezen As Boolean
        Dim bNovyPartner As Boolean
        Try
            f = New Core.NETCore.Partneri.FrmSeznamPartneru()
            ' Single-row selection means only the first ID, selectedRows(0), is ever used below.
            f.GridSelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            result = f.ShowDialog()
            bNovyPartner = False
            If result = vbOK Then

                If Not IsNothing(f.SelectedIDs) Then
                    selectedRows = f.SelectedIDs
                    iShodaSelect = 0

                    If Me.cmbCustomer.Items.Count > 0 Then
                        bRadekNalezen = False
                        For iShodaSelect = 0 To Me.cmbCustomer.Items.Count - 1
                            ' Both sides pass through Val, so keys are compared as numbers. For
                            ' example, DataValue "15" matches ID 15, and the loop stops with
                            ' bRadekNalezen True.
                            If Val(Me.cmbCustomer.Items.Item(iShodaSelect).DataValue & "") = Val(selectedRows(0) & "") Then
                                bRadekNalezen = True
                                Exit For
                            End If

                        Next

                        ' A partner already in the list, or an ID of zero or less, is not added
                        ' again; bNovyPartner stays False and the current selection is left
                        ' unchanged.
                        If Not bRadekNalezen And Val(selectedRows(0) & "") > 0 Then
                            Me.cmbCustomer.Items.Add(Trim(selectedRows(0) & ""), Core.NETCore.Partneri.Partner.Nazev(Val(selectedRows(0) & "")))
                            ' The new customer is added to both the combo and iCustomers with the
                            ' same key and name, so the two lists stay parallel.
                            Me.iCustomers.AddItem(Trim(selectedRows(0) & ""), Core.NETCore.Partneri.Partner.Nazev(Val(selectedRows(0) & "")))
                            Me.iExportGlobalConfigPartners.AllCustomers = Me.iCustomers
                            bNovyPartner = True
                        End If
                    Else
                        If Val(selectedRows(0) & "") > 0 Then
                            Me.cmbCustomer.Items.Add(Trim(selectedRows(0) & ""), Core.NETCore.Partneri.Partner.Nazev(Val(selectedRows(0) & "")))
                            Me.iCustomers.AddItem(Trim(selectedRows(0) & ""), Core.NETCore.Partneri.Partner.Nazev(Val(selectedRows(0) & "")))
                            Me.iExportGlobalConfigPartners.AllCustomers = Me.iCustomers
                            bNovyPartner = True
                        End If
                    End If
                    If bNovyPartner Then
                        ' Selecting the new row raises cmbCustomer_ValueChanged, which stores and
                        ' saves it as SelectedPartnerID.
                        Me.cmbCustomer.Value = selectedRows(0)
                    End If
                End If
            End If
            ' The link and SetTlacitka refresh even when the dialog was cancelled.
            Call Me.UpdateLink()
            Call Me.SetTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' f stays Nothing if the constructor throws, hence the check before Dispose.
            If f IsNot Nothing Then f.Dispose()
        End Try
    End Sub

    Private Sub btnDeleteCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteCustomer.Click
        Dim sKlic As Object
        Try
            If Me.cmbCustomer.Items.Count > 0 Then
                ' Val of an empty or non-numeric value is 0, so nothing is deleted when no real
                ' customer is selected.
                If Val(Me.cmbCustomer.Value & "") > 0 Then
                    If Ixleza.Controls.UI.MsgboxTranslated("Skutečně odstranit vybraného zákazníka včetně nastavení exportu?", vbOKCancel + vbQuestion, Nothing, "") = vbOK Then
                        sKlic = Trim(Me.cmbCustomer.Value & "").ToString()

                        If Me.iCustomers.Count > 0 Then
                            ' The key is the trimmed string form of the combo value, matching the
                            ' string keys used when customers were added.
                            Me.iCustomers.Items.Remove(sKlic)
                            ' The combo is refilled from iCustomers rather than removing the row
                            ' directly, so it matches the collection.
                            Call Core.NETCore.Partneri.Config.FormUtilities.FillComboCustomers(Me.cmbCustomer, Me.iCustomers)
                            If Me.cmbCustomer.Items.Count > 0 Then
                                ' Selecting the first row raises cmbCustomer_ValueChanged, which
                                ' saves that customer as SelectedPartnerID. If the list is now
                                ' empty, no selection is made and UpdateLink leaves txtLink
                                ' unchanged.
                                Me.cmbCustomer.SelectedIndex = 0
                            End If
                            Me.iExportGlobalConfigPartners.AllCustomers = Me.iCustomers
                        End If
                    End If
                End If
            End If
            Call SetTlacitka()
            Call UpdateLink()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    Private Sub btnSetExport_PriceList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetExport_PriceList.Click
        Dim sString As String
        Dim iSetting As setExport
        Try
            If Me.cmbCustomer.Items.Count > 0 Then
                sString = Trim(Me.cmbCustomer.Value & "")
                If Val(sString) > 0 Then
                    ' The dialog receives the customer key as a string and is opened only for a
                    ' key greater than zero.
                    iSetting = New setExport(sString)
                    iSetting.ShowDialog()
                    iSetting.Dispose()
                    ' The link is regenerated once the dialog has closed.
                    Call Me.UpdateLink()
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub
#End Region
#Region "Checkboxes"
    Private Sub chkStorageOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStorageOnly.CheckedChanged
        If Me.bLoaded Then
            ' The checkbox handlers only store and save their flag; they call neither SetTlacitka
            ' nor UpdateLink.
            Me.iExportGlobalConfigPartners.StorageItemsOnly = Me.chkStorageOnly.Checked
            Call Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(True)
        End If
    End Sub
    Private Sub chkArchive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkArchive.CheckedChanged
        If Me.bLoaded Then
            Me.iExportGlobalConfigPartners.ArchivedIncluded = Me.chkArchive.Checked
            Call Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(True)
        End If
    End Sub
    Private Sub chkEshopVisible_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEshopOnly.CheckedChanged
        If Me.bLoaded Then
            Me.iExportGlobalConfigPartners.SelectedEShopVisible = Me.chkEshopOnly.Checked
            Call Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(True)
        End If
    End Sub
    Private Sub chkEANOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEANOnly.CheckedChanged
        If Me.bLoaded Then
            Me.iExportGlobalConfigPartners.EANItemsOnly = Me.chkEANOnly.Checked
            Call Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(True)
        End If
    End Sub
#End Region


#End Region
End Class
