' Runs a print dialog for one cash receipt, given by its ID. It fills the document and printer
' lists, then uses the fiscal register settings and whether the receipt is already recorded in the
' fiscal module to decide which of three fiscal panels is shown and enabled. Nacist runs once from
' the constructor, sets WritedInFiskal and finishes with SetTlactika, which the fiscal checkbox
' handler also calls to update the panels. On print, PrintDoc sends the report to an ordinary
' printer, a fiscal panel or both, and its result sets the base form's Cancel flag.
Imports Core
Imports Core.Setting.Structures
Imports Core.Printing
Imports Ixleza.FiskalniModul
Imports Core.NETCore.Hardware.FiscalRegister

Public Class Tisk_PrijmovyDoklad
    Inherits Ixleza.Controls.NPrintForm

    ''' <summary>
    ''' Group number passed to GetList_AvailableDocs in Nacist; it decides which report definitions
    ''' CboDokument offers.
    ''' </summary>
    Public Const PrintGroup As Integer = 20

    ''' <summary>
    ''' Receipt ID, -1 until the constructor assigns it; used for the fiscal lookup, the panels,
    ''' printing and preview.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Filled from TisknutoFM in Nacist; when True, SetTlactika returns at once, so the panel state
    ''' Nacist chose cannot be changed by the checkbox.
    ''' </summary>
    Private WritedInFiskal As Boolean = False
    ''' <summary>
    ''' Only ever Kopie in this class; handed to whichever fiscal panel's Nacist is called.
    ''' </summary>
    Private KopieType As TypDatovehoStreamu = TypDatovehoStreamu.Kopie

    Public Sub New(ByVal ID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Must be assigned before Nacist, which reads iID for TisknutoFM and for the panel
        ' IDPokladniDoklad values.
        iID = ID
        Nacist()
    End Sub

    Private Sub Nacist()
        Application.DoEvents()
        ' The document list is filled first because the next line reads its SelectedItem to find
        ' the preferred printer.
        UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)
        ' If no document is selected or its print setting cannot be read, the exception falls
        ' through to the catch, which loads the printers with no preferred one.
        Try
            UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue)).Printer, Core.Enums.PrinterUseTCPServer.Default)
            Application.DoEvents()
        Catch
            UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.Default)
            Application.DoEvents()
        End Try
        Application.DoEvents()


        ' Read once here; every branch below and SetTlactika depend on this value.
        WritedInFiskal = Core.NETCore.Pokladna.PokladniDoklad.TisknutoFM(iID)

        If NETCore.Hardware.FiscalRegister.LoadFiskalSettings.PouzivatFiskalniModul Then
            ' The default for also printing on an ordinary printer is taken from the print
            ' settings only when the fiscal module is used; otherwise the checkbox keeps its
            ' designer value.
            chkPrintOnPrinter.Checked = Setting.SettingForPrint.FiskalPrintStandartniPokladniDoklad

            ' Each fiscal type shows only its own tab and loads its panel with the receipt ID
            ' before deciding which controls are enabled.
            Select Case NETCore.Hardware.FiscalRegister.LoadFiskalSettings.FiskalType
                Case FiskalType.VarosVarsa
                    tbFiskals.Tabs("bowa").Visible = False
                    tbFiskals.Tabs("varos").Visible = True
                    tbFiskals.Tabs("posnet").Visible = False


                    Me.FT40001.IDPokladniDoklad = iID
                    Me.FT40001.Nacist(WritedInFiskal, KopieType)

                    ' VarosVarsa has no PrintableCopy check: an already recorded receipt still
                    ' leaves fiscal printing checked, but with FT40001 disabled.
                    Select Case WritedInFiskal
                        Case False
                            IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Tisk bude realizován přes fiskální modul !", IxlezaInfoPanel.LabelTypes.Warning, False)
                            chkPrintViaFiskal.Checked = True
                            chkPrintViaFiskal.Enabled = True
                            FT40001.Enabled = True
                            Bowa1.DisableControls()
                            PosNetHD1.DisableControls()
                        Case True
                            IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Doklad je již zapsán ve fiskální modulu! Bude vytištěna kopie.", IxlezaInfoPanel.LabelTypes.Warning, False)
                            chkPrintViaFiskal.Checked = True
                            chkPrintViaFiskal.Enabled = True

                            FT40001.Enabled = False
                            Bowa1.DisableControls()
                            PosNetHD1.DisableControls()
                    End Select

                Case FiskalType.BowaSpace
                    tbFiskals.Tabs("bowa").Visible = True
                    tbFiskals.Tabs("varos").Visible = False
                    tbFiskals.Tabs("posnet").Visible = False
                    Me.Bowa1.IDPokladniDoklad = iID
                    Me.Bowa1.Nacist(WritedInFiskal, KopieType)
                    Select Case WritedInFiskal
                        Case False
                            IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Tisk bude realizován přes fiskální modul !", IxlezaInfoPanel.LabelTypes.Warning, False)
                            chkPrintViaFiskal.Checked = True
                            chkPrintViaFiskal.Enabled = True
                            Bowa1.EnableControls()
                            FT40001.Enabled = False
                            PosNetHD1.DisableControls()
                        Case True
                            ' PrintableCopy decides whether a copy may go through the fiscal
                            ' module; when False the checkbox is unchecked and locked, so PrintDoc
                            ' skips the fiscal branch.
                            Select Case Me.Bowa1.PrintableCopy
                                Case False
                                    IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Doklad je již zapsán ve fiskální modulu! Tisk kopie není možný.", IxlezaInfoPanel.LabelTypes.Warning, False)
                                    chkPrintViaFiskal.Checked = False
                                    chkPrintViaFiskal.Enabled = False
                                    FT40001.Enabled = False
                                    Bowa1.DisableControls()
                                    PosNetHD1.DisableControls()
                                Case True
                                    IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Doklad je již zapsán ve fiskální modulu! Bude vytištěna kopie.", IxlezaInfoPanel.LabelTypes.Warning, False)
                                    chkPrintViaFiskal.Checked = True
                                    chkPrintViaFiskal.Enabled = True

                                    FT40001.Enabled = False
                                    Bowa1.DisableControls()
                                    PosNetHD1.DisableControls()
                            End Select
                    End Select


                Case FiskalType.PosnetHd
                    tbFiskals.Tabs("bowa").Visible = False
                    tbFiskals.Tabs("varos").Visible = False
                    tbFiskals.Tabs("posnet").Visible = True

                    Me.PosNetHD1.IDPokladniDoklad = iID
                    Me.PosNetHD1.Nacist(WritedInFiskal, KopieType)
                    Select Case WritedInFiskal
                        Case False
                            IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Tisk bude realizován přes fiskální modul !", IxlezaInfoPanel.LabelTypes.Warning, False)
                            chkPrintViaFiskal.Checked = True
                            chkPrintViaFiskal.Enabled = True
                            PosNetHD1.EnableControls()
                            FT40001.Enabled = False
                            Bowa1.DisableControls()
                        Case True
                            ' Same rule as the BowaSpace branch: without a printable copy, fiscal
                            ' printing is turned off and cannot be re-enabled.
                            Select Case Me.PosNetHD1.PrintableCopy
                                Case False
                                    IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Doklad je již zapsán ve fiskální modulu! Tisk kopie není možný.", IxlezaInfoPanel.LabelTypes.Warning, False)
                                    chkPrintViaFiskal.Checked = False
                                    chkPrintViaFiskal.Enabled = False
                                    FT40001.Enabled = False
                                    Bowa1.DisableControls()
                                    PosNetHD1.DisableControls()
                                Case True
                                    IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Doklad je již zapsán ve fiskální modulu! Bude vytištěna kopie.", IxlezaInfoPanel.LabelTypes.Warning, False)
                                    chkPrintViaFiskal.Checked = True
                                    chkPrintViaFiskal.Enabled = True

                                    FT40001.Enabled = False
                                    Bowa1.DisableControls()
                                    PosNetHD1.DisableControls()
                            End Select
                    End Select
            End Select

        Else
            ' Without a fiscal module all panels are disabled and the varos tab stays visible;
            ' chkPrintViaFiskal is not changed here.
            FT40001.Enabled = False
            Bowa1.DisableControls()
            PosNetHD1.DisableControls()
            tbFiskals.Tabs("bowa").Visible = False
            tbFiskals.Tabs("varos").Visible = True
            tbFiskals.Tabs("posnet").Visible = False

        End If

        ' Called last so that it sees the checkbox state set above; for already recorded receipts
        ' it returns immediately.
        SetTlactika()
    End Sub

    Private Sub SetTlactika()
        If Me.WritedInFiskal Then Exit Sub

        ' Runs both at load and on every checkbox toggle; only the panel for the configured fiscal
        ' type is enabled when the box is checked.
        Select Case chkPrintViaFiskal.Checked
            Case True
                Select Case NETCore.Hardware.FiscalRegister.LoadFiskalSettings.FiskalType
                    Case FiskalType.VarosVarsa
                        FT40001.Enabled = True
                        Bowa1.DisableControls()
                        PosNetHD1.DisableControls()
                    Case FiskalType.BowaSpace
                        FT40001.Enabled = False
                        Bowa1.EnableControls()
                        PosNetHD1.DisableControls()
                    Case FiskalType.PosnetHd
                        FT40001.Enabled = False
                        Bowa1.DisableControls()
                        PosNetHD1.EnableControls()
                End Select
            ' On uncheck, VarosVarsa and BowaSpace also get SetNoAction, while PosnetHd only has
            ' its controls disabled.
            Case False
                Select Case NETCore.Hardware.FiscalRegister.LoadFiskalSettings.FiskalType
                    Case FiskalType.VarosVarsa
                        FT40001.Enabled = False
                        FT40001.SetNoAction()
                    Case FiskalType.BowaSpace
                        Bowa1.DisableControls()
                        Bowa1.SetNoAction()
                    Case FiskalType.PosnetHd
                        PosNetHD1.DisableControls()
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Vytiskne doklad do tiskarny
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PrintDoc() As Boolean
        ' Starts True, so with neither box checked, or an unmatched fiscal type, the print is
        ' reported as successful.
        PrintDoc = True

        ' The ordinary printer runs first, and its outcome never changes the return value.
        If chkPrintOnPrinter.Checked Then
            ' The document ID, printer value and copy count (as a string) come straight from the
            ' dialog's controls.
            Print.Print(CInt(CboDokument.SelectedItem.DataValue), "Pokladní doklad", iID, "", "", "", "", CurrentConnection.mdCurrent.User.UserName, _
                                                              CStr(CboTiskarna.SelectedItem.DataValue), CStr(nm_Kopie.Value), "", "", Core.Enums.PrinterUseTCPServer.Default)
            PrintDoc = True
        End If

        ' The fiscal panel's result replaces the earlier True: if the printer printed but the
        ' panel's Print returns False, PrintDoc returns False and the print event gets Cancel =
        ' True.
        If chkPrintViaFiskal.Checked Then
            Select Case NETCore.Hardware.FiscalRegister.LoadFiskalSettings.FiskalType
                Case FiskalType.VarosVarsa
                    PrintDoc = FT40001.Print
                Case FiskalType.BowaSpace
                    PrintDoc = Bowa1.Print
                Case FiskalType.PosnetHd
                    PrintDoc = PosNetHD1.Print
            End Select
        End If
    End Function

    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged

        Try
            ' Selecting another document loads its stored copy count and printer; the empty catch
            ' leaves both controls unchanged when no setting can be read.
            Dim printsetting As Core.Shared.Setting.Structures.PrintDocumentSetting = Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue))
            nm_Kopie.Value = printsetting.Copies
            Set_Printer(printsetting.Printer)
        Catch
        End Try
    End Sub

    Private Sub Set_Printer(ByVal Printer As String)
        ' Matches the printer name exactly against DisplayText; the first match wins, and with no
        ' match the current selection stays.
        For i As Integer = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items.Item(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    Private Sub chkPrintViaFiskal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPrintViaFiskal.CheckedChanged
        ' Re-applies panel enablement for the new checkbox state; it has no effect once the
        ' receipt is recorded in the fiscal module.
        SetTlactika()
    End Sub

#Region "Tlacitka"

    Private Sub Tisk_PrijmovyDoklad_OnPreviewClick() Handles MyBase.OnPreviewClick
        Try
            ' Preview passes the printer's DisplayText, whereas PrintDoc passes its DataValue.
            Print.NahledTisk(CInt(CboDokument.SelectedItem.DataValue), iID, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, QryType.WithParameters, "Pokladní doklad")

        Catch ex As Exception
            ' Any preview failure, including an empty document or printer selection, is passed to
            ' the shared error handler instead of propagating.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Tisk_PrijmovyDoklad_OnPrintClick(ByRef Cancel As Boolean) Handles MyBase.OnPrintClick
        ' The ByRef Cancel reports PrintDoc's outcome back to the base form's print event.
        If PrintDoc() Then
            Cancel = False

        Else
            Cancel = True
        End If
    End Sub

    Private Sub btnNastavit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNastavit.Click
        ' Opens the report settings editor for the selected document; the copy count and printer
        ' shown here are not reloaded afterwards.
        Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub
#End Region
End Class
