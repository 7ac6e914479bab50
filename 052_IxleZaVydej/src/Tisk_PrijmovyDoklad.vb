' Drives a print dialog for one record: the constructor stores the record ID and fills the
' document, printer, quality and paper-source combo boxes. Choosing a document loads its stored
' settings into the copy count and the other combos. The print button sends the job unless
' ChkNetiskDoklad is checked, the preview button renders the selected document for the stored ID,
' and the settings button edits the selected document's report setup.
Imports Ixleza.Controls
Imports Core.Printing.Print
Imports Core.Printing
Imports Core.Printing.Enums
Imports Core.Printing.UI
Imports Core.Enums
Imports Core.Setting.SettingForPrint
Public Class Tisk_PrijmovyDoklad

    Public Const PrintGroup As Integer = 20
    ''' <summary>
    ''' Stays -1 until the constructor runs; only the preview passes it on.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    Public Sub New(ByVal IDDoklad As Integer)
        Me.InitializeComponent()
        Me.iIDDoklad = IDDoklad
        ' Runs after InitializeComponent, because it fills controls that must already exist.
        Me.Nacist()
    End Sub

    Private Sub Nacist()
        Application.DoEvents()
        GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)
        Try
            ' Preselects the printer stored for the first listed document; this fails if no
            ' document was selected.
            GetList_Printers(CboTiskarna, DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, PrinterUseTCPServer.NULL)
            Application.DoEvents()
        Catch
            ' Fallback: lists printers with an empty name, so no stored printer is preselected.
            GetList_Printers(CboTiskarna, "", PrinterUseTCPServer.NULL)
            Application.DoEvents()
        End Try

        Application.DoEvents()
        GetList_Quality(CboKvalita, Enums.Quality.Default)
        Application.DoEvents()
        GetList_PaperSource(CboZdrojPapiru, PrintPaperSource.Default)
    End Sub
    Public Sub Print()
        If Not Me.ChkNetiskDoklad.Checked Then
            ' The record identifier here comes from Val(Me.Tag), which yields 0 when Tag is empty,
            ' not from iIDDoklad.
            Call Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Print document", Val(Me.Tag), "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, CboKvalita.SelectedItem.DataValue, CboZdrojPapiru.SelectedItem.DataValue, PrinterUseTCPServer.NULL)
        End If

    End Sub
    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Call Print()
    End Sub
    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        ' An exception stops the remaining assignments and is ignored, so any settings already
        ' applied stay.
        Try
            With DocumentSetting(Me.CboDokument.SelectedItem.DataValue)
                Me.nm_Kopie.Value = .Copies
                Me.Set_Printer(.Printer)
                Me.Set_Quality(Val(.Quality))
                Me.Set_PaperSource(Val(.PaperSource))
            End With
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Picks the first item whose display text matches exactly; with no match the current selection
    ''' is kept.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        For i As Integer = 0 To Me.CboTiskarna.Items.Count - 1
            If Me.CboTiskarna.Items(i).DisplayText = Printer Then
                Me.CboTiskarna.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Unlike Set_Printer, matches on DataValue rather than display text.
    ''' </summary>
    Private Sub Set_PaperSource(ByVal Source As PrintPaperSource)
        For i As Integer = 0 To Me.CboZdrojPapiru.Items.Count - 1
            If Me.CboZdrojPapiru.Items(i).DataValue = Source Then
                Me.CboZdrojPapiru.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
    Private Sub Set_Quality(ByVal Source As Enums.Quality)
        For i As Integer = 0 To Me.CboKvalita.Items.Count - 1
            If Me.CboKvalita.Items(i).DataValue = Source Then
                Me.CboKvalita.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            NahledTisk(CboDokument.SelectedItem.DataValue, iIDDoklad, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Enums.QryType.QRY, "Print document")
        Catch
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        If CboDokument.SelectedItem Is Nothing Then Exit Sub
        EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub

End Class
