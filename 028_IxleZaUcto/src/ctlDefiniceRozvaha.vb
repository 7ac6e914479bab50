' Lists the balance-sheet definition rows from UCTO_SBL_Rozvaha in a grid and lets the user add,
' edit, delete, refresh and export them from the toolbar. Nacist loads the rows in numeric Radek
' order. The grid's InitializeLayout and InitializeRow handlers then size the columns and mark the
' rows whose JeSoucet flag is 1. Add and Edit open frmRozvahaDefinicePolozka as a dialog and
' update the grid only when it returns OK. SetButtonLayout runs after every load and on each
' selection change, so Edit and Delete stay disabled while nothing is selected.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Ixleza.Controls
Public Class ctlDefiniceRozvaha
    'ID,Radek,Nazev,S_1,S_2,S_3
    Public Sub Nacist()
        Try
            ' AlgImg is an empty placeholder column that only carries the icon set in
            ' InitializeRow. A NULL JeSoucet becomes 0. Sorting on convert(int,Radek) puts "10"
            ' after "9" instead of after "1", and a non-numeric Radek makes the query fail into
            ' the Catch.
            Dim stSQL As String = "SELECT	" & _
        "	UCTO_SBL_Rozvaha.ID, " & _
        "           isnull(UCTO_SBL_Rozvaha.JeSoucet,0) as JeSoucet , " & _
        "			'' AlgImg, " & _
        "           UCTO_SBL_Rozvaha.Radek, " & _
        "           UCTO_SBL_Rozvaha.S_1, " & _
        "           UCTO_SBL_Rozvaha.S_2, " & _
        "           UCTO_SBL_Rozvaha.S_3, " & _
        "           UCTO_SBL_Rozvaha.Nazev, " & _
        "           Vypocet_Alg " & _
        "FROM		UCTO_SBL_Rozvaha " & _
        "ORDER BY	convert(int,Radek) "
            IxleZaGrid1.LoadData(stSQL, True)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs whether or not the load succeeded, so the button states always match the grid's
            ' current selection.
            Call SetButtonLayout()

        End Try

    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
            .Override.RowAlternateAppearance.BackColor = Color.White
            With .Bands(0)
                ' Hides columns by position, so these are ID and JeSoucet only while they stay
                ' first and second in the SELECT list of Nacist.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True

                ' Fixed at 25 pixels so the column fits just the 16-pixel function icon.
                With .Columns("AlgImg")
                    .Header.Caption = ""
                    .Width = 25
                    .MinWidth = 25
                    .MaxWidth = 25
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                End With
                With .Columns("Radek")
                    .Header.Caption = "Řádek"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Width = 35
                    .MinWidth = 35
                    .MaxWidth = 35
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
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
    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        ' The two appearances are built once, keyed by name, and shared by every row. The Exists
        ' checks stop a duplicate from being added each time a row initializes.
        If IxleZaGrid1.DisplayLayout.Appearances.Exists("APAlg") = False Then
            Dim aAlg As New Infragistics.Win.Appearance("APAlg")
            aAlg.Image = My.Resources.function_16
            aAlg.ImageVAlign = Infragistics.Win.VAlign.Middle
            aAlg.ImageHAlign = Infragistics.Win.HAlign.Center
            IxleZaGrid1.DisplayLayout.Appearances.Add(aAlg)
        End If
        If IxleZaGrid1.DisplayLayout.Appearances.Exists("APAlgRow") = False Then
            Dim aAlg As New Infragistics.Win.Appearance("APAlgRow")
            aAlg.BackColor = Color.Gainsboro
            IxleZaGrid1.DisplayLayout.Appearances.Add(aAlg)
        End If
        ' Appending "" turns a DBNull into an empty string, which Val reads as 0. Only a flag of
        ' exactly 1 gets the icon and the grey row background.
        If Val(e.Row.Cells("JeSoucet").Value & "") = 1 Then
            e.Row.Cells("AlgImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("APAlg")
            e.Row.Appearance = IxleZaGrid1.DisplayLayout.Appearances("APAlgRow")
        End If
    End Sub
    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Call Add()
            Case "Edit"
                Call Edit()
            Case "Delete"
                Call Delete()
            Case "Refresh"
                Call Nacist()
            Case "Export"
                Call Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
        End Select
    End Sub

    Private Sub Add()
        ' The new ID is fetched before the dialog opens and passed in with NewT mode. The grid is
        ' fully reloaded only when the dialog returns OK.
        Dim newid As Integer = Database.NewID("UCTO_SBL_Rozvaha")

        Dim form As New frmRozvahaDefinicePolozka(newid, Ixleza.Controls.Enums.OpenModeList.NewT)
        If form.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call Nacist()
        End If

    End Sub
    Private Sub Edit()
        ' Also reached from the grid's OnEdit event. After OK, only the selected rows are
        ' refreshed asynchronously instead of reloading the whole grid.
        Dim kategID As Integer = IxleZaGrid1.SelectedID
        Dim form As New frmRozvahaDefinicePolozka(kategID, Ixleza.Controls.Enums.OpenModeList.EditT)
        If form.ShowDialog = Windows.Forms.DialogResult.OK Then
            IxleZaGrid1.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.Async)
        End If
    End Sub
    Private Sub Delete()

        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané řádky?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
            Exit Sub
        Else
            Dim oCommand As New SqlCommand
            oCommand.Connection = Database.Connection
            Try

                ' One command is reused for every ID, with its parameters cleared each pass so it
                ' holds a single @ID. If one delete throws, the loop stops, rows deleted earlier
                ' stay deleted, and the error goes to the handler.
                For Each Posting_ID As Integer In IxleZaGrid1.SelectedIDs

                    oCommand.CommandText = "DELETE	UCTO_SBL_Rozvaha WHERE ID=@ID"
                    oCommand.Parameters.Clear()
                    oCommand.Parameters.AddWithValue("@ID", Posting_ID)
                    oCommand.ExecuteNonQuery()


                Next
                IxleZaGrid1.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.Async)
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Finally
                ' Database.Close runs in Finally, so it is reached whether the deletes succeeded,
                ' failed part way, or never started.
                Database.Close(oCommand)
            End Try
        End If
    End Sub
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Call Edit()
    End Sub
    Private Sub SetButtonLayout()
        ' A selection count of zero disables both Edit and Delete. Any other count enables both.
        If IxleZaGrid1.SelectedIDs.Count = 0 Then
            IToolbar1.Tools("Edit").SharedProps.Enabled = False
            IToolbar1.Tools("Delete").SharedProps.Enabled = False


        Else
            IToolbar1.Tools("Edit").SharedProps.Enabled = True
            IToolbar1.Tools("Delete").SharedProps.Enabled = True

        End If


    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        Call SetButtonLayout()
    End Sub
End Class
