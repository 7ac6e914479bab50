' Drives the toolbar and grid events of the issued-documents list control. Each grid selection
' change calls SetButtonLayout, which enables or hides toolbar tools based on how many rows are
' selected, whether the first one is a data row, the ID_DruhDokladu value of that row and the
' current user's supervisor flag. The find bar and the caption search both reload the list through
' Nacist. The export and bulk-print helpers read the ID cell of every selected row: the exports
' hand those IDs and a file path from a save dialog to the EDI exporters, while bulk print checks
' each row before opening the print form.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Reflection
Imports Core
Imports Core.NETCore
Imports Ixleza.Data
Imports Core.IO
Imports Ixleza.Controls
Imports Core.AXFindBar
Imports Core.PM.Sklady.Doklad

Partial Public Class ctlDoklady
    Inherits System.Windows.Forms.UserControl
    Implements UserInterface.IListFormWithControlPanel

    ''' <summary>
    ''' Collects the ID of every selected row in selection order and writes them to the chosen file;
    ''' cancelling the dialog exports nothing. The toolbar enables this tool for one or more
    ''' selected rows, as long as the first selected row is a data row.
    ''' </summary>
    Private Sub ExportIxlezaXML()
        Dim IDList As New List(Of Integer)
        Dim SFD As SaveFileDialog
        ' With no selection the loop does not run and the list stays empty; the toolbar keeps this
        ' tool disabled in that case.
        For i = 0 To Me.Grd.Selected.Rows.Count - 1
            IDList.Add(Me.Grd.Selected.Rows(i).Cells("ID").Value)
        Next
        SFD = New SaveFileDialog()
        SFD.Filter = "XML files (*.XML)|*.xml"

        If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            EDI.Export.IxlezaNET.VydaneDoklady.ExportToIxlezaXML(IDList, SFD.FileName)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the Ixleza export: every selected row is exported, but the toolbar enables
    ''' this only for a single data row.
    ''' </summary>
    Private Sub ExportProcadXML()
        Dim IDList As New List(Of Integer)
        Dim SFD As SaveFileDialog
        For i = 0 To Me.Grd.Selected.Rows.Count - 1
            IDList.Add(Me.Grd.Selected.Rows(i).Cells("ID").Value)
        Next
        SFD = New SaveFileDialog
        SFD.Filter = "XML files (*.XML)|*.xml"

        If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The ProCAD exporter runs only after the dialog is confirmed with OK.
            EDI.Export.ProCAD.VydaneDoklady.ExportToProcadXML(IDList, SFD.FileName)
        End If
    End Sub

    ''' <summary>
    ''' The event argument is not read, so every way of raising a find leads to the same reload.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Call Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles UltraToolbarsManager1.BeforeToolDropdown
        Select Case e.Tool.Key
            Case "Prilohy"
                ' Refreshes the attachments for the first selected row just before the Prilohy
                ' menu opens. SetButtonLayout enables Prilohy only when exactly one data row is
                ' selected, so Rows(0) exists whenever this can run.
                Files_Attached1.Nacist(Me.Grd.Selected().Rows(0).Cells("ID").Value, Core.IO.Files.Enums.AttachDocType.VydejkaDoDoklady)
        End Select
    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Try
            ' Any exception is caught and ignored, for example when the selection is empty and
            ' Rows(0) fails. In that case the attachment panel keeps whatever it last loaded.
            Files_Attached1.Nacist(Me.Grd.Selected().Rows(0).Cells("ID").Value, Core.IO.Files.Enums.AttachDocType.VydejkaDoDoklady)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        ' Val turns the cell value into a number before the editor for the first selected row is
        ' opened.
        NETCore.Doklady.Vydane.Doklad.GetNew.Open(Val(Me.Grd.Selected.Rows(0).Cells("ID").Value))
    End Sub
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        ' Every selection change recomputes the whole toolbar state.
        Call Me.SetButtonLayout()
    End Sub

    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Call Me.Nacist()
    End Sub
    ''' <summary>
    ''' The blocks run in order, and later ones override earlier ones. Example: with two data rows
    ''' selected, the single-row tools are disabled and the multi-row tools are enabled. With one
    ''' group row selected, Edit and similar tools are first enabled and then disabled again by the
    ''' last block, while JeRozvoz and NeniRozvoz stay enabled.
    ''' </summary>
    Public Sub SetButtonLayout() Implements Core.NETCore.UserInterface.IListFormWithControlPanel.SetButtonLayout
        Try
            ' Visibility is reapplied on every call, so it follows the current user's flag.
            If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                Me.UltraToolbarsManager1.Tools("SupervisorTools").SharedProps.Visible = True
            Else
                Me.UltraToolbarsManager1.Tools("SupervisorTools").SharedProps.Visible = False
            End If

            If Me.Grd.Selected().Rows.Count = 1 Then
                If Me.Grd.Selected().Rows(0).IsDataRow Then
                    Me.UltraToolbarsManager1.Tools("ProcadXML").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("CreatePenaltyInvoice").SharedProps.Enabled = True

                    ' Fiskal tools become usable only when the document kind equals 6 and the user
                    ' is a supervisor. In every other case the caption is replaced and the tool is
                    ' disabled. The supervisor branch never resets the caption.
                    If CInt(Me.Grd.Selected().Rows(0).Cells("ID_DruhDokladu").Value) = 6 Then
                        If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                            Me.UltraToolbarsManager1.Tools("FiskalModule").SharedProps.Enabled = True
                            ' Appending "" turns Nothing or DBNull into "", which Val reads as 0.
                            ' Only a value of 1 counts as printed, and then only the unset tool is
                            ' visible. Example: empty cell → 0 → FiskalSetPrinted shown.
                            If Val(Me.Grd.Selected().Rows(0).Cells("PrintedOnFiskal").Value & "") = 1 Then
                                Me.UltraToolbarsManager1.Tools("FiskalSetPrinted").SharedProps.Visible = False
                                Me.UltraToolbarsManager1.Tools("FiskalUnSetPrinted").SharedProps.Visible = True
                            Else
                                Me.UltraToolbarsManager1.Tools("FiskalSetPrinted").SharedProps.Visible = True
                                Me.UltraToolbarsManager1.Tools("FiskalUnSetPrinted").SharedProps.Visible = False
                            End If

                        Else
                            Me.UltraToolbarsManager1.Tools("FiskalModule").SharedProps.Caption = "Fiskální modul (pouze supervisor)"
                            Me.UltraToolbarsManager1.Tools("FiskalModule").SharedProps.Enabled = False
                        End If
                    Else
                        Me.UltraToolbarsManager1.Tools("FiskalModule").SharedProps.Caption = "Fiskální modul (pouze supervisor)"
                        Me.UltraToolbarsManager1.Tools("FiskalModule").SharedProps.Enabled = False
                    End If

                Else
                    ' A single non-data row leaves ProcadXML and CreatePenaltyInvoice as they
                    ' were. The final block below disables both.
                    Me.UltraToolbarsManager1.Tools("FiskalModule").SharedProps.Enabled = False
                End If
                ' These tools are enabled for any single selected row, data row or not. The final
                ' block disables them again for a non-data row.
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Prilohy").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("CreateStornoDoklad").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("CreateDobropis").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("CreateCopy").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Predkontace").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Storno").SharedProps.Enabled = True
            Else
                ' This branch covers both zero rows and several rows, so every single-row tool is
                ' off.
                Me.UltraToolbarsManager1.Tools("ProcadXML").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("CreatePenaltyInvoice").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("FiskalModule").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Prilohy").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("CreateStornoDoklad").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("CreateDobropis").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("CreateCopy").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Predkontace").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Storno").SharedProps.Enabled = False
            End If

            ' These tools work on the whole selection and are enabled for one or more rows of any
            ' kind, until the block below runs.
            If Me.Grd.Selected().Rows.Count > 0 Then
                Me.UltraToolbarsManager1.Tools("Uhradit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("IxlezaXML").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("ZmenitOdberatele").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("JeRozvoz").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("NeniRozvoz").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("Uhradit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("IxlezaXML").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("ZmenitOdberatele").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("JeRozvoz").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("NeniRozvoz").SharedProps.Enabled = False
            End If

            ' Only the first selected row is checked. JeRozvoz and NeniRozvoz are not in this
            ' list, so they stay enabled when that row is not a data row.
            If Me.Grd.Selected.Rows.Count > 0 AndAlso Not Me.Grd.Selected().Rows(0).IsDataRow Then
                Me.UltraToolbarsManager1.Tools("ProcadXML").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("FiskalModule").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Prilohy").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("CreateStornoDoklad").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("CreateDobropis").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("CreateCopy").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Predkontace").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Storno").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Uhradit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("IxlezaXML").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("ZmenitOdberatele").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("CreatePenaltyInvoice").SharedProps.Enabled = False

            End If
        Catch ex As Exception
            ' Tools changed before the failure keep their new state, because nothing is rolled
            ' back.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Checks every selected row against the first one. Each row must have the same DruhDokladu
    ''' text, must not be storno, must have items and must pass ZapsanoNaSklad. The first failure
    ''' shows its own message and leaves without opening the print form.
    ''' </summary>
    Private Sub HromadnyTisk()
        Dim IDList As New List(Of String)
        For i = 0 To Me.Grd.Selected.Rows.Count - 1
            ' Row 0 always matches itself. The comparison is String.Compare on the cell values,
            ' which is case-sensitive.
            If String.Compare(Me.Grd.Selected.Rows(0).Cells("DruhDokladu").Value, Me.Grd.Selected.Rows(i).Cells("DruhDokladu").Value) = 0 Then
                ' Storno is checked with the Vydane helpers, while MaPolozky and CisloDokladu come
                ' from the Prijate namespace.
                If Not NETCore.Doklady.Vydane.Doklad.StornoDocumentSimple(Me.Grd.Selected.Rows(i).Cells("ID").Value) Then
                    If NETCore.Doklady.Prijate.Doklad.MaPolozky(Me.Grd.Selected.Rows(i).Cells("ID").Value, NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.vse) Then
                        If NETCore.Doklady.Vydane.Doklad.ZapsanoNaSklad(Me.Grd.Selected.Rows(i).Cells("ID").Value) Then
                            IDList.Add(Me.Grd.Selected.Rows(i).Cells("ID").Value)
                        Else
                            Call Ixleza.Controls.UI.MsgboxTranslated("Pro některé položky dokladu " & NETCore.Doklady.Prijate.Doklad.CisloDokladu(Me.Grd.Selected.Rows(i).Cells("ID").Value) & " není vystavena výdejka.", MsgBoxStyle.Exclamation, Nothing, "")
                            Exit Sub
                        End If
                    Else
                        Call Ixleza.Controls.UI.MsgboxTranslated("Doklad " & NETCore.Doklady.Prijate.Doklad.CisloDokladu(Me.Grd.Selected.Rows(i).Cells("ID").Value) & " nemá položky.", MsgBoxStyle.Exclamation, Nothing, "")
                        Exit Sub
                    End If
                Else
                    Call Ixleza.Controls.UI.MsgboxTranslated("Pro hromadný tisk je nutné vybrat dokumenty které nejsou stornované.", MsgBoxStyle.Exclamation, Nothing, "")
                    Exit Sub
                End If
            Else
                Call Ixleza.Controls.UI.MsgboxTranslated("Pro hromadný tisk je nutné vybrat stejné typy dokladu.", MsgBoxStyle.Exclamation, Nothing, "")
                Exit Sub
            End If
        Next

        ' This is reached only when every selected row passed. The form receives the grid's
        ' SelectedIDs and the kind that UniversalController.Druh returns for SelectedID.
        Dim frm = New H_Tisk_Doklady(Me.Grd.SelectedIDs, NETCore.Doklady.UniversalController.Druh(Me.Grd.SelectedID))
        ' FormManager.Show is called with this control as the second argument.
        UserInterface.FormManager.Show(frm, Me)
    End Sub

End Class
