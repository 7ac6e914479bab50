' Shows a modal dialog where the user picks one of the group's reports and a printer, then prints
' record ID through Print.Print with the four extra queries. Both lists are filled before the
' dialog opens; the result is False when the dialog is cancelled or the group has no reports.
Imports Infragistics.Win.UltraWinEditors

Namespace Printing
Partial Module UI
    ''' <summary>
    ''' Tiskovy dialog (jako PrintDialog) s dalsimi dotazy sestavy Qry2 az Qry5 (napr. obdobi
    ''' prehledu), modalne nad Owner.
    ''' </summary>
    Public Function PrintDialogModal(ByVal ID_Skupina As Integer, ByVal ID As String, ByVal Titulek As String, ByVal Owner As Form, ByVal IDPartner As Integer, ByVal Qry2 As String, ByVal Qry3 As String, ByVal Qry4 As String, ByVal Qry5 As String) As Boolean
        Using f As New Form With {.Text = Titulek, .Width = 420, .Height = 170, .StartPosition = FormStartPosition.CenterParent, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False}
            Dim cboDoc As New UltraComboEditor With {.Name = "cboTiskopis", .Dock = DockStyle.Top}
            Dim cboPrinter As New UltraComboEditor With {.Name = "cboTiskarna", .Dock = DockStyle.Top}
            Dim ok As New Button With {.Name = "btnTisk", .Text = Ixleza.Controls.TSaver.TranslateObject("Tisk"), .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            f.Controls.Add(cboPrinter)
            ' Top-docked controls stack in reverse order of adding, so adding the printer list
            ' first leaves the report list above it.
            f.Controls.Add(cboDoc)
            f.Controls.Add(ok)
            f.AcceptButton = ok
            ' With Selected at -1, no item matches and the first report is selected, so an empty
            ' group leaves nothing selected.
            GetList_AvailableDocs(ID_Skupina, cboDoc, -1, False, True)
            GetList_Printers(cboPrinter)
            If f.ShowDialog(Owner) <> DialogResult.OK OrElse cboDoc.SelectedItem Is Nothing Then Return False
            ' Appending "" turns an empty printer Value into an empty string; the print server
            ' entry is passed by its display name.
            Return Print.Print(CInt(cboDoc.SelectedItem.DataValue), Titulek, ID, Qry2, Qry3, Qry4, Qry5, Printer:=CStr(cboPrinter.Value & ""))
        End Using
    End Function
End Module
End Namespace
