' Runs the export chosen on the form inside the bg worker's DoWork and passes the exporters'
' progress, cancel checks and completion back to the form's controls. bg_DoWork reads the active
' tab and the selected export type. It then assigns a new exporter to one of the event-wired
' fields, or calls an export routine directly, and shows an error box when the returned result is
' unsuccessful. Exporter events reach Export_OnProgress and Export_WorkCompleted, which hand off
' to SetProgress and WorkCompleted; those two re-invoke themselves on the UI thread before they
' touch any control. OnCheckCancel is answered from bg.CancelPending, so a stop request takes
' effect only when an exporter polls it. btnNahled_Click builds a preview dialog from the same
' selections.
Imports Core.EDI
Imports Core.Shared
Imports Ixleza.Controls

Imports Infragistics.Win.UltraWinProgressBar

Imports IxleZa.EDI.Export

Imports Core.NETCore.Accounting.Config.Export

Partial Public Class FrmExport
    Inherits Ixleza.Controls.IForm

#Region "Definitions"
#End Region

#Region "Events"
#End Region

#Region "Procedures & Functions"

#Region "BackGround Worker"

    ''' <summary>
    ''' Runs off the UI thread, so every control read here must already hold its value before the
    ''' worker starts. Only the first matching branch runs; an export type or tab key with no branch
    ''' leaves the method doing nothing.
    ''' </summary>
    Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        ' Starts as an unsuccessful response with an empty description. The ProcessExport branches
        ' and the price tab never assign or read it; they report only through events.
        Dim result As IxleZa.EDI.Export.Export.ExportResponse = New Export.Export.ExportResponse(False, "")
        ' IsSK and the two Druh variables are written only by the Money invoice branches, from the
        ' optTypDokladu choice, and then passed into those exporters.
        Dim IsSK As Boolean = False
        ' Filled from cmbTypDoc1 and cmbZahranicni only in the ExportNew branches.
        Dim docTypeExportForm As DOC_TYPES_EXPORTFORM
        Dim foreignDocExportForm As EXPORT_FOREIGN_DOC

        ' Both start at Nedefinovan. An optTypDokladu value outside 0 to 3 leaves them there, with
        ' IsSK False.
        Dim DruhDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy = Core.NETCore.Doklady.Vydane.Enums.Druhy.Nedefinovan
        Dim DruhDokladu_npf As Core.NETCore.Doklady.Prijate.Enums.Druhy = Core.NETCore.Doklady.Prijate.Enums.Druhy.Nedefinovan


        ' With no active tab the accounting tab is assumed, so the accounting export runs by
        ' default.
        Dim ActiveTabKey As String = ""
        If IsNothing(tbcExportType.ActiveTab) Then
            ActiveTabKey = "AccTab"
        Else
            ActiveTabKey = tbcExportType.ActiveTab.Key
        End If

        ' Tab keys are matched as literal strings; renaming a tab key in the designer silently
        ' stops its export from running.
        Select Case ActiveTabKey
            Case "AccTab"
                ' The combo's DataValue is converted with CInt and then treated as an ExportType,
                ' so the item values must equal the enum's numeric values.
                Dim SelectedExportType As ExportType = CInt(cboExportType.SelectedItem.DataValue)

                'Export Vydane Dokladu do XML
                If SelectedExportType = ExportType.MKSoftVydaneDokladyXML Then

                    ' Assigning a new instance to this field before the call is what connects the
                    ' Handles clauses below, so progress, cancel and completion events from this
                    ' run reach the form. Calling a method on an unassigned field would fail.
                    MKSoftVFAInst = New Export.MKSoft.Export
                    result = MKSoftVFAInst.ExportVydaneDokladyToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                                    Me.dtmOd.DateTime, Me.dtmDo.DateTime,
                                                                    txtFile.Text)
                    ' Every branch that returns a response shows the description in a critical
                    ' message box on failure. Success produces no message here.
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If

                ElseIf SelectedExportType = ExportType.MKSoftPrijateDodaciListyXML Then


                    ' Called straight through the type path with no field assigned, so none of the
                    ' Handles clauses in this file receive events from this export. The same holds
                    ' for the Paragony and AlfaSoft branches below.
                    result = Export.MKSoft.Export.ExportPrijateDodaciListyToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                                                Me.dtmOd.DateTime, Me.dtmDo.DateTime,
                                                                                Me.txtFile.Text)
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If

                ElseIf SelectedExportType = ExportType.PohodaPrijateDokladyXML Then

                    ' The Predkontace and UcetniJednotka settings are looked up by this export
                    ' type. False selects the non-Sk variant; the Sk branch further down passes
                    ' True instead. chkZamknoutDoklady.Checked is forwarded, and the two trailing
                    ' empty strings are passed as given.
                    PohodaPFAInst = New Export.PohodaPFA.Export
                    result = PohodaPFAInst.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                       txtFile.Text,
                                                       Settings.Export.Pohoda.Shared.Predkontace(ExportType.PohodaPrijateDokladyXML),
                                                       Settings.Export.Pohoda.Shared.UcetniJednotka(ExportType.PohodaPrijateDokladyXML), False,
                                                       chkZamknoutDoklady.Checked, dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If

                ElseIf SelectedExportType = ExportType.PohodaVydaneDokladyXML Then

                    ' Same argument layout as the PohodaPFA call, with the settings keyed by
                    ' PohodaVydaneDokladyXML.
                    PohodaVFAInst = New Export.PohodaVFA.Export
                    result = PohodaVFAInst.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                       txtFile.Text,
                                                       Settings.Export.Pohoda.Shared.Predkontace(ExportType.PohodaVydaneDokladyXML),
                                                       Settings.Export.Pohoda.Shared.UcetniJednotka(ExportType.PohodaVydaneDokladyXML), False,
                                                       chkZamknoutDoklady.Checked, dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If
                ElseIf SelectedExportType = ExportType.PohodaVydaneParagonyXML Then

                    ' The argument order differs from the PohodaVFA call: the date range comes
                    ' before the file path, and neither a flag nor the lock checkbox is passed.
                    result = Export.PohodaParagonyVydane.Export.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                       dtmOd.DateTime, dtmDo.DateTime,
                                                       txtFile.Text,
                                                       Settings.Export.Pohoda.Shared.Predkontace(ExportType.PohodaVydaneParagonyXML),
                                                       Settings.Export.Pohoda.Shared.UcetniJednotka(ExportType.PohodaVydaneParagonyXML))
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If

                ElseIf SelectedExportType = ExportType.AlfaSoftVydaneDokladyCSV Then

                    ' Takes only the selected stredisko, the date range and the target file.
                    result = Export.AlfaSoft.Export.ExportToCSV(Me.cboStrediska.SelectedItem.DataValue,
                                                           dtmOd.DateTime, dtmDo.DateTime,
                                                           txtFile.Text)
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If

                ElseIf SelectedExportType = ExportType.MoneyVydaneFakturyXML Then

                    ' The option value decides two things. Even values give IsSK False and odd
                    ' values give True; 0 and 1 pick Faktura_vydana, while 2 and 3 pick
                    ' Dobropis_fa_vydana. For example, a value of 3 yields IsSK True with
                    ' Dobropis_fa_vydana.
                    Select Case Me.optTypDokladu.CheckedItem.DataValue
                        Case 0
                            IsSK = False
                            DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura_vydana
                        Case 1
                            IsSK = True
                            DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura_vydana
                        Case 2
                            IsSK = False
                            DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Dobropis_fa_vydana
                        Case 3
                            IsSK = True
                            DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Dobropis_fa_vydana
                    End Select

                    ' Receives the DruhDokladu and IsSK pair chosen just above, plus the date
                    ' range and two empty strings.
                    MoneyVFAInst = New Export.MoneyFakturyVydane.Export
                    result = MoneyVFAInst.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                           txtFile.Text,
                                                           DruhDokladu, IsSK,
                                                           dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If
                ElseIf SelectedExportType = ExportType.MoneyPrijateFakturyXML Then

                    ' Same 0 to 3 mapping as the issued-invoice branch, but it writes
                    ' DruhDokladu_npf with the Prijate enum members. For example, a value of 1
                    ' yields IsSK True with Faktura_prijata.
                    Select Case Me.optTypDokladu.CheckedItem.DataValue
                        Case 0
                            IsSK = False
                            DruhDokladu_npf = Core.NETCore.Doklady.Prijate.Enums.Druhy.Faktura_prijata
                        Case 1
                            IsSK = True
                            DruhDokladu_npf = Core.NETCore.Doklady.Prijate.Enums.Druhy.Faktura_prijata
                        Case 2
                            IsSK = False
                            DruhDokladu_npf = Core.NETCore.Doklady.Prijate.Enums.Druhy.Dobropis_fa_prijata
                        Case 3
                            IsSK = True
                            DruhDokladu_npf = Core.NETCore.Doklady.Prijate.Enums.Druhy.Dobropis_fa_prijata
                    End Select

                    ' Takes the Prijate enum value, so it cannot reuse DruhDokladu from the
                    ' issued-invoice branch.
                    MoneyPFAInst = New Export.MoneyFakturyPrijate.Export
                    result = MoneyPFAInst.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                       txtFile.Text,
                                                       DruhDokladu_npf, IsSK,
                                                       dtmOd.DateTime, dtmDo.DateTime, "", "")
                    ' As in the other export branches, the failure description is shown when the
                    ' result is unsuccessful.
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If
                ElseIf SelectedExportType = ExportType.MoneyVydaneParagonyXML Then

                    ' The document kind is fixed to Vydany_paragon and the flag to False, so
                    ' optTypDokladu has no effect on this export.
                    MoneyVPAInst = New Export.MoneyParagonyVydane.Export
                    result = MoneyVPAInst.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                       txtFile.Text,
                                                           Core.NETCore.Doklady.Vydane.Enums.Druhy.Vydany_paragon, False,
                                                           dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If
                ElseIf SelectedExportType = ExportType.PohodaVydaneDokladySkXML Then

                    ' Reuses the Predkontace and UcetniJednotka settings keyed by
                    ' PohodaVydaneDokladyXML and differs from that branch only by passing True.
                    ' Changing those settings therefore affects both branches.
                    PohodaVFAInst = New Export.PohodaVFA.Export
                    result = PohodaVFAInst.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                       txtFile.Text,
                                                       Settings.Export.Pohoda.Shared.Predkontace(ExportType.PohodaVydaneDokladyXML),
                                                       Settings.Export.Pohoda.Shared.UcetniJednotka(ExportType.PohodaVydaneDokladyXML), True,
                                                       chkZamknoutDoklady.Checked, dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If
                ElseIf SelectedExportType = ExportType.PohodaPrijateDokladySkXML Then
                    ' Mirrors the PohodaPrijateDokladyXML branch with the flag set to True,
                    ' reading the same settings keys.
                    PohodaPFAInst = New Export.PohodaPFA.Export
                    result = PohodaPFAInst.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                       txtFile.Text,
                                                       Settings.Export.Pohoda.Shared.Predkontace(ExportType.PohodaPrijateDokladyXML),
                                                       Settings.Export.Pohoda.Shared.UcetniJednotka(ExportType.PohodaPrijateDokladyXML), True,
                                                       chkZamknoutDoklady.Checked, dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If

                    'Export Vario Vydane Doklady do MDB
                ElseIf SelectedExportType = ExportType.VarioVydaneDokladyMDB Then

                    ' The document kind is fixed to Faktura_vydana; there is no per-run choice for
                    ' this export.
                    VarioVydaneInst = New Export.VarioVydane.Export
                    result = VarioVydaneInst.ExportToMDB(Me.cboStrediska.SelectedItem.DataValue,
                                                         txtFile.Text,
                                                         Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura_vydana,
                                                         dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If
                ElseIf SelectedExportType = ExportType.VarioPrijateDokladyMDB Then

                    ' The third argument is an empty string. UcetniJednotka is read from the
                    ' PohodaPrijateDokladyXML setting, and the lock checkbox is forwarded as in
                    ' the Pohoda branches.
                    VarioPrijateInst = New Export.VarioPrijate.Export
                    result = VarioPrijateInst.ExportToMDB(Me.cboStrediska.SelectedItem.DataValue,
                                                         txtFile.Text, "",
                                                         Settings.Export.Pohoda.Shared.UcetniJednotka(ExportType.PohodaPrijateDokladyXML), False,
                                                         chkZamknoutDoklady.Checked, dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If

                ElseIf SelectedExportType = ExportType.VarioUhradyVydaneDokladyMDB Then

                    ' Unlike the other branches, no stredisko is passed; only the file path and
                    ' the date range are used.
                    VarioUhradyInst = New Export.VarioUhrady.Export
                    result = VarioUhradyInst.ExportToMDB(txtFile.Text,
                                                         dtmOd.DateTime, dtmDo.DateTime)
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If
                    'Export Symfonia Vydane Doklady do CSV
                ElseIf SelectedExportType = ExportType.SymfoniaVydaneDokladyCSV Then

                    ' Its result is checked the same way as in the other instance-based branches,
                    ' and Faktura_vydana is passed as a fixed kind.
                    SymfoniaVydaneInst = New Export.SymfoniaVydane.Export
                    result = SymfoniaVydaneInst.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                            txtFile.Text,
                                                            Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura_vydana,
                                                            dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If
                ElseIf SelectedExportType = ExportType.SymfoniaPrijateDokladyCSV Then

                    ' Passes the same fixed Faktura_vydana value as the issued-documents branch.
                    SymfoniaPrijateInst = New Export.SymfoniaPrijate.Export
                    result = SymfoniaPrijateInst.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                            txtFile.Text,
                                                            Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura_vydana,
                                                            dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If
                ElseIf SelectedExportType = ExportType.CaesarVydPrijEX3 Then

                    ' CesarInst is wired to progress and completion through the Handles clauses
                    ' below.
                    CesarInst = New Export.Caesar.Export
                    result = CesarInst.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                   txtFile.Text,
                                                   Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura_vydana,
                                                   dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If


                ElseIf SelectedExportType = ExportType.DPHKH1 Then
                    ' Uses the same argument shape as the Caesar and Symfonia calls: stredisko,
                    ' file path, Faktura_vydana, date range and two empty strings.
                    DPHKH1Inst = New Export.DPHKH1.Export
                    result = DPHKH1Inst.ExportToXML(Me.cboStrediska.SelectedItem.DataValue,
                                                   txtFile.Text,
                                                   Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura_vydana,
                                                   dtmOd.DateTime, dtmDo.DateTime, "", "")
                    If result.Successfully = False Then
                        MsgboxTranslated("Chyba exportu " & vbNewLine & result.Description, MsgBoxStyle.Critical, Nothing, "")
                    End If

                ElseIf SelectedExportType = ExportType.MoneyS3 Then
                    ' The six ExportNew branches below differ only in the ACCOUNTING_TYPES value
                    ' they pass. Each reads the document type and foreign-document choice from
                    ' their combos, then converts the stredisko with CInt. txtFile is not used
                    ' here.
                    docTypeExportForm = CType(Me.cmbTypDoc1.SelectedItem.DataValue, DOC_TYPES_EXPORTFORM)
                    foreignDocExportForm = CType(Me.cmbZahranicni.SelectedItem.DataValue, EXPORT_FOREIGN_DOC)
                    ' ProcessExport returns nothing that is checked here, so any failure has to
                    ' surface through ExportNew's own events or handling.
                    ExportNew.ProcessExport(ACCOUNTING_TYPES.MoneyS3, docTypeExportForm, foreignDocExportForm, dtmOd.DateTime, dtmDo.DateTime, False, CInt(cboStrediska.SelectedItem.DataValue), "")

                ElseIf SelectedExportType = ExportType.MoneyS4 Then
                    docTypeExportForm = CType(Me.cmbTypDoc1.SelectedItem.DataValue, DOC_TYPES_EXPORTFORM)
                    foreignDocExportForm = CType(Me.cmbZahranicni.SelectedItem.DataValue, EXPORT_FOREIGN_DOC)
                    ExportNew.ProcessExport(ACCOUNTING_TYPES.MoneyS4, docTypeExportForm, foreignDocExportForm, dtmOd.DateTime, dtmDo.DateTime, False, CInt(cboStrediska.SelectedItem.DataValue), "")

                ElseIf SelectedExportType = ExportType.Caesar Then
                    docTypeExportForm = CType(Me.cmbTypDoc1.SelectedItem.DataValue, DOC_TYPES_EXPORTFORM)
                    foreignDocExportForm = CType(Me.cmbZahranicni.SelectedItem.DataValue, EXPORT_FOREIGN_DOC)
                    ExportNew.ProcessExport(ACCOUNTING_TYPES.Caesar, docTypeExportForm, foreignDocExportForm, dtmOd.DateTime, dtmDo.DateTime, False, CInt(cboStrediska.SelectedItem.DataValue), "")

                ElseIf SelectedExportType = ExportType.Pohoda Then
                    docTypeExportForm = CType(Me.cmbTypDoc1.SelectedItem.DataValue, DOC_TYPES_EXPORTFORM)
                    foreignDocExportForm = CType(Me.cmbZahranicni.SelectedItem.DataValue, EXPORT_FOREIGN_DOC)
                    ' The Pohoda choice maps to ACCOUNTING_TYPES.PohodaXml; the other choices map
                    ' to members with the same name.
                    ExportNew.ProcessExport(ACCOUNTING_TYPES.PohodaXml, docTypeExportForm, foreignDocExportForm, dtmOd.DateTime, dtmDo.DateTime, False, CInt(cboStrediska.SelectedItem.DataValue), "")

                ElseIf SelectedExportType = ExportType.Symfonia Then
                    docTypeExportForm = CType(Me.cmbTypDoc1.SelectedItem.DataValue, DOC_TYPES_EXPORTFORM)
                    foreignDocExportForm = CType(Me.cmbZahranicni.SelectedItem.DataValue, EXPORT_FOREIGN_DOC)
                    ExportNew.ProcessExport(ACCOUNTING_TYPES.Symfonia, docTypeExportForm, foreignDocExportForm, dtmOd.DateTime, dtmDo.DateTime, False, CInt(cboStrediska.SelectedItem.DataValue), "")

                ElseIf SelectedExportType = ExportType.HeliosOrange Then
                    docTypeExportForm = CType(Me.cmbTypDoc1.SelectedItem.DataValue, DOC_TYPES_EXPORTFORM)
                    foreignDocExportForm = CType(Me.cmbZahranicni.SelectedItem.DataValue, EXPORT_FOREIGN_DOC)
                    ExportNew.ProcessExport(ACCOUNTING_TYPES.HeliosOrange, docTypeExportForm, foreignDocExportForm, dtmOd.DateTime, dtmDo.DateTime, False, CInt(cboStrediska.SelectedItem.DataValue), "")

                ElseIf SelectedExportType = ExportType.Universal Then
                    docTypeExportForm = CType(Me.cmbTypDoc1.SelectedItem.DataValue, DOC_TYPES_EXPORTFORM)
                    foreignDocExportForm = CType(Me.cmbZahranicni.SelectedItem.DataValue, EXPORT_FOREIGN_DOC)
                    ExportNew.ProcessExport(ACCOUNTING_TYPES.Universal, docTypeExportForm, foreignDocExportForm, dtmOd.DateTime, dtmDo.DateTime, False, CInt(cboStrediska.SelectedItem.DataValue), "")

                End If
            ' The price-list export reads the customer and document type through Value, not
            ' SelectedItem, and passes the four checkbox states in the order archive, storage,
            ' e-shop, EAN.
            Case "PriceTab"
                ExportCenik.ProcessExport(cmbCustomer.Value, cmbDocType.Value, chkArchive.Checked, chkStorageOnly.Checked, chkEshopOnly.Checked, chkEANOnly.Checked, False, "")

        End Select


    End Sub
    ''' <summary>
    ''' Shared by every exporter listed in the Handles clause. It is raised on whatever thread the
    ''' exporter runs on, so it only forwards to SetProgress, which does the marshalling.
    ''' </summary>
    Private Sub Export_OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer,
                                  ByVal TotalStepsText As String, ByVal StepMax As Integer,
                                  ByVal StepValue As Integer, ByVal StepText As String) Handles DPHKH1Inst.OnProgress, ExportCenik.OnProgress, CesarInst.OnProgress, SymfoniaVydaneInst.OnProgress, SymfoniaPrijateInst.OnProgress, VarioVydaneInst.OnProgress, VarioUhradyInst.OnProgress, VarioPrijateInst.OnProgress, MoneyVFAInst.OnProgress, MoneyVPAInst.OnProgress, MoneyPFAInst.OnProgress, MKSoftVFAInst.OnProgress, PohodaVFAInst.OnProgress, PohodaPFAInst.OnProgress, ExportNew.OnProgress

        SetProgress(TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText)
    End Sub

    ''' <summary>
    ''' Has the same signature as SetProgress, so SetProgress can pass itself to Invoke.
    ''' </summary>
    Private Delegate Sub SetProgress_CallBack(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer,
                                              ByVal TotalStepsText As String, ByVal StepMax As Integer,
                                              ByVal StepValue As Integer, ByVal StepText As String)
    ''' <summary>
    ''' Updates both bars in one pass: UPGTotal tracks tasks and UPGCurrent tracks progress within
    ''' the current task. Calls from the worker are sent to the UI thread and re-enter this method
    ''' there.
    ''' </summary>
    Private Sub SetProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer,
                            ByVal TotalStepsText As String, ByVal StepMax As Integer,
                            ByVal StepValue As Integer, ByVal StepText As String)
        ' Invoke blocks the worker until the UI thread has applied the update. The six values are
        ' boxed in parameter order to match the delegate.
        If Me.UPGCurrent.InvokeRequired Then
            Dim d As New SetProgress_CallBack(AddressOf SetProgress)
            Me.UPGCurrent.Invoke(d, New Object() {TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText})
        Else
            ' Maximum is set before Value, so the clamp below compares against the new range.
            Me.UPGTotal.Maximum = TotalSteps
            ' Values above the maximum are clamped. For example, TotalSteps 5 with TotalStepsIndex
            ' 7 sets Value to 5, but the label still shows the raw index.
            If TotalStepsIndex <= TotalSteps Then
                Me.UPGTotal.Value = TotalStepsIndex
            Else
                Me.UPGTotal.Value = TotalSteps
            End If
            ' With TotalStepsText "Export", index 2 and total 5, the label reads "Export (Úloha: 2
            ' z 5)".
            Me.lblTotatlStepsText.Text = TotalStepsText & " (Úloha: " & CStr(TotalStepsIndex) & " z " & CStr(TotalSteps) & ")"
            Me.lblCurrentStepText.Text = StepText

            ' The current-task bar gets the same clamp. For example, StepMax 100 with StepValue
            ' 120 sets Value to 100.
            Me.UPGCurrent.Maximum = StepMax
            If StepValue <= StepMax Then
                Me.UPGCurrent.Value = StepValue
            Else
                Me.UPGCurrent.Value = StepMax
            End If

        End If
    End Sub

    ''' <summary>
    ''' Handles completion for every exporter in the list and defers to WorkCompleted, which may be
    ''' called from a non-UI thread.
    ''' </summary>
    Private Sub Export_WorkCompleted() Handles DPHKH1Inst.WorkCompleted, ExportCenik.WorkCompleted, CesarInst.WorkCompleted, SymfoniaVydaneInst.WorkCompleted, SymfoniaPrijateInst.WorkCompleted, VarioVydaneInst.WorkCompleted, VarioUhradyInst.WorkCompleted, VarioPrijateInst.WorkCompleted, MoneyVFAInst.WorkCompleted, MoneyVPAInst.WorkCompleted, MoneyPFAInst.WorkCompleted, MKSoftVFAInst.WorkCompleted, PohodaVFAInst.WorkCompleted, PohodaPFAInst.WorkCompleted, ExportNew.WorkCompleted
        WorkCompleted()

    End Sub
    Private Delegate Sub WorkCompleted_CallBack()
    ''' <summary>
    ''' Returns the form to its idle layout once an export finishes. It is marshalled to the UI
    ''' thread first because the event can come from the worker.
    ''' </summary>
    Private Sub WorkCompleted()

        ' Checks the form itself rather than a progress bar, so the marshalling applies to every
        ' control touched in the else branch.
        If Me.InvokeRequired Then
            Dim d As New WorkCompleted_CallBack(AddressOf WorkCompleted)
            Me.Invoke(d, New Object() {})
        Else

            ' Restores a fixed size of 776 by 423, hides the progress panel and re-enables the
            ' settings panel. It also puts the start button back and disables stop, so a new
            ' export can be started.
            Me.Size = New Size(776, 423)
            Me.Panel2.Visible = False
            Panel1.Enabled = True
            SetTlacitkoStart(True)
            btnStop.Enabled = False

            ' Raised only after the controls are reset, so listeners see the form in its idle
            ' state.
            RaiseEvent InfoAfterProcess()

        End If
    End Sub


    ''' <summary>
    ''' Exporters call this with Cancel passed ByRef. Cancel is only ever set to True, never reset,
    ''' so a value already True from the exporter stays True.
    ''' </summary>
    Private Sub SyncMan_OnCheckCancel(ByRef Cancel As Boolean) Handles MKSoftVFAInst.OnCheckCancel, PohodaPFAInst.OnCheckCancel, PohodaVFAInst.OnCheckCancel, MoneyVFAInst.OnCheckCancel, MoneyVPAInst.OnCheckCancel, MoneyPFAInst.OnCheckCancel, VarioVydaneInst.OnCheckCancel, VarioPrijateInst.OnCheckCancel, VarioUhradyInst.OnCheckCancel, SymfoniaVydaneInst.OnCheckCancel, SymfoniaPrijateInst.OnCheckCancel, ExportCenik.OnCheckCancel
        ' Reads the worker's pending-cancel flag, so a stop request is seen only when an exporter
        ' polls this event.
        If bg.CancelPending = True Then
            Cancel = True
        End If

    End Sub


    ''' <summary>
    ''' Opens a modal preview built from the current selections on whichever tab SelectedTab
    ''' reports. Any exception is passed to the shared error handler instead of propagating.
    ''' </summary>
    Private Sub btnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNahled.Click
        Try
            ' Any FormTABS value other than TAXDOC or PRICEL falls through the Select and shows
            ' nothing.
            Dim Form As FormTABS = SelectedTab

            Select Case Form
                Case FormTABS.TAXDOC
                    ' Skips the preview when the export-type combo has no items. The
                    ' document-type, foreign-document and stredisko combos must still have a
                    ' selected item, or reading DataValue throws and the error lands in the Catch.
                    If cboExportType.Items.Count > 0 Then

                        Dim nahled As New FrmNahled(cboExportType.SelectedItem.DataValue, cmbTypDoc1.SelectedItem.DataValue, cmbZahranicni.SelectedItem.DataValue, dtmOd.DateTime, dtmDo.DateTime, cboStrediska.SelectedItem.DataValue)
                        nahled.ShowDialog()
                        nahled.Dispose()
                        ' Leaves the Select right after the dialog closes and is disposed.
                        Exit Select
                    End If
                Case FormTABS.PRICEL
                    ' This branch reads customer and document type through SelectedItem.DataValue,
                    ' unlike the price export, which uses Value.
                    If cmbCustomer.Items.Count > 0 Then
                        Dim ArchiveList As New List(Of Integer)

                        Dim nahled As New FrmNahled(cmbCustomer.SelectedItem.DataValue, cmbDocType.SelectedItem.DataValue, chkArchive.Checked, chkEshopOnly.Checked, chkStorageOnly.Checked, chkEANOnly.Checked)
                        nahled.ShowDialog()
                        nahled.Dispose()
                    End If

            End Select
        Catch ex As Exception
            ' Reports the exception along with the current method, so the failing handler is
            ' identified.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


#End Region

#End Region

End Class
