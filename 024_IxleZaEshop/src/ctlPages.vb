''' <summary>
''' Lists the SHOP_PAGES rows in a grid and handles adding, editing, deleting, exporting and
''' reloading them from toolbar buttons. Nacist builds the query, loads it into IxleZaGrid1 and then
''' syncs the Edit and Delete buttons with the selection. Add, edit and delete call Nacist again
''' after a successful change, so the grid matches the database. Each selection change re-checks the
''' buttons and raises OnSelect with the selected row's ID for the hosting form.
''' </summary>
Public Class ctlPages

    Public Event OnSelect(ByVal ID As Integer)

    Public Sub Nacist()
        Try
            Dim SQLText As String
            ' Selects ID, Title, Seo and a localized language column, sorted by Title; the tab
            ' characters only separate the SQL keywords.
            SQLText = _
                "SELECT" & vbTab & vbTab & vbTab & "ID, " & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & _
                "Title, " & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & _
                "Seo, " & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & Core.NETCore.Localization.UI.SQLLanguageField("SHOP_PAGES.Lang", "LangName") & " FROM" & vbTab & vbTab & vbTab & vbTab & "SHOP_PAGES " & _
                "ORDER BY" & vbTab & vbTab & "Title "
            IxleZaGrid1.LoadData(SQLText, True)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs in Finally so the buttons are reset even when loading fails.
            SetButtonLayout()
        End Try
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            ' Depends on the query returning a column named ID.
            With .Columns("ID")
                .Width() = 40
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With
        End With
    End Sub

    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Edit()
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
        RaiseEvent OnSelect(IxleZaGrid1.SelectedID)
    End Sub

    Private Sub SetButtonLayout()
        ' Edit and Delete act on SelectedID, so they are enabled only when exactly one row is
        ' selected; zero or several selected rows disable both.
        If IxleZaGrid1.Selected.Rows.Count = 1 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' A new ID is reserved before the dialog opens, and the grid reloads only if the
                ' dialog returns OK.
                Using oForm As New frmAddPage(Core.NETCore.Database.NewID("SHOP_Pages"), Ixleza.Controls.Enums.OpenModeList.Add)
                    If oForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    End If
                End Using
            Case "Edit"
                Edit()
            Case "Delete"
                ' Only Yes deletes the page; No and Cancel leave it unchanged.
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybranou stránku?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, Nothing, "") = MsgBoxResult.Yes Then
                    Dim cmd As New SqlClient.SqlCommand
                    cmd.Connection = Core.NETCore.Database.Connection
                    Try
                        cmd.CommandText = "DELETE" & vbTab & "SHOP_PAGES WHERE ID=@ID"
                        ' The ID is passed as a parameter and never concatenated into the SQL.
                        cmd.Parameters.AddWithValue("@ID", IxleZaGrid1.SelectedID)
                        cmd.ExecuteNonQuery()
                        Nacist()

                    Catch ex As Exception
                        Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                    Finally
                        ' Runs whether the delete succeeded or threw.
                        Core.NETCore.Database.Close(cmd)
                    End Try
                End If
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub

    Private Sub Edit()
        ' Opens the dialog for the currently selected row's ID.
        Using oFormEdit As New frmAddPage(IxleZaGrid1.SelectedID, Ixleza.Controls.Enums.OpenModeList.Edit)
            If oFormEdit.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        End Using
    End Sub
End Class
