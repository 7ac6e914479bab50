''' <summary>
''' Print dialog for the "Likvidační protokol" report. Nacist fills the document, printer, quality
''' and paper-source combos and must run before printing. Choosing a document loads that document's
''' saved settings into the other controls through the Set_ helpers. Print, preview and the settings
''' editor all read the current combo selections, and the record number comes from the form's Tag.
''' </summary>
Public Class Tisk_LP
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Passed to GetList_AvailableDocs to choose which documents appear in CboDokument.
    ''' </summary>
    Public Const PrintGroup As Integer = 38

    Public Sub Nacist()
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, Me.CboDokument, , , True)
        Try
            ' With no selected document or no saved setting this throws, and the catch loads
            ' printers with an empty preferred name.
            Core.Printing.UI.GetList_Printers(Me.CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue).Printer)
        Catch ex As Exception
            Core.Printing.UI.GetList_Printers(Me.CboTiskarna, "")
        End Try
        Core.Printing.UI.GetList_Quality(Me.CboKvalita)
        Core.Printing.UI.GetList_PaperSource(Me.CboZdrojPapiru)
    End Sub
    Public Sub Print()
        ' Val(Me.Tag) gives 0 for a non-numeric Tag, and for "15abc" it gives 15.
        Core.Printing.Print.Print(Me.CboDokument.SelectedItem.DataValue, "Likvidační protokol", Val(Me.Tag), , , , , Core.CurrentConnection.mdCurrent.User.UserName, Me.CboTiskarna.SelectedItem.DataValue, Me.nm_Kopie.Value, Me.CboKvalita.SelectedItem.DataValue, Me.CboZdrojPapiru.SelectedItem.DataValue)
    End Sub
    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Print()
    End Sub
    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            ' Any exception is swallowed, so settings applied before the failing step stay in the
            ' controls.
            With Core.Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue)
                Me.nm_Kopie.Value = .Copies
                Set_Printer(.Printer)
                ' The stored text is turned into a number by Val before it becomes the enum
                ' argument.
                Set_Quality(Val(.Quality))
                Set_PaperSource(Val(.PaperSource))
            End With
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Picks the first item whose display text matches exactly; with no match the current selection
    ''' stays.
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
    Private Sub Set_PaperSource(ByVal Source As Core.Enums.PrintPaperSource)
        Dim i As Integer
        For i = 0 To CboZdrojPapiru.Items.Count - 1
            If CboZdrojPapiru.Items(i).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub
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
            ' Preview passes the printer's display text, whereas Print passes its DataValue.
            Core.Printing.Print.NahledTisk(Me.CboDokument.SelectedItem.DataValue, Val(Me.Tag), , , , , Me.CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.RetezecParametru, "Likvidační protokol")
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub
    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        Core.Printing.UI.EditReportSeting(Me.CboDokument.SelectedItem.DataValue)
    End Sub
End Class
