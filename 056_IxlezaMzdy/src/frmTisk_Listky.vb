' Shows a print dialog for one item. On construction it fills the document combo with the reports
' of the print group, then fills the printer combo with the printer saved for the selected
' document as the preferred one. Choosing another document reloads that document's saved copy
' count and printer. Print and preview both pass the selected document and the item ID with the
' ITEM query type; print takes the printer's data value and the copy count, while preview takes
' the printer's display text.
Imports Core.Ciselniky.Enums
Imports Core.NETCore.Payments.Enums

Public Class frmTisk_Listky
    Public PrintGroup As Integer = 501
    Private iIDNavrh As Integer = -1
    Private iIDPolozka As Integer = -1

    Private i_DokladCislo As String
    Private i_DokladOdberatel As String
    Private i_DokladCastka As Double
    Private i_ID_Kontakt As Integer
    Private i_ID_Doprava As Integer
    Private i_ID_Prijemce As Integer
    Private i_ID_FormaUhrady As PaymentTypes
    Public Sub New(ByVal IDPolozka As Integer, ByVal IDNavrh As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PrintGroup = 501
        iIDNavrh = IDNavrh
        iIDPolozka = IDPolozka
        ' Runs only after PrintGroup is assigned, because Nacist loads the document list for that
        ' group.
        Nacist()
    End Sub
    Private Sub Nacist()
        Try
            Application.DoEvents()
            Core.Printing.UI.GetList_AvailableDocs(Me.PrintGroup, Me.CboDokument, -1, False, True)
            ' If no document is selected or its setting lookup throws, the printer list is loaded
            ' again with an empty preferred printer.
            Try
                Core.Printing.UI.GetList_Printers(Me.CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.UseDefault)
                Application.DoEvents()
            Catch
                Core.Printing.UI.GetList_Printers(Me.CboTiskarna, "", Core.Enums.PrinterUseTCPServer.UseDefault)
                Application.DoEvents()
            End Try
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Public Sub Print()
        Try
            ' Any failure, such as a missing document or printer selection, is shown in a
            ' translated message box instead of propagating.
            Core.Printing.Print.PrintOnLocal(Me.CboDokument.SelectedItem.DataValue, Me.iIDPolozka, "", "", "", "", Me.CboTiskarna.SelectedItem.DataValue, Me.nm_Kopie.Value, Core.Printing.Enums.QryType.ITEM, "Mzdový list")
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Print()
    End Sub
    Private Sub CboDokument_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        ' Only the editor button keyed "Set" opens the report settings, and only when a document
        ' is selected.
        If e.Button.Key = "Set" AndAlso Me.CboDokument.SelectedItem IsNot Nothing Then Core.Printing.UI.EditReportSeting(Me.CboDokument.SelectedItem.DataValue)
    End Sub

    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            ' Any exception, for example when nothing is selected, is swallowed, so the copies and
            ' printer keep their previous values.
            With Core.Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue)
                Me.nm_Kopie.Value = .Copies
                Set_Printer(.Printer)
            End With
        Catch
        End Try
    End Sub
    Private Sub Set_Printer(ByVal Printer As String)
        Try

            ' Matches on display text and selects the first equal entry; if none matches, the
            ' current selection stays.
            For i As Integer = 0 To Me.CboTiskarna.Items.Count - 1
                If Me.CboTiskarna.Items(i).DisplayText = Printer Then
                    Me.CboTiskarna.SelectedIndex = i
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub
    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            Core.Printing.Print.NahledTisk(Me.CboDokument.SelectedItem.DataValue, Me.iIDPolozka, "", "", "", "", Me.CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.ITEM, "Mzdový list")
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

End Class
