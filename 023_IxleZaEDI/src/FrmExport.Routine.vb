' Prepares the export form: it builds the row-selection grid together with its backing DataTable,
' suggests a folder, filter and file name for the chosen export target, and reacts when the target
' changes. The numeric DataValue of the item selected in cboExportType drives both the save dialog
' and the document-type option list in optTypDokladu. The file dialog refuses to open until an
' option in optTypDokladu is checked, and changing the target refills those options with one
' already checked. txtFile, iExportConfig and iExportGlobalConfig are shared form state written
' here, and every handler sends exceptions to ErrorHandler.HandleErr together with the current
' method.
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports Ixleza.Controls.TSaver
Imports Infragistics.Win.UltraWinGrid
Imports Core.NET.Accounting
Imports Core.NETCore.Accounting
Imports Core.NETCore.UI
Imports Core.NETCore.Common
Imports System.Reflection

Partial Public Class FrmExport
    Inherits Ixleza.Controls.IForm

#Region "Routine"
    ''' <summary>
    ''' Initializuje Grid
    ''' </summary>
    Private Sub InitGrd(ByRef Grd As Core.IxleZaGrid, ByRef dt As DataTable)
        ' Each grid column is added to band 0 and a DataTable column with the same key is added to
        ' dt, so the two line up by name when dt is later bound to the grid. Calling this twice on
        ' the same table throws on the first duplicate column, and the rest of the setup is
        ' skipped.
        Try
            ' ID stays in the row data but is hidden, so rows can be identified without showing
            ' the key.
            Grd.DisplayLayout.Bands(0).Columns.Add("ID", "ID")
            Grd.DisplayLayout.Bands(0).Columns("ID").Hidden = True
            dt.Columns.Add("ID", GetType(Integer))

            ' Sel is the only editable column: a checkbox that toggles on a single click, with a
            ' header checkbox that is always visible. Filtering, summaries, grouping and sorting
            ' are turned off so the column only ever holds the selection.
            Grd.DisplayLayout.Bands(0).Columns.Add("Sel", "")
            Grd.DisplayLayout.Bands(0).Columns("Sel").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            Grd.DisplayLayout.Bands(0).Columns("Sel").AllowRowSummaries = AllowRowSummaries.False
            Grd.DisplayLayout.Bands(0).Columns("Sel").AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
            Grd.DisplayLayout.Bands(0).Columns("Sel").CellActivation = Activation.AllowEdit
            Grd.DisplayLayout.Bands(0).Columns("Sel").CellClickAction = CellClickAction.Edit
            Grd.DisplayLayout.Bands(0).Columns("Sel").SortIndicator = SortIndicator.Disabled
            Grd.DisplayLayout.Bands(0).Columns("Sel").Style = ColumnStyle.CheckBox
            ' The Boolean type and the False default match the Boolean DataTable column added
            ' below, so new rows start unchecked.
            Grd.DisplayLayout.Bands(0).Columns("Sel").DataType = GetType(Boolean)
            Grd.DisplayLayout.Bands(0).Columns("Sel").DefaultCellValue = False
            Grd.DisplayLayout.Bands(0).Columns("Sel").Width = 20
            Grd.DisplayLayout.Bands(0).Columns("Sel").Header.Selected = True
            Grd.DisplayLayout.Bands(0).Columns("Sel").Header.CheckBoxVisibility = HeaderCheckBoxVisibility.Always
            Grd.DisplayLayout.Bands(0).Columns("Sel").Header.CheckBoxSynchronization = HeaderCheckBoxSynchronization.Default
            dt.Columns.Add("Sel", GetType(Boolean))

            ' Key and Desc are display-only columns. Activation.Disabled blocks editing, and a
            ' click selects the whole row instead. Their captions pass through TranslateObject.
            Grd.DisplayLayout.Bands(0).Columns.Add("Key", TranslateObject("Kód"))
            Grd.DisplayLayout.Bands(0).Columns("Key").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            Grd.DisplayLayout.Bands(0).Columns("Key").AllowRowSummaries = AllowRowSummaries.False
            Grd.DisplayLayout.Bands(0).Columns("Key").AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
            Grd.DisplayLayout.Bands(0).Columns("Key").CellActivation = Activation.Disabled
            Grd.DisplayLayout.Bands(0).Columns("Key").CellClickAction = CellClickAction.RowSelect
            Grd.DisplayLayout.Bands(0).Columns("Key").SortIndicator = SortIndicator.Disabled
            Grd.DisplayLayout.Bands(0).Columns("Key").Width = 25
            ' No type is given here, so the DataTable column gets the default String type; the
            ' same holds for Desc.
            dt.Columns.Add("Key")

            Grd.DisplayLayout.Bands(0).Columns.Add("Desc", TranslateObject("Popis"))
            Grd.DisplayLayout.Bands(0).Columns("Desc").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            Grd.DisplayLayout.Bands(0).Columns("Desc").AllowRowSummaries = AllowRowSummaries.False
            Grd.DisplayLayout.Bands(0).Columns("Desc").AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
            Grd.DisplayLayout.Bands(0).Columns("Desc").CellActivation = Activation.Disabled
            Grd.DisplayLayout.Bands(0).Columns("Desc").CellClickAction = CellClickAction.RowSelect
            Grd.DisplayLayout.Bands(0).Columns("Desc").SortIndicator = SortIndicator.Disabled
            dt.Columns.Add("Desc")

            ' Single row selection is set both on the layout and on band 0. With ResizeAllColumns,
            ' the fixed widths given above are scaled along with the other columns to fill the
            ' grid width.
            Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.WindowsVista
            Grd.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            Grd.DisplayLayout.Bands(0).Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            Grd.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Catch ex As Exception
            ' A failure anywhere above leaves the grid and the table only partly built.
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub btnSelectFile_Click(sender As Object, e As EventArgs) Handles btnSelectFile.Click
        Dim SaveFileDialog As New SaveFileDialog

        Try
            ' A document type must be checked first. Otherwise the user sees localized string 34
            ' and no dialog opens.
            If optTypDokladu.CheckedIndex < 0 Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(34), MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The selected target decides the folder, the filter and a name of the form
            ' PREFIX_ddMMyyyy_ddMMyyyy.ext, built from dtmOd and dtmDo. Each date bound therefore
            ' adds eight digits (day, month, four-digit year). A value with no matching Case opens
            ' the dialog with none of these set. A missing SelectedItem throws and ends in the
            ' handler below.
            Select Case CInt(cboExportType.SelectedItem.DataValue)
                Case 6
                    ' Case 6 takes its folder from iActiveConfig.DefaultFolder, while case 1 below
                    ' asks the same configuration type for getDefaultDirecotry. The two cases use
                    ' different folder sources.
                    Dim config = New MKSoftConfiguration
                    SaveFileDialog.InitialDirectory = config.iActiveConfig.DefaultFolder
                    SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                    SaveFileDialog.FileName = "MKS_DP_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                Case 1
                    Dim config = New MKSoftConfiguration
                    SaveFileDialog.InitialDirectory = config.getDefaultDirecotry
                    SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                    SaveFileDialog.FileName = "MKS_DV_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                ' Values 2 and 11 share one folder and prefix, and so do 3 and 12.
                Case 2, 11
                    SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.PohodaPrijateDokladyXML)
                    SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                    SaveFileDialog.FileName = "POHODA_FP_PRIJATE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                Case 3, 12
                    SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.PohodaVydaneDokladyXML)
                    SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                    SaveFileDialog.FileName = "POHODA_FV_VYDANE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                ' Value 8 reuses the same folder setting as 3 and 12 but gives the file a
                ' different prefix.
                Case 8 'Pohoda Vydane PV 
                    SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.PohodaVydaneDokladyXML)
                    SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                    SaveFileDialog.FileName = "POHODA_PV_VYDANE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                ' Value 7 sets no InitialDirectory, so the dialog starts in its own default
                ' location.
                Case 7
                    SaveFileDialog.Filter = "soubory CSV (*.csv)|*.csv"
                    SaveFileDialog.FileName = "ALFASOFT_VYDANE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".csv"
                Case 9 'Money Vydane
                    ' DataValue 0 gives the FA prefix, and any other value gives DP. Both branches
                    ' use the same folder. The options built for the Money issued target further
                    ' below carry only the values 0 and 2.
                    If optTypDokladu.CheckedItem.DataValue = 0 Then
                        SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.MoneyVydaneFakturyXML)
                        SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                        SaveFileDialog.FileName = "MONEY_FA_VYDANE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                    Else
                        SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.MoneyVydaneFakturyXML)
                        SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                        SaveFileDialog.FileName = "MONEY_DP_VYDANE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                    End If
                Case 10 'Money Prijate
                    ' The four option values 0 to 3 each map to their own prefix, all using the
                    ' same folder. A value outside 0 to 3 leaves the folder, the filter and the
                    ' name unset.
                    If optTypDokladu.CheckedItem.DataValue = 0 Then
                        SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.MoneyPrijateFakturyXML)
                        SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                        SaveFileDialog.FileName = "MONEY_FA_PRIJATE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                    ElseIf optTypDokladu.CheckedItem.DataValue = 1 Then
                        SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.MoneyPrijateFakturyXML)
                        SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                        SaveFileDialog.FileName = "MONEY_FA_PRIJATE_ZAHRANICNI_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                    ElseIf optTypDokladu.CheckedItem.DataValue = 2 Then
                        SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.MoneyPrijateFakturyXML)
                        SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                        SaveFileDialog.FileName = "MONEY_DP_PRIJATE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                    ElseIf optTypDokladu.CheckedItem.DataValue = 3 Then
                        SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.MoneyPrijateFakturyXML)
                        SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                        SaveFileDialog.FileName = "MONEY_DP_PRIJATE_ZAHRANICNI_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                    End If
                Case 20 'Money POK Vydane
                    SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.MoneyVydaneParagonyXML)
                    SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                    SaveFileDialog.FileName = "MONEY_POK_VYDANE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
                Case 13
                    SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.VarioVydaneDokladyMDB)
                    SaveFileDialog.Filter = "soubory MDB (*.mdb)|*.mdb"
                    SaveFileDialog.FileName = "VARIO_FA_VYDANE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".mdb"
                Case 14
                    SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.VarioPrijateDokladyMDB)
                    SaveFileDialog.Filter = "soubory MDB (*.mdb)|*.mdb"
                    SaveFileDialog.FileName = "VARIO_FA_PRIJATE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".mdb"
                Case 15
                    ' Value 15 reuses the folder of the received Vario documents and changes only
                    ' the prefix.
                    SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.VarioPrijateDokladyMDB)
                    SaveFileDialog.Filter = "soubory MDB (*.mdb)|*.mdb"
                    SaveFileDialog.FileName = "VARIO_UHRADY_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".mdb"
                Case 16
                    SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.SymfoniaVydaneDokladyCSV)
                    SaveFileDialog.Filter = "soubory CSV (*.csv)|*.csv"
                    SaveFileDialog.FileName = "SYMFONIA_FA_VYDANE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".csv"
                Case 18
                    SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.SymfoniaPrijateDokladyCSV)
                    SaveFileDialog.Filter = "soubory CSV (*.csv)|*.csv"
                    SaveFileDialog.FileName = "SYMFONIA_FA_PRIJATE_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".csv"
                Case 17 'Caesar
                    SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.CaesarVydPrijEX3)
                    SaveFileDialog.Filter = "soubory EX3 (*.EX3)|*.EX3"
                    SaveFileDialog.FileName = "CAESAR_EXPORT_DOKLADU_" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".EX3"
                Case 19
                    SaveFileDialog.InitialDirectory = Settings.Export.Pohoda.Shared.DefaultExportFolder(Export.ExportType.DPHKH1)
                    SaveFileDialog.Filter = "soubory XML (*.xml)|*.xml"
                    SaveFileDialog.FileName = "DPHKH1-ICO-" + Format(dtmOd.DateTime, "ddMMyyyy") + "_" + Format(dtmDo.DateTime, "ddMMyyyy") + ".xml"
            End Select

            ' Only OK writes the chosen path. Cancelling keeps whatever txtFile already held.
            If SaveFileDialog.ShowDialog = DialogResult.OK Then
                txtFile.Text = SaveFileDialog.FileName
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs)
        ' The Cancel result is set before Close, so a caller that opened the form with ShowDialog
        ' receives Cancel.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    Private Sub cboExportType_SelectionChanged(sender As Object, e As EventArgs) Handles cboExportType.ValueChanged
        Try
            ' The selection is persisted only when the combo has items and bLoaded is set, so
            ' values assigned before bLoaded is set are not saved. VB And evaluates both operands.
            If cboExportType.Items.Count > 0 And bLoaded Then
                iExportGlobalConfig.SelectedAccounting = cboExportType.Value
                Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(True)
            End If
            ' The path is cleared on every change so that a file picked for the previous target is
            ' not reused. The configuration-backed cases below then refill it from their
            ' ExportDir.
            txtFile.Text = ""
            ' Here the DataValue is cast to Export.ExportType, whereas the file dialog switches on
            ' the raw integer.
            Select Case CType(CInt(cboExportType.SelectedItem.DataValue), Export.ExportType)
                Case Export.ExportType.MoneyVydaneFakturyXML 'Money XML Vydane

                    ' The Money issued target gets two options, values 0 and 2, with the first one
                    ' checked, so the check at the start of the file dialog passes at once.
                    optTypDokladu.Items.Clear()
                    optTypDokladu.Items.Add(0, "Faktury")
                    ' The first item is checked before the second is added, and CheckedIndex 0
                    ' makes it the selected one.
                    optTypDokladu.Items(0).CheckState = CheckState.Checked
                    optTypDokladu.CheckedIndex = 0
                    optTypDokladu.Items.Add(2, "Dobropisy")

                Case Export.ExportType.MoneyS3 'Money S3
                    ' Configuration-backed targets load iExportConfig for their accounting type
                    ' and prefill txtFile with its ExportDir. optTypDokladu is not touched here,
                    ' so these targets keep whatever list the previous target left.
                    iExportConfig = Config.Export.ExportConfig(Config.Export.ACCOUNTING_TYPES.MoneyS3)
                    txtFile.Text = iExportConfig.ExportDir
                Case Export.ExportType.MoneyS4 'Money S4
                    iExportConfig = Config.Export.ExportConfig(Config.Export.ACCOUNTING_TYPES.MoneyS4)
                    txtFile.Text = iExportConfig.ExportDir
                Case Export.ExportType.HeliosOrange
                    iExportConfig = Config.Export.ExportConfig(Config.Export.ACCOUNTING_TYPES.HeliosOrange)
                    txtFile.Text = iExportConfig.ExportDir
                Case Export.ExportType.Caesar
                    iExportConfig = Config.Export.ExportConfig(Config.Export.ACCOUNTING_TYPES.Caesar)
                    txtFile.Text = iExportConfig.ExportDir
                Case Export.ExportType.Pohoda
                    iExportConfig = Config.Export.ExportConfig(Config.Export.ACCOUNTING_TYPES.Pohoda)
                    txtFile.Text = iExportConfig.ExportDir
                Case Export.ExportType.Symfonia
                    iExportConfig = Config.Export.ExportConfig(Config.Export.ACCOUNTING_TYPES.Symfonia)
                    txtFile.Text = iExportConfig.ExportDir
                Case Export.ExportType.Universal 'Universal
                    iExportConfig = Config.Export.ExportConfig(Config.Export.ACCOUNTING_TYPES.Universal)
                    txtFile.Text = iExportConfig.ExportDir
                Case Else

                    ' Every other target gets four options with values 0 to 3, and "Faktury" is
                    ' checked. These values match the branches of the Money received case in the
                    ' file dialog.
                    optTypDokladu.Items.Clear()
                    optTypDokladu.Items.Add(0, "Faktury")
                    optTypDokladu.Items(0).CheckState = CheckState.Checked
                    optTypDokladu.CheckedIndex = 0
                    optTypDokladu.Items.Add(1, "Faktury zahraniční")
                    optTypDokladu.Items.Add(2, "Dobropisy")
                    optTypDokladu.Items.Add(3, "Dobropisy zahraniční")
            End Select

            ' SetTlacitka runs after txtFile and the options have been updated, so it sees the new
            ' state.
            SetTlacitka()
        Catch ex As Exception
            ' An exception here can leave the option list cleared or half refilled, and txtFile
            ' cleared.
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region
End Class
