' Button handlers and layout logic for the export form. The Settings button opens the settings
' dialog that matches the export type chosen in cboExportType. Start checks the input with Verify,
' then starts the background worker bg, and Stop cancels it. Both then call SetTlacitkaRun, which
' sizes the form and sets the Start/Stop buttons from bg's state. SetTlacitka sets which controls
' are visible or enabled from the active tab and the chosen export type, and the Start button
' itself goes through SetTlacitkoStart.
Imports System.Linq
Imports System.Windows.Forms
Imports System.Reflection
Imports IxleZa.EDI.Export
Imports Core.Login.Data
Imports Core.NETCore
Imports Core.NETCore.ThreadProcessing
Imports Core.NETCore.UI

Partial Public Class FrmExport
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Each branch creates a modal settings dialog, waits for it to close, then disposes it, so no
    ''' dialog instance lives past one click.
    ''' </summary>
    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        Try
            ' If no item is selected, reading DataValue throws, and the Catch below passes the
            ' error to ErrorHandler instead of opening a dialog.
            Dim myType As ExportType = cboExportType.SelectedItem.DataValue
            If myType = ExportType.MKSoftVydaneDokladyXML Then
                Dim [set] As New setMKSoftVydane
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.MKSoftPrijateDodaciListyXML Then
                Dim [set] As New setMKSOFT_PDL
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.PohodaPrijateDokladyXML OrElse myType = ExportType.PohodaPrijateDokladySkXML Then
                ' The Slovak variant shares the Czech received-documents settings, because the
                ' dialog is always built with PohodaPrijateDokladyXML even when
                ' PohodaPrijateDokladySkXML is selected.
                Dim [set] As New setPohoda(ExportType.PohodaPrijateDokladyXML)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.PohodaVydaneDokladyXML OrElse myType = ExportType.PohodaVydaneDokladySkXML Then
                ' The same applies here: PohodaVydaneDokladySkXML opens the dialog for
                ' PohodaVydaneDokladyXML.
                Dim [set] As New setPohoda(ExportType.PohodaVydaneDokladyXML)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.PohodaVydaneParagonyXML Then
                Dim [set] As New setPohoda(ExportType.PohodaVydaneParagonyXML)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.MoneyVydaneFakturyXML Then
                Dim [set] As New setMoney(ExportType.MoneyVydaneFakturyXML)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.MoneyPrijateFakturyXML Then
                Dim [set] As New setMoney(ExportType.MoneyPrijateFakturyXML)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.MoneyVydaneParagonyXML Then
                Dim [set] As New setMoney(ExportType.MoneyVydaneParagonyXML)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.HeliosOrange Then
                ' The general export types (HeliosOrange, MoneyS3, MoneyS4, Caesar, Pohoda,
                ' Symfonia, Universal) all use the one setExport dialog and pass their own type to
                ' it.
                Dim [set] As New setExport(ExportType.HeliosOrange)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.MoneyS3 Then
                Dim [set] As New setExport(ExportType.MoneyS3)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.MoneyS4 Then
                Dim [set] As New setExport(ExportType.MoneyS4)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.Caesar Then
                Dim [set] As New setExport(ExportType.Caesar)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.Pohoda Then
                Dim [set] As New setExport(ExportType.Pohoda)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.Symfonia Then
                Dim [set] As New setExport(ExportType.Symfonia)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.Universal Then
                Dim [set] As New setExport(ExportType.Universal)
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.SymfoniaVydaneDokladyCSV Then
                Dim [set] As New setSymfonia
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.SymfoniaPrijateDokladyCSV Then
                Dim [set] As New setSymfoniaPrijate
                [set].ShowDialog()
                [set].Dispose()
            ElseIf myType = ExportType.DPHKH1 Then

            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub btnStart_Click(sender As System.Object, e As System.EventArgs) Handles btnStart.Click
        ' When Verify returns False, it has already shown a message, and nothing is started.
        If Not Verify() Then Return
        bg.Start()
        ' This runs after bg.Start, so the layout follows whatever state the worker reports at
        ' that moment.
        SetTlacitkaRun()
    End Sub
    Private Sub btnStop_Click(sender As System.Object, e As System.EventArgs) Handles btnStop.Click
        ' After Cancel, SetTlacitkaRun sees CancelPending and, if the worker is still busy, puts
        ' back the compact layout right away.
        bg.Cancel()
        SetTlacitkaRun()
    End Sub

    Private Sub formControls_ValueChanged(sender As Object, e As EventArgs)
        ' Clearing the chosen file means that, for file-based export types, Verify will block
        ' Start until a file is picked again.
        txtFile.Text = ""
    End Sub

    ''' <summary>
    ''' Sets control states for the active tab. When no tab is active, it falls back to the
    ''' accounting tab.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            Dim TabowActive As String = ""
            If IsNothing(tbcExportType.ActiveTab) Then
                TabowActive = "AccTab"
            Else
                TabowActive = tbcExportType.ActiveTab.Key
            End If

            Select Case TabowActive
                Case "AccTab"  'Účetnictví --> DEFAULT
                    ' Defaults for the accounting tab are set first, and the export-type branches
                    ' below only switch off what does not apply.
                    btnSettings.Enabled = True
                    gbTypDokumentu.Visible = True
                    gpTypDoc.Visible = False
                    gbPodleData.Enabled = True
                    btnSelectFile.Enabled = True
                    chkZamknoutDoklady.Visible = True
                    Dim myType As ExportType = cboExportType.SelectedItem.DataValue
                    If myType = ExportType.MKSoftVydaneDokladyXML Then
                        gbTypDokumentu.Visible = False
                    ElseIf myType = ExportType.MKSoftPrijateDodaciListyXML Then
                        gbTypDokumentu.Visible = False
                    ElseIf myType = ExportType.PohodaVydaneParagonyXML OrElse myType = ExportType.PohodaPrijateDokladyXML OrElse
                           myType = ExportType.PohodaPrijateDokladySkXML Then
                        gbTypDokumentu.Visible = False
                    ElseIf myType = ExportType.PohodaVydaneDokladyXML OrElse myType = ExportType.PohodaVydaneDokladySkXML Then
                        gbTypDokumentu.Visible = False
                    ElseIf myType = ExportType.MoneyPrijateFakturyXML OrElse myType = ExportType.MoneyVydaneFakturyXML Then

                    ElseIf myType = ExportType.MoneyVydaneParagonyXML Then
                        gbTypDokumentu.Visible = False
                    ElseIf myType = ExportType.HeliosOrange OrElse myType = ExportType.MoneyS4 OrElse myType = ExportType.MoneyS3 OrElse
                           myType = ExportType.Universal OrElse myType = ExportType.Pohoda OrElse myType = ExportType.Caesar OrElse
                           myType = ExportType.Symfonia Then
                        ' For the general export types, the document-type group gpTypDoc and the
                        ' preview button are shown and file selection is disabled. Verify skips
                        ' the file check for this same set of types.
                        gbTypDokumentu.Visible = False
                        gpTypDoc.Visible = True
                        btnSelectFile.Enabled = False
                        btnNahled.Visible = True
                    ElseIf myType = ExportType.SymfoniaVydaneDokladyCSV Then
                        gbTypDokumentu.Visible = False
                    ElseIf myType = ExportType.SymfoniaPrijateDokladyCSV Then
                        gbTypDokumentu.Visible = False
                    ElseIf myType = ExportType.CaesarVydPrijEX3 Then
                        btnSettings.Enabled = False
                        gbTypDokumentu.Visible = False
                    Else
                        ' Any other export type turns off settings, document-type options and date
                        ' filtering, but Start stays enabled below.
                        btnSettings.Enabled = False
                        gbTypDokumentu.Visible = False
                        gpTypDoc.Visible = False
                        gbPodleData.Enabled = False
                    End If

                    ' On this tab, SetTlacitkoStart enables Start only if SelectedTab is TAXDOC.
                    SetTlacitkoStart(True)
                    btnStop.Enabled = False
                    btnNahled.Enabled = True

                    'Cenový rozdíl
                Case "PriceTab"
                    chkZamknoutDoklady.Visible = False

                    ' On the price-difference tab, Start stays disabled. Customer and preview
                    ' controls depend on whether cmbCustomer has any items.
                    SetTlacitkoStart(False)
                    btnStop.Enabled = False

                    If cmbCustomer.Items.Count > 0 Then
                        cmbCustomer.Enabled = True
                        btnDeleteCustomer.Enabled = True
                        btnNahled.Enabled = True
                    Else
                        cmbCustomer.Enabled = False
                        btnDeleteCustomer.Enabled = False
                        btnStop.Enabled = False
                        btnNahled.Enabled = False
                    End If
            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Start follows value only on the TAXDOC tab. On PRICEL it is always disabled, and on any
    ''' other tab it is left unchanged.
    ''' </summary>
    Private Sub SetTlacitkoStart(ByVal value As Boolean)
        Select Case SelectedTab
            Case FormTABS.TAXDOC
                btnStart.Enabled = value
            Case FormTABS.PRICEL
                btnStart.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Sets the running or idle layout. A missing worker counts as idle.
    ''' </summary>
    Private Sub SetTlacitkaRun()
        Try
            If Not bg Is Nothing Then
                If bg.IsWorking Then
                    SetTlacitkoStart(False)
                    Panel1.Enabled = False
                    ' While the worker runs, the form grows from 423 to 560 pixels high so that
                    ' Panel2 shows, and Panel1 is locked so the settings cannot change during the
                    ' export.
                    Me.Size = New Size(776, 560)
                    Panel2.Visible = True

                    ' If a cancel is pending, the form goes straight back to the 423-pixel idle
                    ' layout and unlocks Panel1, even though the worker is still reported as
                    ' working.
                    If bg.CancelPending Then
                        Me.Size = New System.Drawing.Size(776, 423)
                        Panel2.Visible = False
                        Panel1.Enabled = True
                        SetTlacitkoStart(True)
                        btnStop.Enabled = False
                    Else
                        btnStop.Enabled = True
                    End If

                Else
                    ' Idle layout: the form is 423 pixels high, Panel2 and the info panel are
                    ' hidden, and Start follows the current tab.
                    Me.Size = New Size(776, 423)
                    Panel2.Visible = False
                    SetTlacitkoStart(True)
                    btnStop.Enabled = False
                    IxlezaInfoPanel1.Visible = False
                End If
            Else
                Me.Size = New Size(776, 423)
                Panel2.Visible = False
                SetTlacitkoStart(True)
                btnStop.Enabled = False
                IxlezaInfoPanel1.Visible = False
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the export may start. Only the file-based export types need a non-blank
    ''' path in txtFile.
    ''' </summary>
    Private Function Verify() As Boolean
        Try
            Select Case cboExportType.SelectedItem.DataValue
                Case ExportType.HeliosOrange, ExportType.MoneyS4, ExportType.MoneyS3, ExportType.Universal, ExportType.Caesar, ExportType.Pohoda,
                     ExportType.Symfonia
                    'žádná kontrola
                Case Else
                    ' Trim means a path made only of spaces counts as missing.
                    If Trim(txtFile.Text).Length = 0 Then
                        Ixleza.Controls.UI.MsgboxTranslated(Translator.Key(K.NovySablonSelectFile), MsgBoxStyle.Information)
                        Return False
                    End If
            End Select
            Return True
        Catch
            ' Any exception, such as having no export type selected, is treated as failed
            ' validation and stops the start without a message.
            Return False
        End Try
    End Function

End Class
