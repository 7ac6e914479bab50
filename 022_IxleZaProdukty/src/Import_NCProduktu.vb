' Form that imports fixed product purchase prices from a file opened through CtlDataSource1. Its
' columns are offered in four mapping combos, and the user picks either one supplier for all rows
' or a column of supplier shortcuts. Start validates the choices, sets Started and runs StartTHR.
' StartTHR reads every row on the UI thread, resolves supplier, group and product IDs, and assigns
' prices above zero. The Started and Stopped flags are shared with the button handlers, and
' SetTlacitka derives the enabled controls from them.
Imports Ixleza.Controls
Public Class Import_NCProduktu
    Inherits Ixleza.Controls.IForm

    Private Loaded As Boolean = False
    ''' <summary>
    ''' True from a validated start until the row loop ends or fails; it blocks a second start and
    ''' drives SetTlacitka.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and polled once per row; because the loop runs on the UI thread, the
    ''' click is only processed inside the DoEvents call in SetProgress.
    ''' </summary>
    Private Stopped As Boolean = False

    Public Sub New()
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Start later rejects a selected supplier whose DataValue is negative.
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)
        Loaded = True
        ' Hides the progress display and sets the initial enabled state before any import.
        SetProgress()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Each source column name becomes both the text and the value of an item in all four combos,
    ''' and StartTHR reads row fields by that DisplayText; after the first column the first item
    ''' stays selected, while with no columns the combos stay empty and Start refuses to run.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cboZkratkaDodavatele.Items.Clear()
        cboCena.Items.Clear()

        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cboZkratkaDodavatele.Items.Clear()
        cboCena.Items.Clear()

        Dim Nazev As String
        For Each Nazev In Cols
            cbo_CisloSkupiny.Items.Add(Nazev, Nazev)
            cbo_CisloSkupiny.SelectedIndex = 0

            cbo_Vyrobce.Items.Add(Nazev, Nazev)
            cbo_Vyrobce.SelectedIndex = 0

            cboZkratkaDodavatele.Items.Add(Nazev, Nazev)
            cboZkratkaDodavatele.SelectedIndex = 0

            cboCena.Items.Add(Nazev, Nazev)
            cboCena.SelectedIndex = 0
        Next
    End Sub

    Private Sub Start()
        ' Each failed check shows a message and returns before Started is touched, so the form
        ' stays ready for another attempt.
        If cboCena.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrána nákupní cena", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If optPodleZkratky.Checked AndAlso cboZkratkaDodavatele.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrána zkratka dodavatela.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If optJedenDodavatel.Checked Then
            If cboDodavatel.SelectedItem Is Nothing Then
                Ixleza.Controls.UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If

            ' A negative DataValue counts as no supplier chosen.
            If cboDodavatel.SelectedItem.DataValue < 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If

        End If

        If cbo_CisloSkupiny.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(842), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If cbo_Vyrobce.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        ' Started is set before StartTHR so SetTlacitka locks the inputs and enables only Stop
        ' while rows are read.
        Started = True
        Call SetTlacitka()
        Call StartTHR()
    End Sub

    Private Sub StartTHR()
        Try
            ' The session is opened before reading, and the Finally below ends it even when a row
            ' throws or the user stops.
            Dim idImport As Integer = Core.NETCore.Import.ImportSessions.CreateSession("Import pevných nákupních cen produktů", "", CtlDataSource1.File)

            Dim CisloSkupiny As String = ""
            Dim cislovyrobce As String = ""
            Dim ZkratkaDodavatele As String = ""
            Dim cena As Double = 0
            Dim Cnt As Integer = 0
            Dim Cnt_All As Integer = 0

            ' Reopening makes the read start again from the first row.
            CtlDataSource1.Reopen()
            Try
            While CtlDataSource1.Data.Read

                ' A stop clears both flags and leaves the loop, but the Finally still closes the
                ' source and ends the session.
                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit While
                End If

                ' Appending an empty string gives Trim a String to work on.
                CisloSkupiny = Trim(CtlDataSource1.Data.Item(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                cislovyrobce = Trim(CtlDataSource1.Data.Item(cbo_Vyrobce.SelectedItem.DisplayText) & "")

                If optPodleZkratky.Checked Then
                    ' Only read in shortcut mode; in single-supplier mode ZkratkaDodavatele keeps
                    ' its initial empty value.
                    ZkratkaDodavatele = Trim(CtlDataSource1.Data.Item(cboZkratkaDodavatele.SelectedItem.DisplayText) & "")
                End If


                ' Rows whose converted price is not above zero are skipped silently but are still
                ' counted in the progress.
                cena = Core.NETCore.Database.cSysnum(Trim(CtlDataSource1.Data.Item(cboCena.SelectedItem.DisplayText) & ""))

                ' každé data
                If cena > 0 Then
                    ' Any supplier, group or product ID of zero or less skips the row without a
                    ' message.
                    Dim idDodavatel As Integer = -1

                    If optJedenDodavatel.Checked Then
                        idDodavatel = cboDodavatel.SelectedItem.DataValue
                    Else
                        ' In shortcut mode the supplier is looked up separately for every row.
                        idDodavatel = Core.NETCore.Partneri.UI.FindBySupplierShortcut(ZkratkaDodavatele)
                    End If

                    If idDodavatel > 0 Then
                        ' existuje dodavatel?
                        Dim idSkupina As Integer = Core.NETCore.Produkty.Skupina.GetID(CisloSkupiny, cislovyrobce)

                        If idSkupina > 0 Then
                            Dim idProdukt As Integer = Core.NETCore.Produkty.Produkt.GetID(idSkupina, idDodavatel, True)

                            ' The product is resolved from the group found by group number and
                            ' manufacturer, together with the supplier.
                            If idProdukt > 0 Then
                                ' máme ID produktu, přiřadíme cenu
                                Core.NETCore.Ceny.Nakupni.Produktove.NakupniCena(idProdukt) = cena
                            End If
                        End If

                    End If

                End If

                ' progress
                Call SetProgress(CtlDataSource1.DataRowsCount, Cnt_All, "Probíhá import položky " & Cnt_All & " z " & CtlDataSource1.DataRowsCount & "...")
                ' The counter is increased after reporting, so with 3 rows the bar shows 0, 1 and
                ' 2 of 3.
                Cnt_All += 1
            End While
            Finally
                ' Runs on normal end, on stop and on a read error, which then passes to the outer
                ' Catch.
                CtlDataSource1.Close()

                ' konec
                Call Core.NETCore.Import.ImportSessions.EndSession(idImport, "")
            End Try
            ' Resets the state after normal completion; the Catch below does the same, so the
            ' buttons are enabled again after an error.
            Started = False
            Stopped = False
            Call SetProgress()
            System.Windows.Forms.Application.DoEvents()
            Call SetTlacitka()

        Catch ex As Exception
            ' Errors from creating the session, reading rows or the lookups are reported here, and
            ' the import ends.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Started = False
            Stopped = False
            Call SetProgress()
            Call SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' The overload without arguments hides the bar and the label when no import is running.
    ''' </summary>
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True

        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        ' Repaints the bar and label and lets a pending Stop click set Stopped before the next
        ' row.
        System.Windows.Forms.Application.DoEvents()
    End Sub


    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' Ignores clicks while an import is already running.
        If Not Started Then
            Call Start()
        End If
    End Sub
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag; the loop notices it at the next row.
        Stopped = True
    End Sub

    ''' <summary>
    ''' Sets two independent things: the controls that depend on the run state, and the supplier
    ''' input that depends on the chosen mode.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            gbImportedData.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            gbImportedData.Enabled = True
            btnStop.Enabled = False
        End If

        ' Exactly one supplier input is enabled, matching the one StartTHR reads.
        If optJedenDodavatel.Checked Then
            cboDodavatel.Enabled = True
            cboZkratkaDodavatele.Enabled = False
        Else
            cboDodavatel.Enabled = False
            cboZkratkaDodavatele.Enabled = True
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            ' Find reloads the list with the picked supplier selected, Refresh reloads it keeping
            ' the current one, and Edit opens the current partner. With nothing selected, Refresh
            ' and Edit throw, and the exception goes to the handler.
            If e.Button.Key = "Find" Then
                Dim id As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If id > 0 Then
                    Call Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, id, True, True)
                End If
            ElseIf e.Button.Key = "Refresh" Then
                Call Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, cboDodavatel.SelectedItem.DataValue, True, True)
            ElseIf e.Button.Key = "Edit" Then
                Call Core.NETCore.Partneri.Partner.GetNew.Open(cboDodavatel.SelectedItem.DataValue)
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub optPodleZkratky_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPodleZkratky.CheckedChanged
        ' Both option handlers re-run SetTlacitka so the enabled supplier input follows the
        ' selected mode.
        Call SetTlacitka()
    End Sub

    Private Sub optJedenDodavatel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optJedenDodavatel.CheckedChanged
        Call SetTlacitka()
    End Sub
End Class
