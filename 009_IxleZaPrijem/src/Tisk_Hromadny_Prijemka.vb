' Prints a batch of received documents one after another on a background worker. Nacist must run
' first: it fills the report and printer choices and adds one list row per ID, keyed by the ID,
' with a status text. Print copies the chosen report, printer and copy count into fields and hands
' the ID list to bg_DoWork, which turns each ID into receipt IDs according to iTypID and prints
' them. Progress comes back through bg_ProgressChanged, which updates the row named by
' aktualniFaktura and the progress bar. setTlacitka is where button states and row status texts
' are switched.
Imports InterfaceDefinition
Imports Core.Ciselniky
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Doklady
Imports Core.Security
Imports System.Linq
Imports Core.NETCore.Enums
Imports System.ComponentModel
Imports System.Threading

Public Class Tisk_Hromadny_Prijemka
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Decides how a listed ID becomes receipts to print: Prijemka prints the ID itself, while
    ''' Faktura and DodaciList look up their linked receipts.
    ''' </summary>
    Public Enum TypID
        Prijemka = 1
        Faktura = 2
        DodaciList = 3
    End Enum

    ''' <summary>
    ''' Report group passed to GetList_AvailableDocs, so only reports of this group are offered.
    ''' </summary>
    Public Const PrintGroup As Integer = 701
    Private ID As Integer
    ''' <summary>
    ''' Written by the worker thread before each ID is processed and read by bg_ProgressChanged on
    ''' the UI thread to find the row to update.
    ''' </summary>
    Private aktualniFaktura As String
    Private vybranaFaktura As String
    Private iTypID As TypID
    ''' <summary>
    ''' Filled on the UI thread in Print, so the worker never reads the combo boxes or the numeric
    ''' field.
    ''' </summary>
    Private tiskDokument As Object
    Private tiskTiskarna As Object
    Private tiskKopie As Object
    ''' <summary>
    ''' Receipt IDs for the currently selected row, used only by the preview; the worker keeps its
    ''' own local collection.
    ''' </summary>
    Dim PrijemkyCol As New Collection
    Dim FakturyCol As New List(Of String)

    ''' <summary>
    ''' The worker is created here rather than by the designer; its events are wired through the
    ''' WithEvents field bg.
    ''' </summary>
    Public Sub New(ByVal TypID As TypID, ByVal FakturyCol As List(Of String))
        InitializeComponent()
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Me.iTypID = TypID
        Me.FakturyCol = FakturyCol
        Me.bg = New BackgroundWorker
        bg.WorkerReportsProgress = True
        bg.WorkerSupportsCancellation = True
    End Sub
    Public Sub Nacist()
        Printing.UI.GetList_AvailableDocs(PrintGroup, Me.CboDokument, -1, False, True)
        ' If the selected report has no stored printer setting, or the lookup fails for any
        ' reason, the printer list is filled with an empty default instead.
        Try
            Printing.UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue).Printer)
        Catch
            Printing.UI.GetList_Printers(CboTiskarna, "")
        End Try


        For Each zaznam As String In FakturyCol
            ' Rows are keyed by the ID passed through CInt, so "007" becomes key "7"; a
            ' non-numeric entry throws here.
            Dim item As Infragistics.Win.UltraWinListView.UltraListViewItem = Me.lvFaktury.Items.Add(CStr(CInt(zaznam)), NETCore.Doklady.Prijate.Doklad.CisloDokladu(CInt(zaznam)))
            item.SubItems(1).Value = NETCore.Doklady.Prijate.Doklad.CisloInterni(CInt(zaznam))
            item.SubItems(2).Value = NETCore.Partneri.Partner.Nazev(NETCore.Doklady.Prijate.Doklad.IDDodavatel(CInt(zaznam)))
            item.SubItems(0).Value = "Pripraven"
        Next
        setTlacitka("", StavTisku.PoNacteni)
    End Sub

    ''' <summary>
    ''' Must run after Nacist and only while bg is idle, because RunWorkerAsync throws if the worker
    ''' is busy; BtnTisk_Click disables the buttons before calling it.
    ''' </summary>
    Public Sub Print()
        tiskDokument = Me.CboDokument.SelectedItem.DataValue
        tiskTiskarna = Me.CboTiskarna.SelectedItem.DataValue
        tiskKopie = Me.nm_Kopie.Value
        bg.RunWorkerAsync(Me.FakturyCol)
    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Printing.UI.EditReportSeting(Me.CboDokument.SelectedItem.DataValue)
    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        ' The preview shows only the first receipt of the selected row; with no selection, or a
        ' document without receipts, nothing happens.
        If Me.PrijemkyCol.Count = 0 Then Exit Sub
        Printing.Print.NahledTisk(Me.CboDokument.SelectedItem.DataValue, Me.PrijemkyCol.Item(1), "", "", "", "", Me.CboTiskarna.SelectedItem.DisplayText, Printing.Enums.QryType.ID, "Skladova prijemka")
    End Sub

    Private Sub lwFaktury_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lvFaktury.ItemSelectionChanged
        PrijemkyCol.Clear()
        If e.SelectedItems.Count = 0 Then Exit Sub
        Select Case iTypID
            Case TypID.Prijemka
                ' With several rows selected, only the last selected one is used.
                PrijemkyCol.Add(CInt(e.SelectedItems.Last.Key))
            Case TypID.Faktura
                PrijemkyCol = NETCore.Doklady.Prijate.Doklad.GetListPrijemky(e.SelectedItems.Last.Key)
            Case TypID.DodaciList
                PrijemkyCol = NETCore.Doklady.Prijate.DodaciList.GetListPrijemky(e.SelectedItems.Last.Key)

        End Select


    End Sub
    Public Enum StavTisku
        Pripraven = 1
        Tisk = 2
        Vytisknuto = 3
        TiskSestavy = 4
        PoNacteni = 5
        Dokonceno = 6
        TiskZrusen = 7
    End Enum


    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        setTlacitka("", StavTisku.TiskSestavy)
        Print()

    End Sub

    ''' <summary>
    ''' Disposes the worker together with the form.
    ''' </summary>
    Private Sub bg_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        bg.Dispose()
    End Sub

    Public WithEvents bg As BackgroundWorker
