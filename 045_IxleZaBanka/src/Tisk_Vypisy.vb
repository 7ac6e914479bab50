' A print form for reports from print group 30. Nacist fills the document, printer, quality and
' paper-source lists and sets a default date range. Picking a document copies its stored copies,
' printer, quality and paper-source settings into the controls. Print and preview each build the
' same title and selection formula from cell 6 of the active grid row and the date range, then
' hand them to Core.Printing together with the chosen options.
Imports Core.CurrentConnection
Imports Core.DateTime
Imports ADODB
Imports Ixleza.Controls
Imports Core.DataManagement
Imports Core.NETCore.Misc
Imports Core.Printing.Enums
Imports Core.Enums
Imports Core.NETCore
Imports Core.Setting
Imports Core.Setting.ActiveXControls
Imports Core.Setting.Structures

Public Class Tisk_Vypisy
    Inherits IForm

    ''' <summary>
    ''' Passed to GetList_AvailableDocs so that only documents in this group are listed.
    ''' </summary>
    Public Const PrintGroup As Integer = 30

    Public Sub Nacist()
        ' The document list is filled first because the printer lookup below reads
        ' CboDokument.SelectedItem.
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, , , True)
        System.Windows.Forms.Application.DoEvents()
        bu.Nacist(mdCurrent.IDProvozovna, -1)
        Try
            ' Fills the printers with no preselection, then refills them preselecting the selected
            ' document's stored printer; if that lookup throws, the catch fills the list again
            ' with no preselection.
            Core.Printing.UI.GetList_Printers(CboTiskarna, "")
            Core.Printing.UI.GetList_Printers(CboTiskarna, SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            Core.Printing.UI.GetList_Printers(CboTiskarna, "")
            System.Windows.Forms.Application.DoEvents()
        End Try
        System.Windows.Forms.Application.DoEvents()
        Core.Printing.UI.GetList_Quality(CboKvalita, Core.Printing.Enums.Quality.Mastering)
        System.Windows.Forms.Application.DoEvents()
        Core.Printing.UI.GetList_PaperSource(CboZdrojPapiru, PrintPaperSource.PrintPaperSourceAll)

        ' The range runs from the first of the server's current month to today, e.g. a server date
        ' of 17 March gives 1 March to 17 March.
        dt_FromDokl.Value = DateSerial(ServerDateTime.ServerDate.Year, ServerDateTime.ServerDate.Month, 1)
        dt_ToDokl.Value = ServerDateTime.ServerDate
    End Sub

    Sub Print()
        Dim Filtr As String
        Dim Nazev_dokumentu As String

        ' Nothing happens when cell 6 is blank; appending "" turns a Nothing text into an empty
        ' string before Trim.
        If Trim(bu.Grd.ActiveRow.Cells(6).Text & "") <> "" Then

            Nazev_dokumentu = CboDokument.SelectedItem.DisplayText & " Od  " & dt_FromDokl.Value & " do " & dt_ToDokl.Value
            ' Matches CisloUctu to the trimmed cell text and Datum_Splatnost to the range; the
            ' dates are inserted by default string conversion, so their format follows the current
            ' culture.
            Filtr = "{Print_Bank_Vypisy_Polozky.CisloUctu} = """ & Trim(bu.Grd.ActiveRow.Cells(6).Text & "") & """ and {Print_Bank_Vypisy_Polozky.Datum_Splatnost} in Date(""" & dt_FromDokl.Value & """) to Date(""" & dt_ToDokl.Value & """)"

            ' Sends the printer's DataValue, the copy count, quality and paper source, with the
            ' current user's name.
            Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, Nazev_dokumentu, Filtr, "", "", "", "", mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, CboKvalita.SelectedItem.DataValue, CboZdrojPapiru.SelectedItem.DataValue, PrinterUseTCPServer.UseDefault)
        End If
    End Sub

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Try
            Print()
        Catch ex As Exception
            ' Errors are reported through HandleErr with this method's reflection info.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            ' Any exception here leaves the controls as they were.
            Dim Setting As Core.[Shared].Setting.Structures.PrintDocumentSetting = SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            nm_Kopie.Value = Setting.Copies
            Set_Printer(Setting.Printer)
            ' Val turns the stored text into a number before it is used as an enum value.
            Set_Quality(Val(Setting.Quality))
            Set_PaperSource(Val(Setting.PaperSource))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Selects the first item whose display text equals the name; with no match the selection stays
    ''' unchanged.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Dim i As Integer
        For i = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Matches on DataValue rather than text; with no match the selection stays unchanged.
    ''' </summary>
    Private Sub Set_PaperSource(ByVal Source As PrintPaperSource)
        Dim i As Integer
        For i = 0 To CboZdrojPapiru.Items.Count - 1
            If CboZdrojPapiru.Items(i).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same first-match rule on DataValue as Set_PaperSource.
    ''' </summary>
    Private Sub Set_Quality(ByVal Source As Core.Printing.Enums.Quality)
        Dim i As Integer
        For i = 0 To CboKvalita.Items.Count - 1
            If CboKvalita.Items(i).DataValue = Source Then
                CboKvalita.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            Dim Filtr As String
            Dim Nazev_dokumentu As String

            If Trim(bu.Grd.ActiveRow.Cells(6).Text & "") <> "" Then

                Nazev_dokumentu = CboDokument.SelectedItem.DisplayText & " Od  " & dt_FromDokl.Value & " do " & dt_ToDokl.Value
                Filtr = "{Print_Bank_Vypisy_Polozky.CisloUctu} = """ & Trim(bu.Grd.ActiveRow.Cells(6).Text & "") & """ and {Print_Bank_Vypisy_Polozky.Datum_Splatnost} in Date(""" & dt_FromDokl.Value & """) to Date(""" & dt_ToDokl.Value & """)"

                ' Uses the same title and filter as Print, but passes the printer's DisplayText
                ' instead of its DataValue.
                Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Filtr, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, QryType.Report, Nazev_dokumentu)

            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        ' Opens the report-settings editor for the currently selected document.
        Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub
End Class
