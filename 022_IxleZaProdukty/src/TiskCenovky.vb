' Dialog for choosing a print document, a printer and a copy count, whose choices are read back
' through read-only properties after it closes. The constructor stores the print group before
' calling Nacist, which fills the document list for that group and then the printer list. The
' printer list preselects the printer stored for the selected document, or nothing if that lookup
' fails. Choosing another document loads its stored copy count and printer into the controls
' through Set_Printer. The fields behind ReportID, Printer and Copies are set only by the print
' button, so until then they keep -1 and an empty string.
Partial Public Class TiskCenovky
    Inherits Ixleza.Controls.IForm

    Dim iPrintGroup As Integer = 3
    ''' <summary>
    ''' These defaults stay in place when the dialog is cancelled, so a caller can tell no choice
    ''' was confirmed.
    ''' </summary>
    Dim iReportID As Integer = -1
    Dim iCopies As Integer = -1
    Dim iPrinter As String = ""


    Public Sub New(ByVal PrintGroup As Integer)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        Me.iPrintGroup = PrintGroup
        AxCaption1.Caption = "Vyberte tiskopis"
        Me.Text = "Vyberte tiskopis "
        ' Must follow the assignment above, because Nacist passes iPrintGroup to the document
        ' list.
        Nacist()
    End Sub
    Public Sub Nacist()
        Try
            Application.DoEvents()
            Core.Printing.UI.GetList_AvailableDocs(iPrintGroup, Me.CboDokument, -1, False, True)

            Try
                ' With no selected document, SelectedItem is Nothing and this line throws, so the
                ' Catch lists printers with no preselection.
                Core.Printing.UI.GetList_Printers(Me.CboTiskarna, core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.ServerDefault)
                Application.DoEvents()
            Catch
                Core.Printing.UI.GetList_Printers(Me.CboTiskarna, "", Core.Enums.PrinterUseTCPServer.ServerDefault)
                Application.DoEvents()
            End Try
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Public ReadOnly Property ReportID() As Integer
        Get
            Return Me.iReportID
        End Get
    End Property
    Public ReadOnly Property Printer() As String
        Get
            Return Me.iPrinter
        End Get
    End Property
    Public ReadOnly Property Copies() As String
        Get
            Return Me.iCopies
        End Get
    End Property
    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Try
            ' If either list has no selection this throws, the handler reports it, and the dialog
            ' stays open without a DialogResult.
            iReportID = Me.CboDokument.SelectedItem.DataValue
            iPrinter = Me.CboTiskarna.SelectedItem.DisplayText
            iCopies = nm_Kopie.Value
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub CboDokument_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        ' Only the editor button keyed "Set" opens the report settings, and only when a document
        ' is selected.
        If e.Button.Key = "Set" AndAlso CboDokument.SelectedItem IsNot Nothing Then
            Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
        End If
    End Sub


    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            If CboDokument.Items.Count = 0 Then
                CboDokument.Enabled = False
                Exit Sub
            End If
            ' A value of 0 or less disables the list and leaves copies and printer untouched; a
            ' missing selection throws here and the outer empty Catch ignores it.
            If CboDokument.SelectedItem.DataValue < 1 Then
                CboDokument.Enabled = False
                Exit Sub
            End If

            CboDokument.Enabled = True
            Dim PDS As Core.[Shared].Setting.Structures.PrintDocumentSetting

            Try
                PDS = Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                ' Leaving here keeps the previous copies and printer when no setting can be read.
                Exit Sub
            End Try

            Me.nm_Kopie.Value = PDS.Copies
            Me.Set_Printer(PDS.Printer)
        Catch
        End Try
    End Sub
    Private Sub Set_Printer(ByVal Printer As String)
        Try
            Dim I As Integer
            ' Exact match on display text, first match wins; with no match the current printer
            ' selection stays unchanged.
            For I = 0 To CboTiskarna.Items.Count - 1
                If CboTiskarna.Items(I).DisplayText = Printer Then
                    CboTiskarna.SelectedIndex = I
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' The fields behind the properties are not touched here, so they keep their defaults.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
