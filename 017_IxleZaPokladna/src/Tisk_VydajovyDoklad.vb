' Prints a cash voucher identified by its ID, to an ordinary printer, through a fiscal register,
' or both. The constructor stores the ID and calls Nacist. Nacist fills the document and printer
' lists and asks TisknutoFM whether the voucher is already written in the fiscal module. It then
' shows the tab and control (FT40001, Bowa1 or PosNetHD1) for the configured register type and
' finishes with SetTlactika. When print is clicked, PrintDoc runs the chosen outputs, and its
' result tells the base form whether to cancel. iID, WritedInFiskal and KopieType are shared by
' all these steps.
Imports Core
Imports Core.NETCore
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinTabControl
Imports Core.NETCore.Hardware.FiscalRegister
Public Class Tisk_VydajovyDoklad
    Inherits Ixleza.Controls.NPrintForm

    ''' <summary>
    ''' Group number passed to GetList_AvailableDocs in Nacist; it selects which document templates
    ''' fill CboDokument.
    ''' </summary>
    Public Const PrintGroup As Integer = 6

    ''' <summary>
    ''' Stays -1 until the constructor stores the caller's ID, before Nacist runs.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Set once in Nacist from TisknutoFM. Both Nacist and SetTlactika branch on it; when it is
    ''' True, SetTlactika changes nothing.
    ''' </summary>
    Private WritedInFiskal As Boolean = False
    ''' <summary>
    ''' Never reassigned, so each fiscal control's Nacist receives Kopie, whether or not the voucher
    ''' is already written.
    ''' </summary>
    Dim KopieType As TypDatovehoStreamu = Hardware.FiscalRegister.TypDatovehoStreamu.Kopie

    ''' <summary>
    ''' Tisk pokladního dokladu
    ''' </summary>
    ''' <param name="ID">ID Dokladu</param>
    ''' <remarks></remarks>
    Sub New(ByVal ID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.iID = ID
        ' Must follow InitializeComponent, because Nacist fills combos and configures child
        ' controls created there.
        Nacist()
    End Sub

#Region " INICIALIZACE "

    'Nahraje seznam vydávajících dokladů pro danou skupinu
    Private Sub Nacist()
        Dim bOK As Boolean = True

        Application.DoEvents()
        ' Fills CboDokument first, because the Try block below reads its selected item to find the
        ' preferred printer.
        Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)

        Try
            ' Preselects the printer stored for the selected document. If there is no selected
            ' item or the settings lookup throws, the Catch reloads the list with an empty printer
            ' name instead.
            Printing.UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.UseDefault)
            Application.DoEvents()
        Catch
            Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.UseDefault)
            Application.DoEvents()
        End Try

        Application.DoEvents()

        ' Read before any fiscal control's Nacist, which receives this flag.
        WritedInFiskal = Core.NETCore.Pokladna.PokladniDoklad.TisknutoFM(iID)
        ' FT40001 is loaded here for every configuration, including the no-fiscal-module branch,
        ' which leaves the varos tab visible.
        FT40001.IDPokladniDoklad = iID
        FT40001.Nacist(WritedInFiskal, KopieType)

        ' Only the configured register's tab is shown. Each branch sets up chkPrintViaFiskal and
        ' the three fiscal controls from WritedInFiskal.
        If Hardware.FiscalRegister.LoadFiskalSettings.PouzivatFiskalniModul Then
            ' The ordinary-printer checkbox takes its setting only when a fiscal module is used;
            ' otherwise its designer state stays.
            chkPrintOnPrinter.Checked = Setting.SettingForPrint.FiskalPrintStandartniPokladniDoklad

            Select Case Hardware.FiscalRegister.LoadFiskalSettings.FiskalType

                Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Varos
                    tbFiskals.Tabs.Item("bowa").Visible = False
                    tbFiskals.Tabs.Item("varos").Visible = True
                    tbFiskals.Tabs.Item("posnet").Visible = False
                    FT40001.IDPokladniDoklad = iID
                    FT40001.Nacist(WritedInFiskal, KopieType)
                    ' Unlike Bowa and Posnet, Varos does not check PrintableCopy: an already
                    ' written voucher always keeps fiscal printing enabled, as a copy.
                    Select Case WritedInFiskal
                        Case False
                            IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Tisk bude realizován přes fiskální modul !", IxlezaInfoPanel.LabelTypes.Hint, False)
                            chkPrintViaFiskal.Checked = True
                            chkPrintViaFiskal.Enabled = True
                            FT40001.Enabled = True
                            Bowa1.DisableControls()
                            PosNetHD1.DisableControls()
                        Case True
                            IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Doklad je již zapsán ve fiskální modulu! Bude vytištěna kopie.", IxlezaInfoPanel.LabelTypes.Hint, False)
                            chkPrintViaFiskal.Checked = True
                            chkPrintViaFiskal.Enabled = True
                            FT40001.Enabled = False
                            Bowa1.DisableControls()
                            PosNetHD1.DisableControls()
                    End Select


                Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Bowa
                    tbFiskals.Tabs.Item("bowa").Visible = True
                    tbFiskals.Tabs.Item("varos").Visible = False
                    tbFiskals.Tabs.Item("posnet").Visible = False
                    Bowa1.IDPokladniDoklad = iID
                    Bowa1.Nacist(WritedInFiskal, KopieType)
                    Select Case WritedInFiskal
                        Case False
                            IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Tisk bude realizován přes fiskální modul !", IxlezaInfoPanel.LabelTypes.Hint, False)
                            chkPrintViaFiskal.Checked = True
                            chkPrintViaFiskal.Enabled = True
                            Bowa1.EnableControls()
                            FT40001.Enabled = False
                            PosNetHD1.DisableControls()
                        Case True
                            ' PrintableCopy False unchecks and disables chkPrintViaFiskal, so
                            ' PrintDoc skips the fiscal print entirely.
                            If Bowa1.PrintableCopy = False Then
                                IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Doklad je již zapsán ve fiskální modulu! Tisk kopie není možný", IxlezaInfoPanel.LabelTypes.Hint, False)
                                chkPrintViaFiskal.Checked = False
                                chkPrintViaFiskal.Enabled = False
                                FT40001.Enabled = False
                                Bowa1.DisableControls()
                                PosNetHD1.DisableControls()
                            ElseIf Bowa1.PrintableCopy = True Then
                                IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Doklad je již zapsán ve fiskální modulu! Bude vytištěna kopie.", IxlezaInfoPanel.LabelTypes.Hint, False)
                                chkPrintViaFiskal.Checked = True
                                chkPrintViaFiskal.Enabled = True
                                FT40001.Enabled = False
                                Bowa1.DisableControls()
                                PosNetHD1.DisableControls()
                            End If
                    End Select


                Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Posnet
                    tbFiskals.Tabs.Item("bowa").Visible = False
                    tbFiskals.Tabs.Item("varos").Visible = False
                    tbFiskals.Tabs.Item("posnet").Visible = True
                    PosNetHD1.IDPokladniDoklad = iID
                    PosNetHD1.Nacist(WritedInFiskal, KopieType)
                    Select Case WritedInFiskal
                        Case False
                            IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Tisk bude realizován přes fiskální modul !", IxlezaInfoPanel.LabelTypes.Hint, False)
                            chkPrintViaFiskal.Checked = True
                            chkPrintViaFiskal.Enabled = True
                            Bowa1.DisableControls()
                            FT40001.Enabled = False
                            PosNetHD1.EnableControls()
                        Case True
                            ' Same rule as for Bowa: without a printable copy, the fiscal checkbox
                            ' is cleared and locked.
                            Select Case PosNetHD1.PrintableCopy
                                Case False
                                    IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Doklad je již zapsán ve fiskální modulu! Tisk kopie není možný", IxlezaInfoPanel.LabelTypes.Hint, False)
                                    chkPrintViaFiskal.Checked = False
                                    chkPrintViaFiskal.Enabled = False
                                    FT40001.Enabled = False
                                    Bowa1.DisableControls()
                                    PosNetHD1.DisableControls()
                                Case True
                                    IxlezaInfoPanel1.InitInfoPanel("Fiskální modul", "Doklad je již zapsán ve fiskální modulu! Bude vytištěna kopie.", IxlezaInfoPanel.LabelTypes.Hint, False)
                                    chkPrintViaFiskal.Checked = True
                                    chkPrintViaFiskal.Enabled = True
                                    FT40001.Enabled = False
                                    Bowa1.DisableControls()
                                    PosNetHD1.DisableControls()
                            End Select
                    End Select


            End Select
        Else
            ' With no fiscal module, all fiscal controls are disabled. chkPrintViaFiskal is not
            ' touched here, so its designer state decides whether PrintDoc reaches the fiscal
            ' Select.
            FT40001.Enabled = False
            Bowa1.DisableControls()
            PosNetHD1.DisableControls()
            tbFiskals.Tabs.Item("bowa").Visible = False
            tbFiskals.Tabs.Item("varos").Visible = True
            tbFiskals.Tabs.Item("posnet").Visible = False
        End If

        ' Applied last, so it can override the per-branch enabling above when the voucher is not
        ' yet written.
        SetTlactika()

    End Sub

    ''' <summary>
    ''' Enables the controls of the configured register only when the voucher is not yet written. If
    ''' chkPrintViaFiskal is checked, only that register's control is enabled. If it is unchecked,
    ''' that control is disabled, and Varos and Bowa also get SetNoAction; Posnet is only disabled.
    ''' </summary>
    Private Sub SetTlactika()

        If WritedInFiskal = False Then
            If chkPrintViaFiskal.Checked Then
                Select Case Hardware.FiscalRegister.LoadFiskalSettings.FiskalType

                    Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Varos
                        FT40001.Enabled = True
                        Bowa1.DisableControls()
                        PosNetHD1.DisableControls()

                    Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Bowa
                        FT40001.Enabled = False
                        Bowa1.EnableControls()
                        PosNetHD1.DisableControls()

                    Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Posnet
                        FT40001.Enabled = False
                        Bowa1.DisableControls()
                        PosNetHD1.EnableControls()

                End Select
            Else
                Select Case Hardware.FiscalRegister.LoadFiskalSettings.FiskalType
                    Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Varos
                        FT40001.Enabled = False
                        FT40001.SetNoAction()
                    Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Bowa
                        Bowa1.DisableControls()
                        Bowa1.SetNoAction()
                    Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Posnet
                        PosNetHD1.DisableControls()
                End Select
            End If


        End If
    End Sub

