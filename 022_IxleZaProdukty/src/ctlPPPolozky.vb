' Shows and maintains the items of one specification as a grid with a toolbar. The public Nacist
' must be called first to set the specification and action IDs, because both default to -1. Every
' add, edit, delete and refresh goes through the toolbar handler, and each successful change
' reloads the grid through the private Nacist. That reload also re-runs Set_Tlacitka, so the Edit
' and Delete tools follow the current selection.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports System.Reflection
Imports Core.NETCore.UI
Imports Core.NETCore
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Exporting

Public Class ctlPPPolozky
    ''' <summary>
    ''' Specification ID used as the ID_Spec filter when loading, and passed to the item dialogs
    ''' together with the action ID.
    ''' </summary>
    Dim iIDPolozka As Integer = -1
    Dim iIDAkce As Integer = -1

    ''' <summary>
    ''' Stores both IDs before reloading, so every later add, edit and refresh uses them.
    ''' </summary>
    Public Sub Nacist(ByVal IDPolozka As Integer, ByVal IDAkce As Integer)
        iIDAkce = IDAkce
        iIDPolozka = IDPolozka
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim SQLCmd As String
        Try
            ' TypKarty turns ID_Typ into a label: 1 gives 'Zboží', 2 gives 'Služba', and null or
            ' any other value gives an empty string. Nazev joins the two name parts with a space
            ' and then left-trims, so a missing first part still starts cleanly. The LEFT JOINs
            ' keep items that have no matching product row. The column order matters because the
            ' layout hides the first three columns by position.
            SQLCmd = "SELECT		" & _
                                "SKLAD_Produkty_Akce_SPEC_Polozky.ID, 					" & _
                                "SKLAD_Produkty_Akce_SPEC_Polozky.IDSkupina, 					" & _
                                "SKLAD_Produkty_Akce_SPEC_Polozky.ID_Typ, 					" & _
                                "CASE					" & _
                                "	WHEN  isnull(SKLAD_Produkty_Akce_SPEC_Polozky.ID_Typ,-1) = " & 1 & " THEN 'Zboží' 				" & _
                                "	WHEN  isnull(SKLAD_Produkty_Akce_SPEC_Polozky.ID_Typ,-1) = " & 2 & " THEN 'Služba' 				" & _
                                "	ELSE '' END as TypKarty, 					" & _
                                "SKLAD_Produkty.Kod_Zbozi as Kod , 					" & _
                                "SKLAD_Produkty.TecDoc_BrandName as Vyrobce, 					" & _
                                "ltrim(isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(SKLAD_Produkty.Nazev_2,'')) as Nazev,  					" & _
                                "SKLAD_Produkty_Akce_SPEC_Polozky.Mnozstvi , 					" & _
                                "SKLAD_Produkty_Akce_SPEC_Polozky.Cena  " & _
                                "FROM			SKLAD_Produkty_Akce_SPEC_Polozky " & _
                                "					LEFT JOIN " & _
                                "					SKLAD_Produkty " & _
                                "					ON	SKLAD_Produkty.ID=SKLAD_Produkty_Akce_SPEC_Polozky.IDSkupina " & _
                                "					LEFT JOIN " & _
                                "					SKLAD_CIS_Nazvy ON SKLAD_Produkty.ID_Nazev=SKLAD_CIS_Nazvy.ID " & _
                                "WHERE      SKLAD_Produkty_Akce_SPEC_Polozky.ID_Spec=" & iIDPolozka

            Grd.LoadData(SQLCmd, True)

            ' Runs after every load so the tool states match the selection in the freshly loaded
            ' grid.
            Set_Tlacitka()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub AddZbozi()
        Dim NewID As Integer
        Try
            ' The new ID is reserved before the dialog opens and is passed to it in mode 1. The
            ' grid is reloaded only when the dialog returns OK.
            NewID = Database.NewID("SKLAD_Produkty_Akce_SPEC_Polozky")
            Using frm As New addPPPolozka(NewID, iIDPolozka, iIDAkce, 1)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
            End Using
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub AddSluzba()
        Dim NewID As Integer
        Try
            NewID = Database.NewID("SKLAD_Produkty_Akce_SPEC_Polozky")
            Using frm As New addPPPolozkaSluzba(NewID, iIDPolozka, iIDAkce, 1)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
            End Using
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub Edit()
        Try
            ' Val of an empty cell gives 0, so a row with no type matches neither case and no
            ' dialog opens. The Edit tool is enabled only while a row is selected.
            Select Case CInt(Val(Grd.Selected.Rows(0).Cells("ID_Typ").Value & ""))           'ID_Typ 1=zboží 2=služba
                Case 2 'Služba
                    Using frm As New addPPPolozkaSluzba(Grd.SelectedID, iIDPolozka, iIDAkce, Ixleza.Controls.Enums.OpenModeList.Edit)
                    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    End If
                    End Using
                Case 1
                    Using frm As New addPPPolozka(Grd.SelectedID, iIDPolozka, iIDAkce, Ixleza.Controls.Enums.OpenModeList.Edit)
                    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    End If
                    End Using
            End Select

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Delete()
        Dim ZcmDelete As SqlCommand

        ' Any exception from this call reaches the Try in the toolbar handler, which is the only
        ' caller. In that case the grid is not reloaded.
        ZcmDelete = New SqlCommand("DELETE SKLAD_Produkty_Akce_SPEC_Polozky where ID=" & Grd.SelectedID, Database.Connection)
        ZcmDelete.ExecuteNonQuery()
        Database.Close(ZcmDelete)
        Nacist()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' Clicking a cell selects the whole row, and only one row at a time can be selected, so
        ' Rows(0) in Edit is the single selected row.
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)

            ' Hides ID, IDSkupina and ID_Typ by index, which relies on the SELECT listing them
            ' first.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True

            e.Layout.Bands(0).Columns("TypKarty").Header.Caption = "Typ karty"
            e.Layout.Bands(0).Columns("Kod").Header.Caption = "Číslo skupiny"
            e.Layout.Bands(0).Columns("Vyrobce").Header.Caption = "Výrobce/značka"
            e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Název"
            e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství"
            e.Layout.Bands(0).Columns("Cena").Header.Caption = "Cena"

            With .Columns("TypKarty")
                .CellAppearance.ForeColor = Color.DarkGray
                .Width = 60
            End With

            With .Columns("Kod")
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .Width = 90
            End With

            With .Columns("Vyrobce")
                .Width = 120
            End With

            With .Columns("Nazev")
                .Width = 200
            End With

            With .Columns("Mnozstvi")
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .CellAppearance.TextHAlign = HAlign.Right

                ' Always shows two decimals, so 2.5 appears as 2.50 and 0.4 as 0.40.
                .Format = "#0.00"
                .Width = 70
            End With

            With .Columns("Cena")
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .CellAppearance.TextHAlign = HAlign.Right
                ' Shows two decimals and separates the integer digit groups with spaces.
                .Format = "# ### ##0.00"
                .Width = 70
            End With
        End With
    End Sub

    ''' <summary>
    ''' Nastaví tlačítka v toolbaru 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Set_Tlacitka()
        ' Edit and Delete are always switched together, since both act on the selected row.
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            ' Keys not listed here are ignored. The Catch also covers failures in Delete, which
            ' has no handler of its own.
            Select Case e.Tool.Key
                Case "Add"
                    AddZbozi()
                Case "AddSluzba"
                    AddSluzba()
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "Export"
                    DataExporter.ExportGrid(Grd)
                Case "Refresh"
                    Nacist()
            End Select

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Double-click style editing from the grid takes the same path as the Edit tool.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

End Class
