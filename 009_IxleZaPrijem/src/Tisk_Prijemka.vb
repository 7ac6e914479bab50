' Lets the user print or email the receipts that belong to a given ID. The constructor stores the
' kind of ID and the ID itself. Nacist then fills the document and printer lists and resolves that
' ID into PrijemkyCol, the receipt IDs that Print and the preview act on. Nacist must run before
' Print or the preview, since until then PrijemkyCol is empty and nothing is printed or sent.
' Choosing a document reloads its saved copy count and printer.
Imports Ixleza
Imports Ixleza.Controls
Imports Core
Imports Core.CurrentConnection
Imports Core.Printing
Imports Core.NETCore


Public Class Tisk_Prijemka
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Print group used for the document list and for the email subject and body lookups.
    ''' </summary>
    Public Const PrintGroup As Integer = 701
    Private ID As Integer
    Private iTypID As TypID
    ''' <summary>
    ''' Receipt IDs to act on; a VB Collection is 1-based, so the loops run from 1 to Count.
    ''' </summary>
    Private PrijemkyCol As New Collection

    ''' <summary>
    ''' Tells Nacist how to turn ID into receipts: a receipt ID is used as is, while an invoice or
    ''' delivery note ID is expanded into its receipts.
    ''' </summary>
    Public Enum TypID As Integer
        Prijemka = 1
        Faktura = 2
        DodaciList = 3
    End Enum

    Public Sub New(ByVal TypID As TypID, ByVal ID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iTypID = TypID
        Me.ID = ID

    End Sub

    Public Sub Nacist()

        Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument)
        Try
            ' If no document is selected or it has no saved setting, the exception falls back to
            ' the printer list with an empty default.
            Printing.UI.GetList_Printers(Me.CboTiskarna, Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)
        Catch
            Printing.UI.GetList_Printers(Me.CboTiskarna, "")
        End Try

        PrijemkyCol.Clear()

        Select Case iTypID
            Case TypID.Prijemka
                PrijemkyCol.Add(ID)
            Case TypID.Faktura
                ' Replaces the collection object rather than filling it, so the Clear above only
                ' matters for the Prijemka case.
                PrijemkyCol = Doklady.Prijate.Doklad.GetListPrijemky(ID)
            Case TypID.DodaciList
                PrijemkyCol = Doklady.Prijate.DodaciList.GetListPrijemky(ID)
        End Select

        lblPocet.Text = PrijemkyCol.Count
    End Sub

    Public Sub Print()
        ' Printing and emailing are independent, so with this box checked only the email part can
        ' run.
        If Not ChkNetiskDoklad.Checked() Then
            For i As Integer = 1 To PrijemkyCol.Count
                ' Each receipt is a separate print job, sent with the chosen printer and copy
                ' count.
                Printing.Print.Print(CboDokument.SelectedItem.DataValue, Translator.LocalizedString(1406), PrijemkyCol(i), , , , , CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value)
            Next
        End If
        ' Appending an empty string turns a Nothing text into "" before Trim.
        If chkSendByEmail.Checked And Not Trim(txtEmailAdress.Text & "") = "" Then
            Dim NazevPDF As String = ""
            ' One PDF per receipt in the list, joined by ';' as sendmail takes its attachments.
            For i As Integer = 1 To PrijemkyCol.Count
                NazevPDF &= Printing.Print.CreatePDF(CboDokument.SelectedItem.DataValue, PrijemkyCol(i), , , , , Printing.Enums.QryType.Cislo_Faktury, "Příjemka " & Warehouse.Prijemka.Cislo(PrijemkyCol(i)) & " ") & ";"
            Next
            Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, txtEmailAdress.Text, Setting.SettingForPrint.Subject(PrintGroup), Setting.SettingForPrint.EmailBody(PrintGroup), NazevPDF)
            Try
                ' The PDFs are only needed for the attachment. Failure to delete them is ignored so
                ' it cannot abort Print.
                For Each Soubor As String In Split(NazevPDF, ";")
                    If System.IO.File.Exists(Soubor) Then System.IO.File.Delete(Soubor)
                Next
            Catch
            End Try
        End If
    End Sub

    Private Sub BtnTisk_Click(sender As Object, e As System.EventArgs) Handles BtnTisk.Click
        Print()
    End Sub

    Private Sub CboDokument_ValueChanged(sender As Object, e As System.EventArgs) Handles CboDokument.ValueChanged
        ' Any error, such as a missing saved setting for the document, is swallowed so changing
        ' the document never raises.
        Try
            Dim ts As Core.Shared.Setting.Structures.PrintDocumentSetting
            ts = Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            nm_Kopie.Value = ts.Copies
            Set_Printer(ts.Printer)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Matches by display text; if no printer matches, the current selection stays.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        For i As Integer = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items.Item(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
    Private Sub BtnNahled_Click(sender As System.Object, e As System.EventArgs) Handles BtnNahled.Click
        Try
            If PrijemkyCol.Count >= 1 Then
                ' The preview shows only the first receipt, even when several are listed.
                Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, PrijemkyCol(1), , , , , CboTiskarna.SelectedItem.DisplayText, , "Skladova prijemka")

            End If
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Private Sub BtnSeting_Click(sender As Object, e As System.EventArgs) Handles BtnSeting.Click
        Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub

    Private Sub Tisk_Prijemka_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Empties the list so that Print does nothing until Nacist runs again.
        PrijemkyCol.Clear()
    End Sub

End Class
