' Lists the SPZ/VIN records of one partner in a grid, and lets the user add, edit, delete and
' refresh them from toolbar tools. Nacist(IDPartner) stores the partner ID in a field, and the
' query and both dialogs reuse that field, so it has to be called first. A dialog closed with OK,
' a delete or a refresh reloads the grid. Each reload and each selection change then sets which
' toolbar buttons are enabled.
Imports Core
Imports Core.NETCore
Imports Infragistics.Win.UltraWinToolbars
Imports Core.Shared
Imports Core.Shared.Enums
Imports System.Data.SqlClient
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls.UI
Imports Ixleza.Controls.TSaver


Public Class ctlVozidla

    ''' <summary>
    ''' Stays -1 until Nacist(IDPartner) sets it, so before that the query filters on CustomerID -1.
    ''' </summary>
    Dim iIDPartner As Integer = -1

    Public Sub Nacist(ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        'Načtení tabulky s výsledkem dotazu
        Nacist()

    End Sub

    Private Sub Nacist()
        Try
            ' The LEFT JOIN keeps records whose IDUserCreated has no matching user, leaving their
            ' User column empty. Rows come sorted by SPZ.
            Dim SQLQuery As String = "SELECT		SHOP_EnhancedInfo_SPZ.ID, 					SHOP_EnhancedInfo_SPZ.IDUserCreated , 					SHOP_EnhancedInfo_SPZ.SPZ, 					SHOP_EnhancedInfo_SPZ.VIN, 					SHOP_EnhancedInfo_SPZ.Search_Description,					[Description] as Description, 					v_UZIVATELE_Jmeno.Uzivatel as [User] FROM			SHOP_EnhancedInfo_SPZ with (nolock)  					LEFT JOIN 					v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=SHOP_EnhancedInfo_SPZ.IDUserCreated WHERE		SHOP_EnhancedInfo_SPZ.CustomerID=" & iIDPartner & " ORDER		BY SHOP_EnhancedInfo_SPZ.SPZ "
            'načti data do gridu
            IxleZaGrid1.LoadData(SQLQuery, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally

            ' Runs in Finally so the buttons match the grid even when loading fails.
            Call SetButtonLayout()
        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' The new record ID is fetched before the dialog opens, and the grid reloads only
                ' if the dialog returns OK.
                Dim frm As New frmVozidlo(NETCore.Database.NewID("SHOP_EnhancedInfo_SPZ"), iIDPartner, Ixleza.Controls.Enums.OpenModeList.Add)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
                frm.Dispose()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub

    Private Sub Edit()
        ' Uses the grid's single SelectedID. The Edit button is disabled with no selection, but a
        ' grid edit event still reaches this method.
        Dim frm As New frmVozidlo(IxleZaGrid1.SelectedID, iIDPartner, Ixleza.Controls.Enums.OpenModeList.Edit)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
        frm.Dispose()
    End Sub

    Private Sub Delete()

        ' The prompt text comes from TSaver with a Czech default, and any answer other than Yes
        ' cancels.
        If UI.MsgboxTranslated(TSaver.LoadObject(Me, "Delete.Dialog", "Opravdu odstranit vybrané záznamy?"), MsgBoxStyle.YesNo, , "") <> MsgBoxResult.Yes Then Exit Sub
        Try
            Dim id As Integer
            ' Records are deleted one at a time. An exception stops the loop, so earlier deletions
            ' stay and the reload below is skipped.
            For Each id In IxleZaGrid1.SelectedIDs
                NETCore.Partneri.Vozidla.Delete(id)

            Next
            Nacist()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout.Bands(0)
            ' Both ID columns stay in the data for selection and row styling but are not shown.
            .Columns.Item("ID").Hidden = True
            .Columns.Item("IDUserCreated").Hidden = True
        End With
    End Sub

    Private Sub IxleZaGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        ' Both appearances are created on the first row only, then shared by all later rows.
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("ApLocked") Then
            Dim appearanceLocal As Infragistics.Win.Appearance
            appearanceLocal = New Infragistics.Win.Appearance("ApLocked")

            IxleZaGrid1.DisplayLayout.Appearances.Add(appearanceLocal)
            appearanceLocal.Image = My.Resources.lock_16

        End If
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("ApInternal") Then
            Dim appearanceLocal As Infragistics.Win.Appearance
            appearanceLocal = New Infragistics.Win.Appearance("ApInternal")

            IxleZaGrid1.DisplayLayout.Appearances.Add(appearanceLocal)


            appearanceLocal.Image = My.Resources.Document_16

        End If
        ' pokud vychází řádek z databáze 
        If Val(e.Row.Cells.Item("IDUserCreated").Value & "") < 1 Then
            ' Appending "" turns a null IDUserCreated into text that Val reads as 0. So a row with
            ' no creator, or with a value below 1, gets the lock image, and every other row gets
            ' the document image.
            e.Row.Cells("SPZ").Appearance = IxleZaGrid1.DisplayLayout.Appearances("ApLocked")

        Else
            e.Row.Cells("SPZ").Appearance = IxleZaGrid1.DisplayLayout.Appearances("ApInternal")

        End If
    End Sub

    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Edit()
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        Call SetButtonLayout()
    End Sub

    Private Sub SetButtonLayout()
        ' Edit and Delete stay enabled only while at least one row is selected.
        If IxleZaGrid1.SelectedIDs.Count > 0 Then
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
        End If
    End Sub

End Class
