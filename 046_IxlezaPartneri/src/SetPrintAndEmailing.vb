' Dialog for editing one partner's e-mailing and default-print settings, for the head office and
' each of its branches, which are listed in a tree. The constructor fills the tree, and Nacist
' loads the selected contact's settings into the controls. Ulozit writes them back to
' SYSTEM_KONTAKTY_Emailing and to the partner's default-report properties. Selecting another node
' saves the current contact, switches iIDKontakt to that node's key and reloads, so each contact's
' edits persist while moving between nodes. OK saves the contact shown last; Storno skips only
' that final save.
Imports Core.NETCore
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors

Public Class SetPrintAndEmailing

    ''' <summary>
    ''' Contact whose settings the controls currently show; it starts as the head office and is
    ''' replaced by the key of each node selected in the tree.
    ''' </summary>
    Private iIDKontakt As Integer = -1
    ''' <summary>
    ''' Stays False until the constructor finishes, so the AfterSelect raised by selecting the root
    ''' node during construction does not save or reload.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' False while Nacist fills the controls, so the CheckedChanged and ValueChanged handlers that
    ''' fire during loading make SetTlacitka return at once.
    ''' </summary>
    Private iFormLoaded As Boolean = False

    Sub New(ByVal IDKontakt As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            iIDKontakt = IDKontakt

            ' The root node's key is the head-office ID and each child's key is a branch ID;
            ' treeMenu_AfterSelect turns the selected key back into iIDKontakt.
            Me.treeMenu.Nodes.Clear()

            Dim nodeCentrala As New Infragistics.Win.UltraWinTree.UltraTreeNode(CStr(iIDKontakt), "Centrála")
            Me.treeMenu.Nodes.Add(nodeCentrala)

            ' Branches are contacts flagged Je_Provozovna=1 whose ID_Centraly points at this head
            ' office; each one becomes a child node labelled "NazevFirmy : Mesto".
            Dim sqlcmd As New SqlCommand("SELECT * from SYSTEM_Kontakty where Je_Provozovna=1 and ID_Centraly=" & IDKontakt, Core.NETCore.Database.Connection)
            Dim sqlReader As SqlClient.SqlDataReader = sqlcmd.ExecuteReader
            While sqlReader.Read
                ' Appending "" turns DBNull into an empty string before Val and Trim, so a missing
                ' ID gives key "0" and a missing name or town gives an empty part.
                Dim treeNode As New Infragistics.Win.UltraWinTree.UltraTreeNode(CStr(Val(sqlReader.Item("ID") & "")), Trim(CType(sqlReader.Item("NazevFirmy") & "", String)) & " : " & Trim(CType(sqlReader.Item("Mesto") & "", String)))
                nodeCentrala.Nodes.Add(treeNode)
            End While
            Core.NETCore.Database.Close(sqlReader, sqlcmd)


            Nacist()

            Me.ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(iIDKontakt)

            nodeCentrala.ExpandAll()
            ' Selecting the root raises AfterSelect, but Loaded is still False here, so the
            ' settings Nacist just loaded are neither saved nor reloaded.
            nodeCentrala.Selected = True

            Me.Loaded = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Loads every control from the current iIDKontakt: the e-mail flags, export types and
    ''' recipients for both document kinds, then the four default-report combos. The wait cursor is
    ''' set on this form and on the main form, with DoEvents so the change is painted before the
    ''' database calls.
    ''' </summary>
    Private Sub Nacist()
        Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.WaitCursor)
        Application.DoEvents()

        Try

            ' Cleared first so the check-box events raised by the assignments below do not run
            ' SetTlacitka on half-loaded controls.
            iFormLoaded = False
            Dim emailSettings As Core.NETCore.Partneri.Email.EmailingSettings = Core.NETCore.Partneri.Email.GetPartnerEmailingSettings(iIDKontakt)

            ' vydane doklady....
            chkSendVD_PDF.Checked = emailSettings.VydaneDoklady.SendPDF
            chkSendVD_IxlezaXML.Checked = emailSettings.VydaneDoklady.SendIxlezaXML
            chkSendVD_SendPolozky.Checked = emailSettings.VydaneDoklady.SendItems
            chkSendVD_SendPolozky.Checked = emailSettings.VydaneDoklady.SendItems
            chkSendVD_Apsi.Checked = emailSettings.VydaneDoklady.SendApsi

            FillExportTypeCombo(cboItemsVD_ExportType, emailSettings.VydaneDoklady.ItemsExportType)

            txtVD_Recipients.Text = emailSettings.VydaneDoklady.EmailRecipients

            ' dodaci listy...
            chkSendDL_PDF.Checked = emailSettings.DodaciListy.SendPDF
            chkSendDL_IxlezaXML.Checked = emailSettings.DodaciListy.SendIxlezaXML
            chkSendDL_SendPolozky.Checked = emailSettings.DodaciListy.SendItems
            chkSendDL_Apsi.Checked = emailSettings.DodaciListy.SendApsi

            FillExportTypeCombo(cboItemsDL_ExportType, emailSettings.DodaciListy.ItemsExportType)

            txtDL_Recipients.Text = emailSettings.DodaciListy.EmailRecipients

            ' nastaveni DEFAULT reportu
            cboDefFaktura.Items.Clear()
            ' The entry with value -1 means "use the global setting"; Ulozit stores -1 for a group
            ' when it is selected.
            cboDefFaktura.Items.Add(-1, "<globální nastavení>")
            cboDefParagon.Items.Clear()
            cboDefParagon.Items.Add(-1, "<globální nastavení>")
            cboDefDobropis.Items.Clear()
            cboDefDobropis.Items.Add(-1, "<globální nastavení>")
            cboDefVydejka.Items.Clear()
            cboDefVydejka.Items.Add(-1, "<globální nastavení>")

            ' The first argument is the report group ID passed to the query, and the last is the
            ' partner's stored default for the matching DefaultReportGroup, which becomes the
            ' preselected entry.
            GetList_AvailableDocs(3, Me.cboDefFaktura, Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(iIDKontakt, Core.NETCore.Partneri.Partner.DefaultReportGroup.Faktury))
            GetList_AvailableDocs(11, Me.cboDefParagon, Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(iIDKontakt, Core.NETCore.Partneri.Partner.DefaultReportGroup.Paragony))
            GetList_AvailableDocs(4, Me.cboDefDobropis, Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(iIDKontakt, Core.NETCore.Partneri.Partner.DefaultReportGroup.Dobropisy))
            GetList_AvailableDocs(10, Me.cboDefVydejka, Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(iIDKontakt, Core.NETCore.Partneri.Partner.DefaultReportGroup.Vydejky))

            ' SetTlacitka runs once, only after every control holds its loaded value. If loading
            ' throws, iFormLoaded stays False and the icons are not refreshed until the next
            ' successful Nacist.
            iFormLoaded = True
            SetTlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

        Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Fills a combo with the "&lt;Globální nastavení&gt;" entry (value -1) followed by every
    ''' report of group ID_Skupina, then selects the entry whose value equals Selected. Report names
    ''' get a "(Number) Nazev - " prefix for their centre, or "&lt;Všechna střediska&gt; - " when
    ''' the report has none.
    ''' </summary>
    Private Sub GetList_AvailableDocs(ByVal ID_Skupina As Integer, ByVal cBoxInfrag As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        Dim sqlReader As SqlDataReader = Nothing

        Dim sqlCommand As New SqlClient.SqlCommand
        Try
            With cBoxInfrag
                .Items.Clear()
                .Items.Add(-1, "<Globální nastavení>")

                ' Rows are ordered by centre number, with reports that have no centre sorted as if
                ' numbered 'zzzz', then by SortIndex within each centre.
                sqlCommand.CommandText = " SELECT        PRINT_Report.ID, " & _
                                        "               CASE WHEN PROVOZOVNY_CIS_Strediska.ID IS NOT NULL " & _
                                        "                   THEN '(' + PROVOZOVNY_CIS_Strediska.Number + ') ' + PROVOZOVNY_CIS_Strediska.Nazev + ' - ' + PRINT_Report.Nazev " & _
                                        "                   ELSE '<Všechna střediska> - ' + PRINT_Report.Nazev END Nazev " & _
                                        " FROM          PRINT_Report with (nolock) " & _
                                        " LEFT JOIN     PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID = PRINT_Report.ID_Stredisko " & _
                                        " WHERE         PRINT_Report.ID_Skupina = " & ID_Skupina & _
                                        " ORDER BY      ISNULL(PROVOZOVNY_CIS_Strediska.Number, 'zzzz'), SortIndex "

                sqlCommand.Connection = Core.NETCore.Database.Connection
                sqlReader = sqlCommand.ExecuteReader()

                While sqlReader.Read
                    ' Item values are the trimmed ID strings, and the loop below compares them to
                    ' the integer Selected through VB's late-bound conversion.
                    .Items.Add(Trim(sqlReader.Item("ID") & ""), Trim(sqlReader.Item("Nazev") & ""))
                End While

                ' Example: Selected 42 with items -1, "17", "42" selects index 2; a Selected value
                ' that matches no report falls back to index 0, the global setting.
                If Selected = -1 Then
                    .SelectedIndex = 0
                    Exit Sub
                ElseIf Selected <> -1 Then
                    For n As Integer = 0 To .Items.Count - 1
                        If .Items(n).DataValue = Selected Then
                            .SelectedIndex = n
                            .Refresh()
                            Exit Sub
                        End If
                    Next
                    .SelectedIndex = 0
                End If
            End With
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Finally runs on the Exit Sub paths too, so the reader and command are closed
            ' whichever branch returns.
            Core.NETCore.Database.Close(sqlReader, sqlCommand)
        End Try
        cBoxInfrag.Refresh()
    End Sub

    ''' <summary>
    ''' Lists the six export formats and selects the one matching IDSelected; a stored value
    ''' matching none of them selects the first entry, Excel 2003.
    ''' </summary>
    Private Sub FillExportTypeCombo(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer)
        cbo.Items.Clear()
        cbo.Items.Add(Core.NETCore.Exporting.DataExporter.ExportType.Excel2003, "Excel 2003")
        cbo.Items.Add(Core.NETCore.Exporting.DataExporter.ExportType.Excel2007, "Excel 2007")
        cbo.Items.Add(Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_semicolon, "CSV odděleno středníkem")
        cbo.Items.Add(Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_semicolon_with_header_rows, "CSV odděleno středníkem (s hlavičkou)")
        cbo.Items.Add(Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_semicolon_with_header_rows_withexternalnum, "CSV odděleno středníkem (s hlavičkou a cizím čísl.)")
        cbo.Items.Add(Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_tab, "CSV odděleno tabulátorem")

        For n As Integer = 0 To cbo.Items.Count - 1
            If cbo.Items(n).DataValue = IDSelected Then
                cbo.SelectedIndex = n
                Exit Sub
            End If
        Next

        cbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Saves the controls for the current iIDKontakt. It must run before iIDKontakt changes, which
    ''' treeMenu_AfterSelect relies on.
    ''' </summary>
    Private Sub Ulozit()
        Try

            Dim IDEmailing As Integer = -1
            Dim sqlCommand As SqlClient.SqlCommand
            Dim SQLKom2 As String

            sqlCommand = New SqlClient.SqlCommand("SELECT ID FROM SYSTEM_KONTAKTY_Emailing WHERE IDKontakt=" & iIDKontakt, Core.NETCore.Database.Connection)
            Dim sqlReader As SqlClient.SqlDataReader = sqlCommand.ExecuteReader
            ' Reuses the contact's existing settings row; otherwise it takes an ID from
            ' Database.NewID for the table, and the UPDATE below targets that ID.
            If sqlReader.Read Then
                IDEmailing = CInt(Val(sqlReader.Item("ID") & ""))
            Else
                IDEmailing = Core.NETCore.Database.NewID("SYSTEM_KONTAKTY_Emailing")
            End If
            Core.NETCore.Database.Close(sqlReader, sqlCommand)

            ' Check boxes are written as 1 or 0, export types as the numeric value of the selected
            ' combo item, and the two recipient texts through parameters.
            SQLKom2 = "UPDATE SYSTEM_KONTAKTY_Emailing SET " &
                " IDKontakt=" & iIDKontakt & ", " &
                "VD_SendPDF=" & IIf(chkSendVD_PDF.Checked, 1, 0) & ", " &
                "VD_SendIxlezaXML=" & IIf(chkSendVD_IxlezaXML.Checked, 1, 0) & ", " &
                "VD_SendItems=" & IIf(chkSendVD_SendPolozky.Checked, 1, 0) & ", " &
                "VD_ItemsExportType=" & Val(cboItemsVD_ExportType.SelectedItem.DataValue) & ", " &
                "VD_EmailRecipients=@VD_EmailRecipients, " &
                "VD_SendApsi=" & IIf(chkSendVD_Apsi.Checked, 1, 0) & ", " &
                "DL_SendPDF=" & IIf(chkSendDL_PDF.Checked, 1, 0) & ", " &
                "DL_SendIxlezaXML=" & IIf(chkSendDL_IxlezaXML.Checked, 1, 0) & ", " &
                "DL_SendItems=" & IIf(chkSendDL_SendPolozky.Checked, 1, 0) & ", " &
                "DL_ItemsExportType=" & Val(cboItemsDL_ExportType.SelectedItem.DataValue) & ", " &
                "DL_EmailRecipients=@DL_EmailRecipients, " &
                "DL_SendApsi=" & IIf(chkSendDL_Apsi.Checked, 1, 0) & " " &
                "WHERE ID=" & IDEmailing

            sqlCommand = New SqlClient.SqlCommand(SQLKom2, Core.NETCore.Database.Connection)
            sqlCommand.Parameters.AddWithValue("@VD_EmailRecipients", Me.txtVD_Recipients.Text & "")
            sqlCommand.Parameters.AddWithValue("@DL_EmailRecipients", Me.txtDL_Recipients.Text & "")
            sqlCommand.ExecuteNonQuery()
            Core.NETCore.Database.Close(sqlCommand)

            ' Each combo's value, either a report ID or -1 for the global setting, is assigned
            ' through the partner's DefaultPrintReportForGroup property for its group.
            Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(iIDKontakt, Core.NETCore.Partneri.Partner.DefaultReportGroup.Faktury) = CInt(Me.cboDefFaktura.SelectedItem.DataValue)
            Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(iIDKontakt, Core.NETCore.Partneri.Partner.DefaultReportGroup.Paragony) = CInt(Me.cboDefParagon.SelectedItem.DataValue)
            Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(iIDKontakt, Core.NETCore.Partneri.Partner.DefaultReportGroup.Dobropisy) = CInt(Me.cboDefDobropis.SelectedItem.DataValue)
            Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(iIDKontakt, Core.NETCore.Partneri.Partner.DefaultReportGroup.Vydejky) = CInt(Me.cboDefVydejka.SelectedItem.DataValue)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Closing with OK raises the Closing handler, which saves the contact currently shown.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only an OK result saves here; any other close leaves the last contact's edits unsaved,
    ''' although contacts left earlier by switching nodes were already saved.
    ''' </summary>
    Private Sub SetingEshop_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
        End If
    End Sub

    ''' <summary>
    ''' The order matters: save the contact being left, switch iIDKontakt to the new node's key,
    ''' then reload. Any exception raised along the way is swallowed here.
    ''' </summary>
    Private Sub treeMenu_AfterSelect(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles treeMenu.AfterSelect
        If Loaded = False Then Exit Sub
        Try
            Ulozit()
            iIDKontakt = CInt(Val(e.NewSelections(0).Key))
            Nacist()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Brings the icons and combo enabling in line with the check boxes for both document kinds. A
    ''' combo is enabled only when its items check box is ticked, each PDF or EDI icon follows its
    ''' check box, and the items icon shows TXT for CSV formats or XLS for Excel ones.
    ''' </summary>
    Private Sub SetTlacitka()

        If iFormLoaded = False Then Exit Sub

        ' vydaneDoklady

        ' extra seznam polozek
        If chkSendVD_SendPolozky.Checked = False Then
            Me.cboItemsVD_ExportType.Enabled = False
        Else
            Me.cboItemsVD_ExportType.Enabled = True
        End If

        If chkSendVD_PDF.Checked Then
            Me.VD_pb_PDF.Visible = True
        Else
            Me.VD_pb_PDF.Visible = False
        End If

        If chkSendVD_IxlezaXML.Checked Then
            Me.VD_pb_EDI.Visible = True
        Else
            Me.VD_pb_EDI.Visible = False
        End If

        If chkSendVD_SendPolozky.Checked Then
            ' The CSV variants with header rows show the TXT icon like the other CSV types.
            Select Case CInt(cboItemsVD_ExportType.SelectedItem.DataValue)
                Case Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_semicolon, _
                        Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_semicolon_with_header_rows, _
                        Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_semicolon_with_header_rows_withexternalnum, _
                        Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_tab
                    Me.VD_pb_TXT.Visible = True
                    Me.VD_pb_XLS.Visible = False
                Case Core.NETCore.Exporting.DataExporter.ExportType.Excel2003, _
                        Core.NETCore.Exporting.DataExporter.ExportType.Excel2007
                    Me.VD_pb_XLS.Visible = True
                    Me.VD_pb_TXT.Visible = False
            End Select
        Else
            Me.VD_pb_TXT.Visible = False
            Me.VD_pb_XLS.Visible = False
        End If

        ' dodaci listy
        ' extra seznam polozek
        If chkSendDL_SendPolozky.Checked = False Then
            Me.cboItemsDL_ExportType.Enabled = False
        Else
            Me.cboItemsDL_ExportType.Enabled = True
        End If

        If chkSendDL_PDF.Checked Then
            Me.DL_pb_PDF.Visible = True
        Else
            Me.DL_pb_PDF.Visible = False
        End If

        If chkSendDL_IxlezaXML.Checked Then
            Me.DL_pb_EDI.Visible = True
        Else
            Me.DL_pb_EDI.Visible = False
        End If

        If chkSendDL_SendPolozky.Checked Then
            ' Same format-to-icon mapping as for issued documents, applied to the delivery-note
            ' icons.
            Select Case CInt(cboItemsDL_ExportType.SelectedItem.DataValue)
                Case Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_semicolon, _
                        Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_semicolon_with_header_rows, _
                        Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_semicolon_with_header_rows_withexternalnum, _
                        Core.NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_tab
                    Me.DL_pb_TXT.Visible = True
                    Me.DL_pb_XLS.Visible = False
                Case Core.NETCore.Exporting.DataExporter.ExportType.Excel2003, _
                        Core.NETCore.Exporting.DataExporter.ExportType.Excel2007
                    Me.DL_pb_XLS.Visible = True
                    Me.DL_pb_TXT.Visible = False
            End Select
        Else
            Me.DL_pb_TXT.Visible = False
            Me.DL_pb_XLS.Visible = False
        End If

    End Sub

#Region "nastaveni po kliknuti"

    ''' <summary>
    ''' All eight handlers in this region simply recompute the whole display through SetTlacitka,
    ''' which ignores them while Nacist is loading.
    ''' </summary>
    Private Sub chkSendVD_PDF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendVD_PDF.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkSendVD_IxlezaXML_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendVD_IxlezaXML.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkSendVD_SendPolozky_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendVD_SendPolozky.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub cboItemsVD_ExportType_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboItemsVD_ExportType.ValueChanged
        SetTlacitka()
    End Sub


    Private Sub chkSendDL_PDF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendDL_PDF.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkSendDL_IxlezaXML_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendDL_IxlezaXML.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkSendDL_SendPolozky_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendDL_SendPolozky.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub cboItemsDL_ExportType_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboItemsDL_ExportType.ValueChanged
        SetTlacitka()
    End Sub

#End Region

End Class
