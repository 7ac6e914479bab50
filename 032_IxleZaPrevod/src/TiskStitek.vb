' Dialog for choosing a label template and the printer to print it on. The constructor fills the
' template list first, then the printer list, preselecting the printer stored for the selected
' template. Picking another template switches to that template's stored printer. OK closes the
' dialog only when both lists have a selection, and the caller then reads Printer and IDReport.
Imports Ixleza.Custom
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports Core.Printing

Public Class TiskStitek

    Public ReadOnly Property Printer() As String
        Get
            ' Read only after OK, which closes only with a printer and a template selected.
            Return Trim(CboTiskarna.SelectedItem.DisplayText)
        End Get
    End Property

    Public ReadOnly Property IDReport() As Integer
        Get
            ' The selected item's DataValue is the report ID that DocumentSetting is keyed by
            ' elsewhere in this form.
            Return CboDokument.SelectedItem.DataValue
        End Get
    End Property


#Region " Load Data "
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Nacist()

    End Sub
    Private Sub Nacist()

        ' Templates must load before printers, because the printer lookup below reads the selected
        ' template.
        Core.Printing.UI.GetList_AvailableDocs(DocumentType.Nahled_Stitku, CboDokument, Core.NETCore.Produkty.Print.GetDefaultNastaveniSkladovyStitek.IDLabel, False, True)
        Application.DoEvents()

        Try

            ' If no template is selected or its setting cannot be read, the catch still fills the
            ' printer list, with no preferred printer.
            Core.Printing.UI.GetList_Printers(Me.CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.UseDefault)
            Application.DoEvents()

        Catch ex As Exception
            Core.Printing.UI.GetList_Printers(Me.CboTiskarna, "", Core.Enums.PrinterUseTCPServer.UseDefault)
            Application.DoEvents()
            Return
        End Try

    End Sub

    Private Sub CboDokument_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        If e.Button.Key = "Set" Then

            ' The settings button does nothing until a template is selected.
            If CboDokument.SelectedItem Is Nothing Then Exit Sub
            Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
        End If
    End Sub

    Private Sub CboDokument_ValueChanged(sender As Object, e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            ' Exceptions are swallowed, so a template without readable settings leaves the current
            ' printer selection unchanged.
            With Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
                Set_Printer(.Printer)
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Matches by exact display text and stops at the first hit; with no match the selection stays
    ''' as it was.
    ''' </summary>
    Private Sub Set_Printer(Printer As String)
        Try
            For i As Integer = 0 To CboTiskarna.Items.Count - 1
                If CboTiskarna.Items(i).DisplayText = Printer Then
                    CboTiskarna.SelectedIndex = i
                    Exit Sub
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        If CboTiskarna.SelectedItem Is Nothing OrElse CboDokument.SelectedItem Is Nothing Then
            ' Resetting DialogResult to None keeps the dialog open so the user can finish
            ' choosing.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

End Class
