' Runs a print dialog for one document group. Nacist fills the document, printer, quality and
' paper-source lists. Choosing a document copies its saved copies, printer, quality and paper
' source into the controls. The print and preview buttons pass the selected values and the form's
' Tag to the shared printing routines and show any error as a translated message. Nacist must run
' before printing, because the print and preview handlers read the selected items of these lists.
Imports Core.Setting
Imports Core.Enums
Imports Core.Printing
Imports Core.Printing.Enums

Public Class Tisk_NakList_Archy
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Passed to the document list loader to choose which documents this form offers.
    ''' </summary>
    Public Const PrintGroup As Integer = 150

    Public Sub Nacist()

        UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)
        ' If no document is selected or it has no stored setting, the lookup throws, and the
        ' printer list is filled with an empty preferred printer instead.
        Try
            UI.GetList_Printers(CboTiskarna, SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, PrinterUseTCPServer.Default)
        Catch ex As Exception
            UI.GetList_Printers(CboTiskarna, "", PrinterUseTCPServer.Default)
        End Try

        UI.GetList_Quality(CboKvalita, Quality.Draft)
        UI.GetList_PaperSource(CboZdrojPapiru, PrintPaperSource.FormSource)

    End Sub

    Public Sub Print()
        ' Each list must have a selection here, since a missing one throws and BtnTisk_Click
        ' reports it.
        Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, _
                    "Nákladový list - archy", Me.Tag, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, _
                    CboTiskarna.SelectedItem.DataValue, CStr(nm_Kopie.Value), CboKvalita.SelectedItem.DataValue, _
                   CboZdrojPapiru.SelectedItem.DataValue, PrinterUseTCPServer.Default)
    End Sub

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Try
            Print()
        Catch ex As Exception
            ' Err.Description holds the message of the exception just caught.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub CboDokument_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        ' Errors are ignored, so the controls keep their previous values when the chosen document
        ' has no usable setting.
        Try
            With SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
                nm_Kopie.Value = .Copies
                Set_Printer(.Printer)
                ' Quality and PaperSource are stored as text, so Val turns them into numbers: "2"
                ' becomes 2, and non-numeric text becomes 0.
                Set_Quality(Val(.Quality))
                Set_PaperSource(Val(.PaperSource))
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Matches printers by display text, unlike quality and paper source, which match by data
    ''' value. If no name matches, the current selection stays.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        For i As Integer = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Return
            End If
        Next
    End Sub

    Private Sub Set_PaperSource(ByVal Source As PrintPaperSource)
        For i As Integer = 0 To CboZdrojPapiru.Items.Count - 1
            If CboZdrojPapiru.Items(i).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = i
                Return
            End If
        Next
    End Sub

    Private Sub Set_Quality(ByVal Source As Quality)
        For i As Integer = 0 To CboKvalita.Items.Count - 1
            If CboKvalita.Items(i).DataValue = Source Then
                CboKvalita.SelectedIndex = i
                Return
            End If
        Next
    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
        ' Preview passes the printer's display text, while Print passes its data value.
        Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, _
        Me.Tag, "", "", "", _
        "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.MsSQL, _
        "Nákladový list  - archy ")
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        ' Opens the settings editor only when a document is chosen.
        If CboDokument.SelectedItem IsNot Nothing Then UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub
End Class