#Region "Tisk v pozadi"
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

        Dim PocetPolozek As Integer = FakturyCol.Count
        Dim AktualniPolozka As Integer = 0
        ' kroky is one percent of the item count, so AktualniPolozka / kroky gives the share done
        ' in percent: with 4 IDs kroky is 0.04 and the second ID reports 50.
        Dim kroky As Double = PocetPolozek / 100
        ' This local collection shadows the field, so the worker does not change what the preview
        ' uses.
        Dim PrijemkyCol As New Collection
        For Each ID As String In CType(e.Argument, List(Of String))
            AktualniPolozka += 1
            aktualniFaktura = ID
            PrijemkyCol.Clear()
            Select Case iTypID
                Case TypID.Prijemka
                    PrijemkyCol.Add(CInt(ID))
                Case TypID.Faktura
                    PrijemkyCol = NETCore.Doklady.Prijate.Doklad.GetListPrijemky(ID)
                Case TypID.DodaciList
                    PrijemkyCol = NETCore.Doklady.Prijate.DodaciList.GetListPrijemky(ID)

            End Select




            ' An ID with no receipts prints nothing and sends no progress, so its row keeps its
            ' previous status.
            For i = 1 To PrijemkyCol.Count
                ' Cancellation is checked before each receipt, so a receipt already sent to the
                ' printer finishes. Leaving here skips the final "Dokončeno" report, but
                ' RunWorkerCompleted still runs.
                If Not bg.CancellationPending Then
                    bg.ReportProgress(CInt(AktualniPolozka / kroky), "Tisk faktury " & AktualniPolozka & " z " & PocetPolozek)

                    Printing.Print.Print(tiskDokument, Translator.LocalizedString(1406), PrijemkyCol.Item(i), , , , , CurrentConnection.mdCurrent.User.UserName, tiskTiskarna, tiskKopie)
                    bg.ReportProgress(100, "Vytisknuto")
                    ' Pauses one second after each printed receipt.
                    Threading.Thread.Sleep(1000)

                Else
                    Exit Sub
                End If
            Next
        Next


        ' The final report carries text that bg_ProgressChanged matches, so it fills the bar
        ' without marking a row.
        bg.ReportProgress(100, "Dokončeno")
    End Sub

    Private Sub bg_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg.ProgressChanged

        ' The status strings act as message types: "Vytisknuto" only marks the row, any other text
        ' moves the bar, and every text except "Dokončeno" marks the row as printing.
        If e.UserState.ToString = "Vytisknuto" Then
            setTlacitka(aktualniFaktura, StavTisku.Vytisknuto)
        Else
            If e.UserState.ToString <> "Dokončeno" Then setTlacitka(aktualniFaktura, StavTisku.Tisk)
            Me.pbStavTisku.Value = e.ProgressPercentage
            Me.pbStavTisku.Text = e.UserState.ToString
        End If
        Me.lvFaktury.Refresh()

    End Sub
    ''' <summary>
    ''' index is the list view key and is read only for Tisk and Vytisknuto; the other states change
    ''' the whole form, and callers pass an empty string for them.
    ''' </summary>
    Private Sub setTlacitka(ByVal index As String, ByVal stav As StavTisku)


        Select Case stav
            Case StavTisku.Tisk
                Me.lvFaktury.Items.Item(index).SubItems(0).Value = "Tisk"
            Case StavTisku.Vytisknuto
                Me.lvFaktury.Items.Item(index).SubItems(0).Value = "Vytisknuto"
            Case StavTisku.TiskSestavy
                Me.pbStavTisku.Visible = True
                Me.lbStav.Visible = True
                Me.BtnTisk.Enabled = False
                Me.BtnNahled.Enabled = False
                Me.BtnStorno.Enabled = False
                Me.BtnZrusitTisk.Enabled = True
            Case StavTisku.PoNacteni
                Me.pbStavTisku.Visible = False
                Me.lbStav.Visible = False
                Me.BtnTisk.Enabled = True
                Me.BtnNahled.Enabled = True
                Me.BtnStorno.Enabled = True
                Me.BtnZrusitTisk.Enabled = False
            Case StavTisku.Dokonceno
                Me.BtnTisk.Enabled = False
                Me.BtnNahled.Enabled = False
                Me.BtnStorno.Enabled = True
                Me.BtnZrusitTisk.Enabled = False
                Me.BtnStorno.Focus()
            Case StavTisku.TiskZrusen
                For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lvFaktury.Items
                    ' Rows already printed keep their status; every other row, including ones
                    ' never reached, is marked as interrupted.
                    If item.SubItems(0).Value <> "Vytisknuto" Then
                        item.SubItems(0).Value = "Přerušeno"
                    End If


                Next
                Me.lvFaktury.Refresh()
                Me.pbStavTisku.Value = 0
                Me.pbStavTisku.Text = "Přerušeno"


        End Select


    End Sub
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        ' Runs after a normal end, after cancellation, or after an exception in DoWork. An
        ' exception from printing ends the whole batch, and its message is shown here.
        setTlacitka("", StavTisku.Dokonceno)
        If e.Error IsNot Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(e.Error.Message, MsgBoxStyle.Exclamation, Nothing, "")
        End If

    End Sub

    ''' <summary>
    ''' Rows and the bar are marked interrupted before the request is sent; the worker stops only at
    ''' its next check before a receipt.
    ''' </summary>
    Private Sub BtnZrusitTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZrusitTisk.Click
        setTlacitka("", StavTisku.TiskZrusen)
        bg.CancelAsync()

    End Sub
#End Region

    Private Sub BtnStorno_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Opens the settings of the selected report from the combo's editor button.
    ''' </summary>
    Private Sub CboDokument_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        Printing.UI.EditReportSeting(Me.CboDokument.SelectedItem.DataValue)

    End Sub


End Class
