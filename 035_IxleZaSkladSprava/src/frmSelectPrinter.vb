' A dialog for choosing a document from one report group, a local printer and a copy count. The
' constructor stores the group and fills both lists, and the selected document decides which
' printer is preselected. Cancel stores -1, an empty printer name and 1 copy, while Print stores
' the current control values. Either way, the choice can be read through
' SelectedPrinterForActualPrint after the form closes, together with its DialogResult.
Imports Ixleza.Controls

Public Class frmSelectPrinter
    Public Sub New(ByVal ReportGroup As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Nacist reads iReportGroup, so the field has to be assigned before Nacist is called.
        iReportGroup = ReportGroup
        Nacist()
    End Sub

    Dim iReportGroup As Integer = -1
#Region "Nacist"
    Private Sub Nacist()
        Core.Printing.UI.GetList_AvailableDocs(iReportGroup, CboDokument, -1, True, True)
        ' With more than one entry, index 1 is preselected; otherwise the selection made while
        ' filling the list stays.
        If (CboDokument.Items.Count > 1) Then CboDokument.SelectedIndex = 1
        ' A non-negative DataValue is used to look up that document's saved printer for
        ' preselection, while -1 passes no preference.
        If (CboDokument.SelectedItem.DataValue > -1) Then
            Core.Printing.UI.GetList_LocalPrinters(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue)).Printer)
        Else
            Core.Printing.UI.GetList_LocalPrinters(CboTiskarna, -1)
        End If
    End Sub

    Private Sub cboTiskopis_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (CboDokument.SelectedItem.DataValue > -1) Then
            Core.Printing.UI.GetList_LocalPrinters(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue)).Printer)
        Else
            Core.Printing.UI.GetList_LocalPrinters(CboTiskarna, -1)
        End If
    End Sub
#End Region

    Private Sub CboDokument_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        If (e.Button.Key = "Set") Then
            ' The "Set" button opens the settings of the currently selected document.
            Core.Printing.UI.EditReportSeting(CInt(CboDokument.SelectedItem.DataValue))
        End If
    End Sub

#Region "Vybra tiskopis a tiskarna pro tisk"
    Public Structure SelectedPrinter
        Dim IDTiskopis As Integer
        Dim NazevTiskarny As String
        Dim Kopie As Integer
    End Structure
    Private iSelectedPrinter As SelectedPrinter
    Public ReadOnly Property SelectedPrinterForActualPrint() As SelectedPrinter
        Get
            Return iSelectedPrinter
        End Get
    End Property
#End Region

#Region "BTN"
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Cancel leaves -1, an empty name and one copy for the caller.
        iSelectedPrinter.IDTiskopis = -1
        iSelectedPrinter.NazevTiskarny = ""
        iSelectedPrinter.Kopie = 1
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        iSelectedPrinter.IDTiskopis = CInt(CboDokument.SelectedItem.DataValue)
        iSelectedPrinter.NazevTiskarny = CboTiskarna.SelectedItem.DisplayText
        ' Val returns a Double, which is then narrowed into the Integer field.
        iSelectedPrinter.Kopie = Val(nm_Kopie.Value)
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub
#End Region

End Class
