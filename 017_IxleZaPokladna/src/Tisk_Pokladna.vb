' Prints or previews a cash-desk report for one year, one month and the logged-in user, and lets
' the user choose the printer, copies, quality and paper source. The constructor fills only the
' year and month combos. Nacist must run before printing, because it loads the document, printer,
' quality and paper-source lists. Selecting a document loads that document's saved print settings
' into the other controls. Print and the preview button build the same filter and title, but pass
' the printer to different calls.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Core.Shared
Public Class Tisk_Pokladna
    ''' <summary>
    ''' Passed to GetList_AvailableDocs to decide which documents appear in CboDokument.
    ''' </summary>
    Public Const PrintGroup As Integer = 25
    Sub New(ByVal Rok As Integer, ByVal Mesic As Integer)
        InitializeComponent()
        ' Preselects the given year and month. The document and printer combos stay empty until
        ' Nacist is called.
        Core.Periody.UI.SeznamRoku(cboRok, Rok, True)
        Core.Periody.UI.SeznamMesicu(cboMesic, Mesic, True, True)
    End Sub

    Public Sub Nacist()
        ' Load order matters: the printer lookup that follows reads the saved setting of the
        ' document selected here.
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, Me.CboDokument, -1, False, True)
        Windows.Forms.Application.DoEvents()
        Try
            ' If no document is selected or its setting cannot be read, the catch reloads the
            ' printer list with an empty preferred printer.
            Core.Printing.UI.GetList_Printers(Me.CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.UseDefault)
            Windows.Forms.Application.DoEvents()
        Catch
            Core.Printing.UI.GetList_Printers(Me.CboTiskarna, "", Core.Enums.PrinterUseTCPServer.UseDefault)
            Windows.Forms.Application.DoEvents()
        End Try
        Windows.Forms.Application.DoEvents()
        Core.Printing.UI.GetList_Quality(Me.CboKvalita, Core.Printing.Enums.Quality.Default)
        Windows.Forms.Application.DoEvents()
        Core.Printing.UI.GetList_PaperSource(Me.CboZdrojPapiru, Core.Enums.PrintPaperSource.FormSource)
    End Sub

    Public Sub Print()
        ' The record filter uses braced field names. It limits rows to the chosen year, the chosen
        ' month and the current user's ID, with the values concatenated unquoted.
        Dim Where As String = ("{print_UCTO_Pokladna_HromadnaLikvidace.Rok} = " & cboRok.SelectedItem.DataValue & " and " & "{v_UZIVATELE_Jmeno.ID} = " & Core.CurrentConnection.mdCurrent.User.ID & " and " & "{print_UCTO_Pokladna_HromadnaLikvidace.Mesic} = " & cboMesic.SelectedItem.DataValue & " ")
        Core.Printing.Print.Print(CInt(CboDokument.SelectedItem.DataValue), CboDokument.SelectedItem.DisplayText & " (rok:" & cboRok.SelectedItem.DataValue & ", " & "měsíc : " & cboMesic.SelectedItem.DataValue & ")", Where, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CStr(CboTiskarna.SelectedItem.DataValue), CStr(nm_Kopie.Value), CStr(Me.CboKvalita.SelectedItem.DataValue), CStr(Me.CboZdrojPapiru.SelectedItem.DataValue), Core.Enums.PrinterUseTCPServer.UseDefault)
    End Sub

    Private Sub BtnTisk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Try
            ' Any exception, including a combo with no selection, is shown to the user in a
            ' translated message box.
            Print()
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            ' Every exception is swallowed here, so a document without a saved setting leaves the
            ' other controls unchanged.
            Dim Val As Core.Shared.Setting.Structures.PrintDocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            nm_Kopie.Value = Val.Copies
            Set_Printer(Val.Printer)
            ' Val returns 0 for non-numeric text, so a malformed stored value becomes enum value
            ' 0.
            Set_Quality(CType(Microsoft.VisualBasic.Val(Val.Quality), Core.Printing.Enums.Quality))
            Set_PaperSource(CType(Microsoft.VisualBasic.Val(Val.PaperSource), Core.Enums.PrintPaperSource))
        Catch
        End Try
    End Sub

    Private Sub Set_Printer(ByVal Printer As String)
        Dim i As Integer
        For i = 0 To CboTiskarna.Items.Count - 1
            ' Printers are matched by display text, while quality and paper source are matched by
            ' DataValue. If nothing matches, the current selection stays.
            If CboTiskarna.Items(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit Sub
            End If
        Next i
    End Sub

    Private Sub Set_PaperSource(ByVal Source As Core.Enums.PrintPaperSource)
        Dim i As Integer
        For i = 0 To CboZdrojPapiru.Items.Count - 1
            If CboZdrojPapiru.Items(i).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = i
                Exit Sub
            End If
        Next i
    End Sub

    Private Sub Set_Quality(ByVal Source As Core.Printing.Enums.Quality)
        Dim i As Integer
        For i = 0 To CboKvalita.Items.Count - 1
            If CboKvalita.Items(i).DataValue = Source Then
                CboKvalita.SelectedIndex = i
                Exit Sub
            End If
        Next i
    End Sub

    Private Sub BtnNahled_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            Dim Where As String = ("{print_UCTO_Pokladna_HromadnaLikvidace.Rok} = " & cboRok.SelectedItem.DataValue & " and " & "{v_UZIVATELE_Jmeno.ID} = " & Core.CurrentConnection.mdCurrent.User.ID & " and " & "{print_UCTO_Pokladna_HromadnaLikvidace.Mesic} = " & cboMesic.SelectedItem.DataValue & " ")
            ' The preview passes the printer's display text, not its DataValue as Print does.
            Core.Printing.Print.NahledTisk(CType(CboDokument.SelectedItem.DataValue, Integer), Where, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Report, CboDokument.SelectedItem.DisplayText & " (rok:" & cboRok.SelectedItem.DataValue & ", " & "měsíc : " & cboMesic.SelectedItem.DataValue & ")")
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub BtnSeting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        ' Unlike the other buttons, this handler has no Try, so an empty document selection raises
        ' an unhandled exception.
        Core.Printing.UI.EditReportSeting(CType(CboDokument.SelectedItem.DataValue, Integer))
    End Sub

End Class
