' Shows a dialog where the user picks a print form from a report group, a local printer, and how
' the number of copies is decided, and keeps that choice for the caller to read after the dialog
' closes. The constructor loads the form list and preselects a form. It then fills the printer
' list from that form's stored print settings. Changing the form reloads the printer list in the
' same way. OK copies the current selections into a private structure, while Cancel resets it to
' defaults with form -1. The read-only property returns whatever was last stored there.
Imports Core.Printing
Imports Core.Setting

Public Class Tisk_Stitky

    ''' <summary>
    ''' Result passed to the caller; IDTiskopis of -1 marks a cancelled dialog.
    ''' </summary>
    Public Structure SelectedPrinter
        Dim IDTiskopis As Integer
        Dim NazevTiskarny As String
        Dim Kopie As Copies
        Dim PocetKopii As Integer
    End Structure


    Private iSelectedPrinter As SelectedPrinter
    Private iReportGroup As Integer = -1

    Public Sub New(ByVal ReportGroup As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        iReportGroup = ReportGroup
        Nacist()

    End Sub

    Private Sub Nacist()
        UI.GetList_AvailableDocs(iReportGroup, cboTiskopis, -1, True, True)
        ' With two or more forms the second entry is selected; with one, the existing selection
        ' stays.
        If cboTiskopis.Items.Count > 1 Then cboTiskopis.SelectedIndex = 1
        ' A negative form value has no stored setting, so the printer list is filled with -1 and
        ' no preferred printer.
        If cboTiskopis.SelectedItem.DataValue > -1 Then
            UI.GetList_LocalPrinters(cboTiskarna, SettingForPrint.DocumentSetting(cboTiskopis.SelectedItem.DataValue).Printer)
        Else
            UI.GetList_LocalPrinters(cboTiskarna, -1)
        End If
        FillcboKopie()
        ' The copy count shown comes from the stored setting of the selected form.
        nmCopies.Value = SettingForPrint.DocumentSetting(cboTiskopis.SelectedItem.DataValue).Copies
    End Sub

    Private Sub FillcboKopie()

        cboKopie.Clear()

        cboKopie.Items.Add(Copies.PevnyPocet, "Pevný počet kopií")
        cboKopie.Items.Add(Copies.PodleStavuSkladu, "Podle množství")

        cboKopie.SelectedIndex = 0

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        iSelectedPrinter.IDTiskopis = -1
        iSelectedPrinter.NazevTiskarny = ""
        iSelectedPrinter.Kopie = Copies.PevnyPocet
        iSelectedPrinter.PocetKopii = 1

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        iSelectedPrinter.IDTiskopis = cboTiskopis.SelectedItem.DataValue
        iSelectedPrinter.NazevTiskarny = cboTiskarna.SelectedItem.DisplayText
        iSelectedPrinter.Kopie = cboKopie.SelectedItem.DataValue
        ' Appending "" turns the numeric value into text, which Val then parses back to a number.
        iSelectedPrinter.PocetKopii = Val(nmCopies.Value & "")


        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub cboTiskopis_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTiskopis.ValueChanged
        If cboTiskopis.SelectedItem.DataValue > -1 Then
            UI.GetList_LocalPrinters(cboTiskarna, SettingForPrint.DocumentSetting(cboTiskopis.SelectedItem.DataValue).Printer)
        Else
            UI.GetList_LocalPrinters(cboTiskarna, -1)
        End If
    End Sub

    Public ReadOnly Property SelectedPrinterForActualPrint() As SelectedPrinter
        Get
            Return iSelectedPrinter
        End Get
    End Property

    Public Enum Copies
        PevnyPocet
        PodleStavuSkladu
    End Enum

    Private Sub cboKopie_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKopie.ValueChanged

        ' Quantity-based copies disable the fixed count, though its value is still stored when OK
        ' is pressed.
        Select Case CType(cboKopie.SelectedItem.DataValue, Copies)
            Case Copies.PodleStavuSkladu
                nmCopies.Enabled = False
            Case Copies.PevnyPocet
                nmCopies.Enabled = True
        End Select
    End Sub

    Private Sub cboTiskopis_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboTiskopis.EditorButtonClick
        ' Only the editor button keyed "Set" opens the settings editor for the selected form.
        If e.Button.Key = "Set" Then UI.EditReportSeting(cboTiskopis.SelectedItem.DataValue)
    End Sub

End Class
