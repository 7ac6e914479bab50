' Shows the records of SKLAD_CIS_Vlastnosti with their unit code in a grid, and lets the user add,
' edit, delete, refresh and export them from a toolbar. Nacist is the single loading path: it
' builds the query, loads the grid, selects a row and then updates the Edit and Delete buttons.
' Add, Edit, Delete, search and refresh all end by calling Nacist with an ID so that row is
' selected again after the reload.
Imports Infragistics.Win.UltraWinGrid
Imports Core

Public Class frmPropertyEditor

    Public ReadOnly Property SelectedID() As Integer
        Get
            Return Grd.SelectedID
        End Get
    End Property

    Public Sub New(ByVal IDSelected As Integer)

        ' Volání nezbytné pro návrháře.
        InitializeComponent()
        PanelContent.BringToFront()

        IxlezaCaptionSublist1.AddSearchColumn("Nazev", "Nazev")

        Nacist(IDSelected)

        ' Add any initialization after the InitializeComponent() call.   
    End Sub

    Private Sub Nacist(ByVal IDSelected As Integer)
        Try
            Dim Qry As String = "SELECT" & _
                                "		SKLAD_CIS_Vlastnosti.ID, " & _
                                "			SKLAD_CIS_Vlastnosti.Nazev, " & _
                                "			MerneJednotky.Val_3 as MJ " & _
                                "FROM" & _
                                "		SKLAD_CIS_Vlastnosti " & _
                                "			LEFT JOIN " & _
                                "			a_Ciselnik MerneJednotky with (nolock) ON MerneJednotky.ID = SKLAD_CIS_Vlastnosti.ID_MernaJadnotka " & _
                                "ORDER BY" & _
                                "	SKLAD_CIS_Vlastnosti.Nazev "

            ' The query text is passed to the caption control, which registered Nazev as its
            ' search column in the constructor, before the grid loads it.
            Qry = IxlezaCaptionSublist1.SQL_GetTextQry(Qry)

            Grd.LoadData(Qry, True)
            ' An ID of zero or less means there is nothing to reselect, so the first row is
            ' chosen. If the ID is not among the loaded rows, this method selects no row.
            If IDSelected > 0 Then
                For Each row As UltraGridRow In Grd.Rows
                    If row.Cells("ID").Value = IDSelected Then
                        row.Selected = True
                        row.Activate()
                        ' Leaving early still runs the Finally block, so the buttons are updated.
                        Exit Sub
                    End If
                Next
            Else
                'nevim který vybrat, tak v tomto případě vybere první řádek 
                If Grd.Rows.Count > 0 Then
                    Grd.Rows(0).Selected = True
                    Grd.Rows(0).Activate()
                End If
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' This runs in Finally so the buttons match the selection even after an error or the
            ' early exit.
            Set_Tlacitka()
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.SelectTypeRow = SelectType.Single
        With e.Layout.Bands(0)
            ' Column 0 is the ID column from the query. It is needed for selection but stays
            ' hidden.
            .Columns(0).Hidden = True

            With .Columns.Item("Nazev")
                .Header.Caption = "Název vlastnosti"
                ' The two visible columns share the form width 3 to 1. For example, a width of 800
                ' gives 600 for Nazev and 200 for MJ.
                .Width = Me.Width / 4 * 3
            End With

            With .Columns.Item("MJ")
                .Header.Caption = "MJ"
                .Width = Me.Width / 4 * 1
            End With

        End With

        ' The saved layout is applied after the defaults, so it can override these captions and
        ' widths.
        IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "TECH_PROPS_EDITOR_7_2_436")
    End Sub

    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Add()
        ' The new record's ID is obtained before the dialog opens. The dialog's iID is then used
        ' to select the saved row.
        Dim frm As New frmPropertyAdd(NETCore.Database.NewID("SKLAD_CIS_Vlastnosti"), Ixleza.Controls.Enums.OpenModeList.Add)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist(frm.iID)
        End If
    End Sub
    Private Sub Edit()
        Dim frm As New frmPropertyAdd(Grd.SelectedID, Ixleza.Controls.Enums.OpenModeList.Edit)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist(frm.iID)
        End If
    End Sub
    Private Sub Delete()
        Dim SqlCommand As New SqlClient.SqlCommand
        SqlCommand.Connection = NETCore.Database.Connection
        Try
            SqlCommand.CommandText = "DELETE" & _
                                     "	SKLAD_CIS_Vlastnosti" & _
                                     " WHERE ID=@ID"
            SqlCommand.Parameters.AddWithValue("@ID", Grd.SelectedID)

            SqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The command is closed in Finally whether the delete succeeded or failed.
            NETCore.Database.Close(SqlCommand)
        End Try
        ' The grid reloads even if the delete failed. When the row is gone, no match is found for
        ' this ID.
        Nacist(Grd.SelectedID)
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Refresh"
                Nacist(Grd.SelectedID)
            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub

    ''' <summary>
    ''' Keeps Edit and Delete enabled only while a row is selected.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Call Edit()
    End Sub

    ''' <summary>
    ''' Reloads with the current search text and tries to keep the same row selected.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Call Nacist(Grd.SelectedID)
    End Sub
End Class
