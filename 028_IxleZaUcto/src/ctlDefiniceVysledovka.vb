' Shows the rows of the UCTO_SBL_Vysledovka table in a grid and lets the user add, edit, delete,
' reload and export them. Nacist runs the query and loads the grid, whose InitializeLayout and
' InitializeRow handlers then size the columns and mark rows flagged by JeSoucet. ToolClick routes
' toolbar keys to Add, Edit, Delete, Nacist or the exporter. Add and Edit open a dialog and reload
' only when it returns OK. SetButtonLayout keeps Edit and Delete enabled only while rows are
' selected, and runs after every load and selection change.
Imports System.Windows.Forms
Imports Core.NETCore
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core.NETCore.UI

Public Class ctlDefiniceVysledovka

    Public Sub Nacist()
        Try
            Dim sSql3 As String
            ' AlgImg is an empty placeholder column that InitializeRow fills with an icon, and a
            ' null JeSoucet becomes 0. Converting Radek to int sorts numerically, so "10" follows
            ' "9" instead of "1". A Radek that cannot convert makes the query fail, which lands in
            ' the Catch below.
            sSql3 = "SELECT		UCTO_SBL_Vysledovka.ID, " & _
                   "           isnull(UCTO_SBL_Vysledovka.JeSoucet,0) as JeSoucet , " & _
                   "			'' AlgImg, " & _
                   "           UCTO_SBL_Vysledovka.Radek, " & _
                   "           UCTO_SBL_Vysledovka.S_1, " & _
                   "           UCTO_SBL_Vysledovka.S_2, " & _
                   "           UCTO_SBL_Vysledovka.S_3, " & _
                   "           UCTO_SBL_Vysledovka.Nazev, " & _
                   "           Vypocet_Alg " & _
                   "FROM		UCTO_SBL_Vysledovka " & _
                   "ORDER BY	convert(int,Radek) "

            IxleZaGrid1.LoadData(sSql3, True)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs in Finally so the button state matches the grid even when loading fails.
            Me.SetButtonLayout()
        End Try
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout


        With e.Layout

            .AutoFitStyle = AutoFitStyle.ResizeAllColumns
            .Override.HeaderClickAction = HeaderClickAction.Select
            .Override.RowAlternateAppearance.BackColor = Color.White
            With .Bands(0)

                ' Columns are hidden by position, so 0 and 1 are ID and JeSoucet only while the
                ' SELECT keeps that order.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True

                With .Columns("AlgImg")
                    .Header.Caption = ""
                    .Width = 25
                    .MinWidth = 25
                    .MaxWidth = 25
                    .AllowRowFiltering = DefaultableBoolean.False
                End With
                With .Columns("Radek")
                    .Header.Caption = "Řádek"
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True
                    .Width = 35
                    .MinWidth = 35
                    .MaxWidth = 35
                    .AllowRowFiltering = DefaultableBoolean.False
                End With
                With .Columns("S_1")
                    .Header.Caption = "S1"
                    .Width = 35
                    .MinWidth = 35
                    .MaxWidth = 35
                End With
                With .Columns("S_2")
                    .Header.Caption = "S2"
                    .Width = 35
                    .MinWidth = 35
                    .MaxWidth = 35
                End With
                With .Columns("S_3")
                    .Header.Caption = "S3"
                    .Width = 35
                    .MinWidth = 35
                    .MaxWidth = 35
                End With
                With .Columns("Nazev")
                    .Header.Caption = "Název řádku"
                    .Width = 150
                    .MinWidth = 150
                    .MaxWidth = 150
                End With
                With .Columns("Vypocet_Alg")
                    .Header.Caption = "Funkce pro výpočet"
                End With
            End With

        End With

    End Sub

    Private Sub IxleZaGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow

        ' The appearances are created by the first row and reused by key for every later row, so
        ' each is added to the layout once.
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("APAlg") Then
            Dim ap = New Infragistics.Win.Appearance("APAlg")
            ap.Image = My.Resources.function_16
            ap.ImageVAlign = VAlign.Middle
            ap.ImageHAlign = HAlign.Center
            IxleZaGrid1.DisplayLayout.Appearances.Add(ap)
        End If

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("APAlgRow") Then
            Dim ap = New Infragistics.Win.Appearance("APAlgRow")
            ap.BackColor = Color.Gainsboro
            IxleZaGrid1.DisplayLayout.Appearances.Add(ap)
        End If

        With e.Row
            ' Appending "" turns a null value into "", so Val returns 0. Only a value of exactly 1
            ' marks the row: JeSoucet 1 gives the function icon in AlgImg and a gray row, while 0
            ' leaves the defaults.
            If Val(.Cells("JeSoucet").Value & "") = 1 Then
                e.Row.Cells("AlgImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("APAlg")
                e.Row.Appearance = IxleZaGrid1.DisplayLayout.Appearances("APAlgRow")
            End If
        End With

    End Sub


    Private Sub IToolbar1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        ' Keys must match the toolbar's tool keys; any other key is ignored.
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Refresh"
                Nacist()
            Case "Export"
                Exporting.DataExporter.ExportGrid(IxleZaGrid1)
        End Select
    End Sub

    Private Sub Add()
        ' The ID is obtained before the dialog opens and passed to it in Add mode. On OK the whole
        ' grid reloads, because the new row is not yet among the loaded rows.
        Dim ID As Integer = Database.NewID("UCTO_SBL_Vysledovka")
        Dim vysl As New frmVysledovkaDefinicePolozka(ID, Enums.OpenModeList.Add)
        If vysl.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
    End Sub

    Private Sub Edit()
        ' Opens the dialog for the single SelectedID; on OK only the selected rows are reloaded,
        ' not the whole grid.
        Dim vysl As New frmVysledovkaDefinicePolozka(IxleZaGrid1.SelectedID, Enums.OpenModeList.Edit)
        If vysl.ShowDialog = Windows.Forms.DialogResult.OK Then
            IxleZaGrid1.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.Reload)
        End If
    End Sub

    Private Sub Delete()

        ' Any answer other than Yes returns before the database is touched.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané řádky?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Return

        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand

        cmd.Connection = Database.Connection
        Try

            ' Issues one DELETE per selected ID with the same command; clearing the parameters
            ' first keeps a single @ID. If one delete throws, the loop stops, and rows deleted
            ' before it stay deleted.
            For Each i In IxleZaGrid1.SelectedIDs
                cmd.CommandText = "DELETE	UCTO_SBL_Vysledovka WHERE ID=@ID"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@ID", i)
                cmd.ExecuteNonQuery()
            Next

            IxleZaGrid1.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.Reload)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' In Finally, so the command is passed to Database.Close on both success and error.
            Database.Close(cmd)
        End Try

    End Sub
    ''' <summary>
    ''' Gives the grid's own edit request the same path as the toolbar's Edit button.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Edit()
    End Sub

    Private Sub SetButtonLayout()
        If IxleZaGrid1.SelectedIDs.Count = 0 Then
            IToolbar1.Tools("Edit").SharedProps.Enabled = False
            IToolbar1.Tools("Delete").SharedProps.Enabled = False
        Else
            IToolbar1.Tools("Edit").SharedProps.Enabled = True
            IToolbar1.Tools("Delete").SharedProps.Enabled = True

        End If
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub

End Class
