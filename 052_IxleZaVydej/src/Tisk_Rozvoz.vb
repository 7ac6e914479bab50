''' <summary>
''' Dialog that prints, previews or emails a delivery document for a given list of IDs. The
''' constructor builds a PRINT_vazebni_tabulka from the IDs and fills the document and printer
''' combos from print group 2100. Print and preview each take a print ID from that table through
''' DejIdTisk and pass it to the Core printing routines together with the selected document. When
''' the email option is ticked, a PDF is created after printing and mailed. Uklid is called on the
''' table whenever the form closes.
''' </summary>
Public Class Tisk_Rozvoz : Inherits Ixleza.Controls.IForm
    Dim ID As Integer

    Dim aktualniFaktura As String
    Dim vybranaFaktura As String
    Dim PrijemkyCol As New Collection
    Dim FakturyCol As New List(Of String)

    '2013-10-03 Pridano Print Group
    Dim iPrintGroup As Integer = -1
    ''' <summary>
    ''' Built once in the constructor; every print, preview and email uses its DejIdTisk, and Uklid
    ''' is called on it when closing.
    ''' </summary>
    Dim vazebni_tabulka As PRINT_vazebni_tabulka

    Dim ListID As List(Of Integer)
    Dim iIDDruhDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy = -1

    Public Sub New(ByVal p_ListID As List(Of Integer))

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Me.DialogResult = DialogResult.None

        Me.ListID = p_ListID '2014-02-11
        Me.vazebni_tabulka = New PRINT_vazebni_tabulka(Me.ListID)

        'nactu defaultni skupinu pro tisk rozvozu
        Dim iTiskovaSkupina As Integer = 2100
        ' Kept so the email subject and body lookups use the same group that filled CboDokument.
        Me.iPrintGroup = iTiskovaSkupina

        ' Must run before the printer lookup below, which reads the selected document to find its
        ' stored printer.
        Core.Printing.UI.GetList_AvailableDocs2(iTiskovaSkupina, Me.CboDokument)
        Try
            ' If no document is selected or its setting cannot be read, the catch fills the
            ' printer list with an empty printer name instead.
            Core.Printing.UI.GetList_Printers(Me.CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.Default) 'DefaultPrinter
        Catch
            Core.Printing.UI.GetList_Printers(Me.CboTiskarna, "", Core.Enums.PrinterUseTCPServer.Default)
        End Try

    End Sub

    Private Sub sendMail(ByVal idTisk As Integer)
        Dim NazevSouboru As New System.Text.StringBuilder
        Dim StrPath As New System.Text.StringBuilder
        ' The returned path string is the attachment passed to sendmail. Afterwards it is split on
        ' ';' and each existing file is deleted. A failed delete is ignored so the remaining files
        ' are still tried.
        NazevSouboru.Append(Core.Printing.Print.CreatePDF(Me.CboDokument.SelectedItem.DataValue, idTisk.ToString, "", "", "", "", Core.Printing.Enums.QryType.Rozvoz_Transfer, "Prikaz_k_jizde"))
        StrPath.Append(NazevSouboru)
        Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, Me.txtEmailAdress.Text, Core.Setting.SettingForPrint.Subject(Me.iPrintGroup), Core.Setting.SettingForPrint.EmailBody(Me.iPrintGroup), StrPath.ToString, False)
        Dim Soubory() As String = StrPath.ToString.Split(";"c)
        For Each Soubor As String In Soubory
            Try
                If System.IO.File.Exists(Soubor) Then
                    System.IO.File.Delete(Soubor)
                End If
            Catch
            End Try
        Next
    End Sub


    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Me.Print()
    End Sub

    Private Sub Print()
        Dim idTisk As Integer
        idTisk = Me.vazebni_tabulka.DejIdTisk()
        ' Blocks only when email is ticked and the address is blank after trimming; appending ""
        ' turns Nothing into an empty string. DejIdTisk has already been called at this point.
        If String.IsNullOrEmpty(Trim(Me.txtEmailAdress.Text & "")) And Me.chkSendByEmail.Checked Then
            MsgBox("Je nutné vyplnit emailovou adresu.", MsgBoxStyle.Exclamation)
            ' Keeping DialogResult at None leaves the dialog open so the address can be entered.
            Me.DialogResult = DialogResult.None
        Else
            ' Prints the chosen number of copies on the selected printer's value before any email
            ' is sent.
            Call Core.Printing.Print.Print(Me.CboDokument.SelectedItem.DataValue, "Prikaz k jizde", idTisk.ToString, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, Me.CboTiskarna.SelectedItem.DataValue, Me.nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.Default)

            If Me.chkSendByEmail.Checked Then
                Me.sendMail(idTisk)
            End If
            Me.DialogResult = DialogResult.OK
            Me.Close()

        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.vazebni_tabulka.Uklid()
        Me.Close()
    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            Dim idTisk As Integer = Me.vazebni_tabulka.DejIdTisk()
            ' Preview passes the printer's display text, not its data value. Any error is shown in
            ' a message box.
            Core.Printing.Print.NahledTisk(Me.CboDokument.SelectedItem.DataValue, idTisk.ToString, "", "", "", "", Me.CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Rozvoz_Transfer, "Prikaz k jizde")
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub lvFaktury_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs)
        Me.vybranaFaktura = Core.NETCore.Doklady.Vydane.Doklad.IDDokladu(e.SelectedItems.First.Value)
    End Sub

    Private Sub CboDokument_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        ' Opens the report settings editor for the currently selected document.
        Call Core.Printing.UI.EditReportSeting(Me.CboDokument.SelectedItem.DataValue)
    End Sub

    Private Sub Tisk_Rozvoz_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close path, including the close after a successful print.
        Me.vazebni_tabulka.Uklid()
    End Sub
End Class
