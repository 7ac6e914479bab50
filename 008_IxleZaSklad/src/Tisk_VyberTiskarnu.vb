' Dialog that lets the user choose a document from a report group, a local printer and a copy
' count. The constructor loads the document list and preselects an entry. It then fills the
' printer list and copy count from that document's stored print settings. Changing the document
' reloads the printer list. OK or Cancel stores the choice, which the caller reads through
' SelectedPrinterForActualPrint once the dialog closes.
Imports Core.Printing
Imports Core.Setting
Partial Public Class Tisk_VyberTiskarnu
  Inherits Ixleza.Controls.IForm

  Public Structure SelectedPrinter
    Public IDTiskopis As Integer
    Public NazevTiskarny As String
    Public PocetKopii As Integer
  End Structure

  Private iSelectedPrinter As SelectedPrinter
  Public Sub New(ByVal ReportGroup As Integer)
    InitializeComponent()
    iReportGroup = ReportGroup
    Nacist()
  End Sub
  ''' <summary>
  ''' The field initializer runs before the constructor body, so the -1 is overwritten before Nacist
  ''' reads it.
  ''' </summary>
  Private iReportGroup As Integer = -1
  Private Sub Nacist()
    UI.GetList_AvailableDocs(iReportGroup, cboTiskopis, -1, True, True)


    ' Three entries give index 1, one entry gives index 0, and an empty list leaves nothing
    ' selected.
    If cboTiskopis.Items.Count > 1 Then
      cboTiskopis.SelectedIndex = 1
    ElseIf cboTiskopis.Items.Count > 0 Then
      cboTiskopis.SelectedIndex = 0
    End If

    If cboTiskopis.SelectedItem IsNot Nothing AndAlso cboTiskopis.SelectedItem.DataValue > -1 Then

      UI.GetList_LocalPrinters(cboTiskarna, SettingForPrint.DocumentSetting(CInt(cboTiskopis.SelectedItem.DataValue)).Printer)

    Else

      UI.GetList_LocalPrinters(cboTiskarna, -1)

    End If


    If cboTiskopis.SelectedItem IsNot Nothing Then
      nmCopies.Value = SettingForPrint.DocumentSetting(CInt(cboTiskopis.SelectedItem.DataValue)).Copies
    End If

  End Sub

  Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
    ' These values tell the caller that nothing was chosen.
    iSelectedPrinter.IDTiskopis = -1
    iSelectedPrinter.NazevTiskarny = ""
    iSelectedPrinter.PocetKopii = 1

    DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

    iSelectedPrinter.IDTiskopis = If(cboTiskopis.SelectedItem IsNot Nothing, CInt(cboTiskopis.SelectedItem.DataValue), -1)
    ' Falls back to the typed text when no list item is selected.
    iSelectedPrinter.NazevTiskarny = If(cboTiskarna.SelectedItem IsNot Nothing, cboTiskarna.SelectedItem.DisplayText, cboTiskarna.Text)
    iSelectedPrinter.PocetKopii = Val(nmCopies.Value & "")

    DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  ''' <summary>
  ''' Until either button is pressed, this holds the structure's defaults: 0, Nothing, 0.
  ''' </summary>
  Public ReadOnly Property SelectedPrinterForActualPrint() As SelectedPrinter
    Get
      Return iSelectedPrinter
    End Get
  End Property


  Private Sub cboTiskopis_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTiskopis.ValueChanged
    If cboTiskopis.SelectedItem IsNot Nothing AndAlso cboTiskopis.SelectedItem.DataValue > -1 Then

      UI.GetList_LocalPrinters(cboTiskarna, SettingForPrint.DocumentSetting(CInt(cboTiskopis.SelectedItem.DataValue)).Printer)

    Else

      UI.GetList_LocalPrinters(cboTiskarna, -1)

    End If

  End Sub
End Class
