' Form for printing one record, identified by the id passed to the constructor. The constructor
' stores the id and fills the document and printer lists. Choosing a document applies its stored
' copy count and printer. The print and preview buttons both pass the selected document and the
' stored id to the printing module. Any errors are shown in a message box.
Imports Core.Printing.Enums

Public Class frmTisk_Navrh
    ''' <summary>
    ''' The constructor replaces 501 with 502 before Nacist runs, so the document list is filled
    ''' from group 502.
    ''' </summary>
    Public PrintGroup As Integer = 501
    ''' <summary>
    ''' Stays -1 only until the constructor runs; it is sent as the record id for printing and
    ''' preview.
    ''' </summary>
    Dim iIDNavrh As Integer = -1
    Sub New(ByVal IDNavrh As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        PrintGroup = 502
        iIDNavrh = IDNavrh
        ' Runs after InitializeComponent, PrintGroup and iIDNavrh are set, because it fills the
        ' combos using PrintGroup.
        Nacist()
    End Sub

    Private Sub Nacist()
        '----------Tiskový Modul------------
        Try
            Application.DoEvents()
            'TypDokladu : -1 - nefiltrovat - vezme všechny (a deaktivuje dotazy, výpočty, Atd..)
            Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)
            'Nalezení Nastaveného Defaultního prntru
            Try
                ' Fails when no document is selected or it has no setting; the catch then lists
                ' printers with no default chosen.
                Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)
                Application.DoEvents()
            Catch
                'Pokud není žádný tiskař nastaven nenastavovat defualtní - POZOR stará varianta
                Core.Printing.UI.GetList_Printers(CboTiskarna, "")
                Application.DoEvents()
            End Try
        Catch : Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "") : End Try
    End Sub

    Public Sub Print()
        ' Sends the selected printer's DataValue and the number of copies from nm_Kopie.
        Try
            'Tisk na místní tiskárnu
            Core.Printing.Print.PrintOnLocal(CboDokument.SelectedItem.DataValue, iIDNavrh, "", "", "", "", CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, QryType.TisknoutZTabulky, "Tisk mzdy")
        Catch : Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "") : End Try
    End Sub

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Call Print()
    End Sub

    Private Sub CboDokument_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        ' Reacts only to the button keyed "Set", and only when a document is selected.
        If e.Button.Key = "Set" AndAlso CboDokument.SelectedItem IsNot Nothing Then
            Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
        End If
    End Sub
    Dim i_DokladCislo, i_DokladOdberatel As String
    Dim i_DokladCastka As Double
    Dim i_ID_Kontakt, i_ID_Doprava, i_ID_Prijemce As Integer
    Dim i_ID_FormaUhrady As Core.NETCore.Payments.Enums.PaymentTypes

    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            ' Any exception here, such as no selection, is ignored and leaves copies and printer
            ' unchanged.
            With Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
                nm_Kopie.Value = .Copies
                'Nastavení Defaultní tiskárny
                Call Set_Printer(.Printer)
            End With
        Catch : End Try
    End Sub

    Private Sub Set_Printer(ByVal Printer As String)
        Try
            Dim x As Integer
            ' The first printer whose display text matches is selected; if none matches, the
            ' current selection is kept.
            For x = 0 To CboTiskarna.Items.Count - 1
                If CboTiskarna.Items.Item(x).DisplayText = Printer Then CboTiskarna.SelectedIndex = x : Exit For
            Next
        Catch : End Try
    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            ' Unlike Print, this passes the printer's DisplayText and no copy count.
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, iIDNavrh, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, QryType.TisknoutZTabulky, "Tisk mzdy")
        Catch : Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "") : End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