#End Region

#Region "FUNKCE "


    ''' <summary>
    ''' bOK starts True, and the ordinary print result is not inspected. The return value therefore
    ''' depends only on the fiscal print, when that is checked. Example: both boxes checked and
    ''' Bowa1.Print returns False gives False; neither box checked gives True.
    ''' </summary>
    Private Function PrintDoc() As Boolean
        Dim bOK As Boolean = True

        ' Sends the selected document to the chosen printer with the copy count from nm_Kopie and
        ' the current user's name.
        If chkPrintOnPrinter.Checked Then
            'tisk
            Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Pokladní doklad", iID, "", "", "", "", CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.UseDefault)

            bOK = True
        End If

        ' Dispatches by register type. If FiskalType matches none of the three cases, bOK keeps
        ' its earlier value.
        If chkPrintViaFiskal.Checked Then
            Select Case Hardware.FiscalRegister.LoadFiskalSettings.FiskalType

                Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Varos
                    bOK = FT40001.Print()

                Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Bowa
                    bOK = Bowa1.Print()

                Case Core.NETCore.Hardware.FiscalRegister.FiskalType.Posnet
                    bOK = PosNetHD1.Print()

            End Select

        End If

        Return bOK

    End Function

#End Region

#Region " EVENTY "

    ''' <summary>
    ''' Loads copies and printer from the per-document settings. Any failure, such as no selected
    ''' item, is swallowed and leaves the previous values in place.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged

        Try
            Dim printSetting As Core.Shared.Setting.Structures.PrintDocumentSetting = Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            nm_Kopie.Value = printSetting.Copies

            Set_Printer(printSetting.Printer)
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Selects the first entry whose DisplayText equals the name exactly. If none matches, the
    ''' current selection is unchanged.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)

        Dim i As Integer
        For i = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Preview passes the printer's DisplayText, whereas printing passes its DataValue. Exceptions
    ''' go to the shared error handler, not to the caller.
    ''' </summary>
    Private Sub Tisk_VydajovyDoklad_OnPreviewClick() Handles Me.OnPreviewClick
        Try
            Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, iID, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Printing.Enums.QryType.Name, "Pokladní doklad")


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' The base form receives Cancel by reference; a False result from PrintDoc sets Cancel to
    ''' True.
    ''' </summary>
    Private Sub Tisk_VydajovyDoklad_OnPrintClick(ByRef Cancel As Boolean) Handles Me.OnPrintClick

        If PrintDoc() Then
            Cancel = False
        Else
            Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' Opens the report settings for the currently selected document template.
    ''' </summary>
    Private Sub btnNastavit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNastavit.Click
        Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub

#End Region


End Class
